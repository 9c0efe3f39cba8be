Namespace Schema
''' <summary>
''' A DataTable subclass with 22 typed columns whose rows are Datsumo_karte_sum_v6Row objects. The
''' debugger steps over its members instead of into them. The base DataTable drives most of it:
''' NewRow goes through NewRowFromBuilder, and Clone goes through CreateInstance.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Datsumo_karte_sum_v6Table
    Inherits DataTable

    ''' <summary>
    ''' Each m_ field caches one column so that callers reach it without a name lookup. InitClass
    ''' creates and stores the columns when the table is built. InitVars re-reads them by name after
    ''' Clone, and a field stays Nothing if no column of that name exists.
    ''' </summary>
    Private m_Patient_noColumn As DataColumn
    Private m_BuiColumn As DataColumn
    Private m_Hihu_shikkanColumn As DataColumn
    Private m_Hihu_shikkan_memoColumn As DataColumn
    Private m_Hihu_ijoColumn As DataColumn
    Private m_Hihu_ijo_memoColumn As DataColumn
    ''' <summary>
    ''' The five Ke_hutosa fields run from 5 down to 1, and InitClass adds their columns in that
    ''' same order, so Ke_hutosa_5 gets ordinal 6 and Ke_hutosa_1 gets ordinal 10.
    ''' </summary>
    Private m_Ke_hutosa_5Column As DataColumn
    Private m_Ke_hutosa_4Column As DataColumn
    Private m_Ke_hutosa_3Column As DataColumn
    Private m_Ke_hutosa_2Column As DataColumn
    Private m_Ke_hutosa_1Column As DataColumn
    ''' <summary>
    ''' Ke_mitsudo follows the same descending order and takes ordinals 11 (Ke_mitsudo_5) through 15
    ''' (Ke_mitsudo_1).
    ''' </summary>
    Private m_Ke_mitsudo_5Column As DataColumn
    Private m_Ke_mitsudo_4Column As DataColumn
    Private m_Ke_mitsudo_3Column As DataColumn
    Private m_Ke_mitsudo_2Column As DataColumn
    Private m_Ke_mitsudo_1Column As DataColumn
    ''' <summary>
    ''' Base_id and the five fields after it have the same names and types as the last six columns
    ''' of Datsumo_karte_v6Table, as do Patient_no and Bui.
    ''' </summary>
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Because the constructor is Friend, only this assembly can construct the table directly, and
    ''' the name passed to the base becomes TableName. InitClass must run exactly once per instance,
    ''' because a second call would add columns whose names already exist, and the column collection
    ''' rejects that with a DuplicateNameException.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Datsumo_karte_sum_v6Table")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' The Friend accessors return the cached column references unchanged; on a clone they return
    ''' the clone's own columns, because Clone rebinds them.
    ''' </summary>
    Friend ReadOnly Property Patient_noColumn() As DataColumn
        Get
            Return Me.m_Patient_noColumn
        End Get
    End Property

    Friend ReadOnly Property BuiColumn() As DataColumn
        Get
            Return Me.m_BuiColumn
        End Get
    End Property

    Friend ReadOnly Property Hihu_shikkanColumn() As DataColumn
        Get
            Return Me.m_Hihu_shikkanColumn
        End Get
    End Property

    Friend ReadOnly Property Hihu_shikkan_memoColumn() As DataColumn
        Get
            Return Me.m_Hihu_shikkan_memoColumn
        End Get
    End Property

    Friend ReadOnly Property Hihu_ijoColumn() As DataColumn
        Get
            Return Me.m_Hihu_ijoColumn
        End Get
    End Property

    Friend ReadOnly Property Hihu_ijo_memoColumn() As DataColumn
        Get
            Return Me.m_Hihu_ijo_memoColumn
        End Get
    End Property

    Friend ReadOnly Property Ke_hutosa_5Column() As DataColumn
        Get
            Return Me.m_Ke_hutosa_5Column
        End Get
    End Property

    Friend ReadOnly Property Ke_hutosa_4Column() As DataColumn
        Get
            Return Me.m_Ke_hutosa_4Column
        End Get
    End Property

    Friend ReadOnly Property Ke_hutosa_3Column() As DataColumn
        Get
            Return Me.m_Ke_hutosa_3Column
        End Get
    End Property

    Friend ReadOnly Property Ke_hutosa_2Column() As DataColumn
        Get
            Return Me.m_Ke_hutosa_2Column
        End Get
    End Property

    Friend ReadOnly Property Ke_hutosa_1Column() As DataColumn
        Get
            Return Me.m_Ke_hutosa_1Column
        End Get
    End Property

    Friend ReadOnly Property Ke_mitsudo_5Column() As DataColumn
        Get
            Return Me.m_Ke_mitsudo_5Column
        End Get
    End Property

    Friend ReadOnly Property Ke_mitsudo_4Column() As DataColumn
        Get
            Return Me.m_Ke_mitsudo_4Column
        End Get
    End Property

    Friend ReadOnly Property Ke_mitsudo_3Column() As DataColumn
        Get
            Return Me.m_Ke_mitsudo_3Column
        End Get
    End Property

    Friend ReadOnly Property Ke_mitsudo_2Column() As DataColumn
        Get
            Return Me.m_Ke_mitsudo_2Column
        End Get
    End Property

    Friend ReadOnly Property Ke_mitsudo_1Column() As DataColumn
        Get
            Return Me.m_Ke_mitsudo_1Column
        End Get
    End Property

    Friend ReadOnly Property Base_idColumn() As DataColumn
        Get
            Return Me.m_Base_idColumn
        End Get
    End Property

    Friend ReadOnly Property Create_dateColumn() As DataColumn
        Get
            Return Me.m_Create_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Create_user_idColumn() As DataColumn
        Get
            Return Me.m_Create_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Update_dateColumn() As DataColumn
        Get
            Return Me.m_Update_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Update_user_idColumn() As DataColumn
        Get
            Return Me.m_Update_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Data_stateColumn() As DataColumn
        Get
            Return Me.m_Data_stateColumn
        End Get
    End Property

    ''' <summary>
    ''' Attaches a row, normally one obtained from NewDatsumo_karte_sum_v6Row, and its RowState
    ''' becomes Added. The base collection throws if the row already belongs to this table or
    ''' another one. This class sets no key, so two rows with equal Patient_no and Bui are both
    ''' accepted.
    ''' </summary>
    Public Sub AddDatsumo_karte_sum_v6Row(ByVal row As Datsumo_karte_sum_v6Row)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone copies the schema without rows into an instance made by CreateInstance.
    ''' InitVars then binds the copy's m_ fields, by name, to the columns the copy actually holds,
    ''' so its accessors agree with its Columns collection.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Datsumo_karte_sum_v6Table = CType(MyBase.Clone, Datsumo_karte_sum_v6Table)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Must return this subclass, because Clone casts the base result to Datsumo_karte_sum_v6Table
    ''' and a plain DataTable here would make that CType throw InvalidCastException.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Datsumo_karte_sum_v6Table()
    End Function

    ''' <summary>
    ''' Each key must equal a name given in InitClass. The Columns indexer yields Nothing for an
    ''' unknown name, so a misspelled or renamed column leaves its field Nothing, and the fault
    ''' surfaces only when that accessor is used.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Patient_noColumn = Me.Columns("Patient_no")
        Me.m_BuiColumn = Me.Columns("Bui")
        Me.m_Hihu_shikkanColumn = Me.Columns("Hihu_shikkan")
        Me.m_Hihu_shikkan_memoColumn = Me.Columns("Hihu_shikkan_memo")
        Me.m_Hihu_ijoColumn = Me.Columns("Hihu_ijo")
        Me.m_Hihu_ijo_memoColumn = Me.Columns("Hihu_ijo_memo")
        Me.m_Ke_hutosa_5Column = Me.Columns("Ke_hutosa_5")
        Me.m_Ke_hutosa_4Column = Me.Columns("Ke_hutosa_4")
        Me.m_Ke_hutosa_3Column = Me.Columns("Ke_hutosa_3")
        Me.m_Ke_hutosa_2Column = Me.Columns("Ke_hutosa_2")
        Me.m_Ke_hutosa_1Column = Me.Columns("Ke_hutosa_1")
        Me.m_Ke_mitsudo_5Column = Me.Columns("Ke_mitsudo_5")
        Me.m_Ke_mitsudo_4Column = Me.Columns("Ke_mitsudo_4")
        Me.m_Ke_mitsudo_3Column = Me.Columns("Ke_mitsudo_3")
        Me.m_Ke_mitsudo_2Column = Me.Columns("Ke_mitsudo_2")
        Me.m_Ke_mitsudo_1Column = Me.Columns("Ke_mitsudo_1")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Creates all 22 columns in ordinal order, from Patient_no at 0 to Data_state at 21. Each has
    ''' no expression, so it stores values instead of computing them, and MappingType.Element writes
    ''' it as an XML element. No column changes AllowDBNull or uniqueness, so every column accepts
    ''' DBNull and repeated values.
    ''' </summary>
    Friend Sub InitClass()
        ' Patient_no and Bui are Integer, so assigning a value that cannot be converted to Integer
        ' throws at assignment time.
        Me.m_Patient_noColumn = New DataColumn("Patient_no", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_noColumn)
        Me.m_BuiColumn = New DataColumn("Bui", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_BuiColumn)
        ' The four Hihu columns and the ten Ke_ columns that follow are all String, so the table
        ' checks nothing about their content.
        Me.m_Hihu_shikkanColumn = New DataColumn("Hihu_shikkan", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Hihu_shikkanColumn)
        Me.m_Hihu_shikkan_memoColumn = New DataColumn("Hihu_shikkan_memo", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Hihu_shikkan_memoColumn)
        Me.m_Hihu_ijoColumn = New DataColumn("Hihu_ijo", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Hihu_ijoColumn)
        Me.m_Hihu_ijo_memoColumn = New DataColumn("Hihu_ijo_memo", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Hihu_ijo_memoColumn)
        Me.m_Ke_hutosa_5Column = New DataColumn("Ke_hutosa_5", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Ke_hutosa_5Column)
        Me.m_Ke_hutosa_4Column = New DataColumn("Ke_hutosa_4", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Ke_hutosa_4Column)
        Me.m_Ke_hutosa_3Column = New DataColumn("Ke_hutosa_3", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Ke_hutosa_3Column)
        Me.m_Ke_hutosa_2Column = New DataColumn("Ke_hutosa_2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Ke_hutosa_2Column)
        Me.m_Ke_hutosa_1Column = New DataColumn("Ke_hutosa_1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Ke_hutosa_1Column)
        Me.m_Ke_mitsudo_5Column = New DataColumn("Ke_mitsudo_5", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Ke_mitsudo_5Column)
        Me.m_Ke_mitsudo_4Column = New DataColumn("Ke_mitsudo_4", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Ke_mitsudo_4Column)
        Me.m_Ke_mitsudo_3Column = New DataColumn("Ke_mitsudo_3", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Ke_mitsudo_3Column)
        Me.m_Ke_mitsudo_2Column = New DataColumn("Ke_mitsudo_2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Ke_mitsudo_2Column)
        Me.m_Ke_mitsudo_1Column = New DataColumn("Ke_mitsudo_1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Ke_mitsudo_1Column)
        Me.m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Base_idColumn)
        ' Create_date and Update_date are Date columns, while the matching user id columns are
        ' Integer.
        Me.m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_dateColumn)
        Me.m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_user_idColumn)
        Me.m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_dateColumn)
        Me.m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_user_idColumn)
        ' Data_state is typed to the DataState enumeration instead of Integer or String.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' Returns a detached row with this table's schema; it is not in Rows until passed to
    ''' AddDatsumo_karte_sum_v6Row. The cast holds because the base NewRow builds the row through
    ''' NewRowFromBuilder.
    ''' </summary>
    Public Function NewDatsumo_karte_sum_v6Row() As Datsumo_karte_sum_v6Row
        Return CType(Me.NewRow, Datsumo_karte_sum_v6Row)
    End Function

    ''' <summary>
    ''' This is where the base table gets each row object it creates, which is why new and loaded
    ''' rows are Datsumo_karte_sum_v6Row and not plain DataRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Datsumo_karte_sum_v6Row(builder)
    End Function

    ''' <summary>
    ''' Reports the row class to the base DataTable, which uses it when it builds arrays of rows,
    ''' such as the result of Select.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Datsumo_karte_sum_v6Row)
    End Function
End Class
End Namespace
