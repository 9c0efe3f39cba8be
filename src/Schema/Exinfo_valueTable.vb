Namespace Schema
''' <summary>
''' Because of DebuggerStepThrough, stepping in the debugger passes over this class entirely.
''' Breakpoints inside it are ignored during stepping.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Exinfo_valueTable
    Inherits DataTable

    ''' <summary>
    ''' The twelve fields cache the column objects that InitClass adds. InitVars refreshes them on
    ''' clones, and the Friend properties return them unchanged.
    ''' </summary>
    Private m_Value_idColumn As DataColumn
    Private m_Item_idColumn As DataColumn
    Private m_Option_idColumn As DataColumn
    Private m_CheckedColumn As DataColumn
    Private m_Text_valueColumn As DataColumn
    Private m_Patient_idColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Running InitClass here means the table, and any instance CreateInstance makes, always starts
    ''' with the columns in the same fixed order.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Exinfo_valueTable")
        Me.InitClass()
    End Sub

    Friend ReadOnly Property Value_idColumn() As DataColumn
        Get
            Return Me.m_Value_idColumn
        End Get
    End Property

    Friend ReadOnly Property Item_idColumn() As DataColumn
        Get
            Return Me.m_Item_idColumn
        End Get
    End Property

    Friend ReadOnly Property Option_idColumn() As DataColumn
        Get
            Return Me.m_Option_idColumn
        End Get
    End Property

    ''' <summary>
    ''' The Checked column is typed Integer rather than Boolean. Comparisons and filters on it work
    ''' with numbers, not True and False.
    ''' </summary>
    Friend ReadOnly Property CheckedColumn() As DataColumn
        Get
            Return Me.m_CheckedColumn
        End Get
    End Property

    Friend ReadOnly Property Text_valueColumn() As DataColumn
        Get
            Return Me.m_Text_valueColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_idColumn() As DataColumn
        Get
            Return Me.m_Patient_idColumn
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
    ''' The row must be a detached row made by NewExinfo_valueRow on this table. Rows.Add refuses
    ''' one that is already in a table or that was made by another table. No unique key exists, so
    ''' repeated Value_id values are not rejected.
    ''' </summary>
    Public Sub AddExinfo_valueRow(ByVal row As Exinfo_valueRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base class creates the copy through CreateInstance and copies columns but not data.
    ''' InitVars then points each cached field at the clone's own column, found by name.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Exinfo_valueTable = CType(MyBase.Clone, Exinfo_valueTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' CreateInstance returns the typed table so that base-class copying keeps the
    ''' Exinfo_valueTable type and the cast in Clone holds.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Exinfo_valueTable()
    End Function

    ''' <summary>
    ''' Each lookup must use the same name as in InitClass. The indexer returns Nothing for an
    ''' unknown name, and the matching property would then return Nothing on a cloned table.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Value_idColumn = Me.Columns("Value_id")
        Me.m_Item_idColumn = Me.Columns("Item_id")
        Me.m_Option_idColumn = Me.Columns("Option_id")
        Me.m_CheckedColumn = Me.Columns("Checked")
        Me.m_Text_valueColumn = Me.Columns("Text_value")
        Me.m_Patient_idColumn = Me.Columns("Patient_id")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' The Add sequence sets the ordinals: Value_id is 0, Item_id 1, Option_id 2, and so on up to
    ''' Data_state at 11. No nullability rule, default or key is applied, so every column accepts
    ''' DBNull. Item_id and Option_id carry no declared relation to other tables here.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Value_idColumn = New DataColumn("Value_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Value_idColumn)
        Me.m_Item_idColumn = New DataColumn("Item_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Item_idColumn)
        Me.m_Option_idColumn = New DataColumn("Option_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Option_idColumn)
        Me.m_CheckedColumn = New DataColumn("Checked", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_CheckedColumn)
        Me.m_Text_valueColumn = New DataColumn("Text_value", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Text_valueColumn)
        Me.m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_idColumn)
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
        ' Data_state's DataType is an enum, so the column holds enum values and not bare integers.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow calls NewRowFromBuilder below, which guarantees the object is an Exinfo_valueRow. The
    ''' row is detached until AddExinfo_valueRow adds it.
    ''' </summary>
    Public Function NewExinfo_valueRow() As Exinfo_valueRow
        Return CType(Me.NewRow, Exinfo_valueRow)
    End Function

    ''' <summary>
    ''' The base class calls this for every row it creates. It must return Exinfo_valueRow for the
    ''' typed cast above to work.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Exinfo_valueRow(builder)
    End Function

    ''' <summary>
    ''' Gives the base class the typed row class it uses when allocating row arrays for this table.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Exinfo_valueRow)
    End Function
End Class
End Namespace
