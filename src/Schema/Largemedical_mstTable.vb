Namespace Schema
''' <summary>
''' Typed DataTable of sixteen columns: an Integer id and a name, the String columns Calc_kbn and
''' Age_kbn, four Decimal amounts, a Start_date/End_date pair, a Boolean User_flg, and the shared
''' audit and Data_state columns.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Largemedical_mstTable
    Inherits DataTable

    ''' <summary>
    ''' These fields are the very column objects in Columns. InitClass assigns them at construction
    ''' and InitVars reassigns them on a clone.
    ''' </summary>
    Private m_Largemedical_idColumn As DataColumn
    Private m_Largemedical_nameColumn As DataColumn
    Private m_Calc_kbnColumn As DataColumn
    Private m_Age_kbnColumn As DataColumn
    Private m_Fixed_amountColumn As DataColumn
    Private m_Amount1Column As DataColumn
    Private m_Amount2Column As DataColumn
    Private m_Many_amountColumn As DataColumn
    Private m_Start_dateColumn As DataColumn
    Private m_End_dateColumn As DataColumn
    Private m_User_flgColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Friend constructor; the base class makes further instances through CreateInstance. InitClass
    ''' fixes the ordinals in declaration order, from Largemedical_id at 0 to Data_state at 15.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Largemedical_mstTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Cached column for fast row access. It holds Nothing on a table whose Columns lack
    ''' "Largemedical_id" when InitVars ran.
    ''' </summary>
    Friend ReadOnly Property Largemedical_idColumn() As DataColumn
        Get
            Return Me.m_Largemedical_idColumn
        End Get
    End Property

    Friend ReadOnly Property Largemedical_nameColumn() As DataColumn
        Get
            Return Me.m_Largemedical_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Calc_kbnColumn() As DataColumn
        Get
            Return Me.m_Calc_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Age_kbnColumn() As DataColumn
        Get
            Return Me.m_Age_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Fixed_amountColumn() As DataColumn
        Get
            Return Me.m_Fixed_amountColumn
        End Get
    End Property

    Friend ReadOnly Property Amount1Column() As DataColumn
        Get
            Return Me.m_Amount1Column
        End Get
    End Property

    Friend ReadOnly Property Amount2Column() As DataColumn
        Get
            Return Me.m_Amount2Column
        End Get
    End Property

    Friend ReadOnly Property Many_amountColumn() As DataColumn
        Get
            Return Me.m_Many_amountColumn
        End Get
    End Property

    Friend ReadOnly Property Start_dateColumn() As DataColumn
        Get
            Return Me.m_Start_dateColumn
        End Get
    End Property

    Friend ReadOnly Property End_dateColumn() As DataColumn
        Get
            Return Me.m_End_dateColumn
        End Get
    End Property

    Friend ReadOnly Property User_flgColumn() As DataColumn
        Get
            Return Me.m_User_flgColumn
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
    ''' Accepts only a detached row; DataRowCollection.Add throws for a row already in this or
    ''' another table. No primary key is set, so two rows may share a Largemedical_id.
    ''' </summary>
    Public Sub AddLargemedical_mstRow(ByVal row As Largemedical_mstRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' MyBase.Clone obtains a fresh Largemedical_mstTable from CreateInstance and copies the schema
    ''' without rows. InitVars must follow, or the clone's typed properties would not refer to the
    ''' clone's own columns.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Largemedical_mstTable = CType(MyBase.Clone, Largemedical_mstTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Returning this exact type lets Clone and other base-class copies keep the typed columns and
    ''' Largemedical_mstRow rows.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Largemedical_mstTable()
    End Function

    ''' <summary>
    ''' Name lookups must mirror the sixteen names in InitClass. Renaming a column in one method but
    ''' not the other leaves the field Nothing.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Largemedical_idColumn = Me.Columns("Largemedical_id")
        Me.m_Largemedical_nameColumn = Me.Columns("Largemedical_name")
        Me.m_Calc_kbnColumn = Me.Columns("Calc_kbn")
        Me.m_Age_kbnColumn = Me.Columns("Age_kbn")
        Me.m_Fixed_amountColumn = Me.Columns("Fixed_amount")
        Me.m_Amount1Column = Me.Columns("Amount1")
        Me.m_Amount2Column = Me.Columns("Amount2")
        Me.m_Many_amountColumn = Me.Columns("Many_amount")
        Me.m_Start_dateColumn = Me.Columns("Start_date")
        Me.m_End_dateColumn = Me.Columns("End_date")
        Me.m_User_flgColumn = Me.Columns("User_flg")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Columns are added in the same order as the fields, with no expression (stored values) and
    ''' element mapping for XML. AllowDBNull keeps its default, so every column can hold DBNull.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Largemedical_idColumn = New DataColumn("Largemedical_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Largemedical_idColumn)
        Me.m_Largemedical_nameColumn = New DataColumn("Largemedical_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Largemedical_nameColumn)
        Me.m_Calc_kbnColumn = New DataColumn("Calc_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Calc_kbnColumn)
        Me.m_Age_kbnColumn = New DataColumn("Age_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Age_kbnColumn)
        ' Decimal keeps amounts in base ten, so a value such as 0.1 added ten times gives exactly
        ' 1 with no binary rounding. Fixed_amount, Amount1, Amount2 and Many_amount share this
        ' type.
        Me.m_Fixed_amountColumn = New DataColumn("Fixed_amount", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Fixed_amountColumn)
        Me.m_Amount1Column = New DataColumn("Amount1", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount1Column)
        Me.m_Amount2Column = New DataColumn("Amount2", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount2Column)
        Me.m_Many_amountColumn = New DataColumn("Many_amount", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Many_amountColumn)
        ' Start_date and End_date are stored as DateTime; nothing in this table checks that
        ' End_date is not earlier than Start_date.
        Me.m_Start_dateColumn = New DataColumn("Start_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Start_dateColumn)
        Me.m_End_dateColumn = New DataColumn("End_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_End_dateColumn)
        ' User_flg is Boolean but may also be DBNull, so a reader sees three possible states.
        Me.m_User_flgColumn = New DataColumn("User_flg", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_User_flgColumn)
        Me.m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_dateColumn)
        Me.m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_user_idColumn)
        Me.m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_dateColumn)
        Me.m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_user_idColumn)
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow calls NewRowFromBuilder, which returns Largemedical_mstRow, so the cast matches. The
    ''' row is detached until passed to AddLargemedical_mstRow.
    ''' </summary>
    Public Function NewLargemedical_mstRow() As Largemedical_mstRow
        Return CType(Me.NewRow, Largemedical_mstRow)
    End Function

    ''' <summary>
    ''' This is the only place rows of this table are constructed, so each row the table creates is
    ''' a Largemedical_mstRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Largemedical_mstRow(builder)
    End Function

    ''' <summary>
    ''' Lets the base class create row arrays of this type, such as Select results, which can then
    ''' be cast to Largemedical_mstRow().
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Largemedical_mstRow)
    End Function
End Class
End Namespace
