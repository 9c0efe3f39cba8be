Namespace Schema
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Ex_baseTable
    Inherits DataTable

    ''' <summary>
    ''' These nine fields cache the column objects. InitClass sets them when the table is built, and
    ''' InitVars rebinds them on a clone.
    ''' </summary>
    Private m_Ex_base_idColumn As DataColumn
    Private m_Ex_area_idColumn As DataColumn
    Private m_Ex_base_nameColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Construction runs InitClass at once, so the columns exist before any row is created.
    ''' CreateInstance uses this same path.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Ex_baseTable")
        Me.InitClass()
    End Sub

    Friend ReadOnly Property Ex_base_idColumn() As DataColumn
        Get
            Return Me.m_Ex_base_idColumn
        End Get
    End Property

    Friend ReadOnly Property Ex_area_idColumn() As DataColumn
        Get
            Return Me.m_Ex_area_idColumn
        End Get
    End Property

    Friend ReadOnly Property Ex_base_nameColumn() As DataColumn
        Get
            Return Me.m_Ex_base_nameColumn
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
    ''' Adds a detached row from NewEx_baseRow. No key is defined, so duplicate Ex_base_id values
    ''' are accepted.
    ''' </summary>
    Public Sub AddEx_baseRow(ByVal row As Ex_baseRow)
        Me.Rows.Add(row)
    End Sub

    Public Overrides Function Clone() As DataTable
        Dim cln As Ex_baseTable = CType(MyBase.Clone, Ex_baseTable)
        ' The copy's columns are supplied by the base clone. Rebinding by name keeps the copy's
        ' typed accessors on the columns its own collection holds.
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Lets base operations that build a new table return an Ex_baseTable.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Ex_baseTable()
    End Function

    ''' <summary>
    ''' Names must match those used in InitClass. An unmatched name leaves its field as Nothing
    ''' without raising an error.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Ex_base_idColumn = Me.Columns("Ex_base_id")
        Me.m_Ex_area_idColumn = Me.Columns("Ex_area_id")
        Me.m_Ex_base_nameColumn = Me.Columns("Ex_base_name")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Ordinals follow the Add order, from 0 for Ex_base_id to 8 for Data_state. No key, default or
    ''' null rule is set, so new rows start with DBNull in every column.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Ex_base_idColumn = New DataColumn("Ex_base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Ex_base_idColumn)
        Me.m_Ex_area_idColumn = New DataColumn("Ex_area_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Ex_area_idColumn)
        Me.m_Ex_base_nameColumn = New DataColumn("Ex_base_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Ex_base_nameColumn)
        Me.m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Base_idColumn)
        Me.m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_dateColumn)
        Me.m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_user_idColumn)
        Me.m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_dateColumn)
        Me.m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_user_idColumn)
        ' Typed by the enum, so values read from this column come back as DataState.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' The cast succeeds because NewRowFromBuilder creates Ex_baseRow instances. The row stays
    ''' detached until it is passed to AddEx_baseRow.
    ''' </summary>
    Public Function NewEx_baseRow() As Ex_baseRow
        Return CType(Me.NewRow, Ex_baseRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Ex_baseRow(builder)
    End Function

    ''' <summary>
    ''' Lets the base create rows and row arrays of Ex_baseRow type.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Ex_baseRow)
    End Function
End Class
End Namespace
