' A typed DataTable for nine integer, date and enum columns keyed by Pconnect_msg_disp_id, whose
' rows are Pconnect_msg_dispRow. The parameterless constructor runs InitClass to create the
' columns and fill the private column fields. Clone relies on the base copy for the columns and
' calls InitVars to find the fields again by name. NewRow goes through NewRowFromBuilder, so rows
' this table creates are of the typed class, which the indexer, finder and add methods cast to
' directly. Unlike Pconnect_msg_autoTable, none of its columns accepts DBNull.
Imports System.ComponentModel

Namespace Schema

''' <summary>
''' The debugger steps over this class's code instead of entering it.
''' </summary>
<DebuggerStepThrough()> _
Public Class Pconnect_msg_dispTable
    Inherits DataTable
    Implements IEnumerable

    ''' <summary>
    ''' These belong to this instance of the table; its own InitClass or InitVars call decides
    ''' which columns these fields hold.
    ''' </summary>
    Private m_Pconnect_msg_disp_idColumn As DataColumn
    Private m_Pconnect_msg_idColumn As DataColumn
    Private m_Patient_idColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Creates the table with its nine columns. This is also the instance CreateInstance hands to
    ''' DataTable.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Pconnect_msg_dispTable")
        InitClass()
    End Sub

    ''' <summary>
    ''' Takes settings, not columns, from another table, so the column fields remain Nothing here.
    ''' The source table must sit in a DataSet, since its DataSet's settings are read without a
    ''' check.
    ''' </summary>
    Friend Sub New(ByVal table As DataTable)
        MyBase.New(table.TableName)
        ' Each of these three settings is copied only when the source table overrides its
        ' DataSet's value. Locale is compared by culture name.
        If table.CaseSensitive <> table.DataSet.CaseSensitive Then
            Me.CaseSensitive = table.CaseSensitive
        End If
        If table.Locale.ToString <> table.DataSet.Locale.ToString Then
            Me.Locale = table.Locale
        End If
        If table.Namespace <> table.DataSet.Namespace Then
            Me.Namespace = table.Namespace
        End If
        ' These three settings are always copied.
        Me.Prefix = table.Prefix
        Me.MinimumCapacity = table.MinimumCapacity
        Me.DisplayExpression = table.DisplayExpression
    End Sub

    ''' <summary>
    ''' Hidden from property grids. It counts every entry in Rows, including rows marked Deleted
    ''' that are not yet accepted.
    ''' </summary>
    <Browsable(False)> _
    Public ReadOnly Property Count() As Integer
        Get
            Return Me.Rows.Count
        End Get
    End Property

    ''' <summary>
    ''' Default indexer returning Rows(index) as the typed row. An out-of-range index throws from
    ''' Rows.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal index As Integer) As Pconnect_msg_dispRow
        Get
            Return CType(Me.Rows(index), Pconnect_msg_dispRow)
        End Get
    End Property

    Friend ReadOnly Property Pconnect_msg_disp_idColumn() As DataColumn
        Get
            Return m_Pconnect_msg_disp_idColumn
        End Get
    End Property

    Friend ReadOnly Property Pconnect_msg_idColumn() As DataColumn
        Get
            Return m_Pconnect_msg_idColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_idColumn() As DataColumn
        Get
            Return m_Patient_idColumn
        End Get
    End Property

    Friend ReadOnly Property Base_idColumn() As DataColumn
        Get
            Return m_Base_idColumn
        End Get
    End Property

    Friend ReadOnly Property Create_dateColumn() As DataColumn
        Get
            Return m_Create_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Create_user_idColumn() As DataColumn
        Get
            Return m_Create_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Update_dateColumn() As DataColumn
        Get
            Return m_Update_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Update_user_idColumn() As DataColumn
        Get
            Return m_Update_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Data_stateColumn() As DataColumn
        Get
            Return m_Data_stateColumn
        End Get
    End Property

    ''' <summary>
    ''' Accepts only a row created by this table. Rows.Add enforces that and checks the non-null
    ''' columns.
    ''' </summary>
    Public Sub AddPconnect_msg_dispRow(ByVal row As Pconnect_msg_dispRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' Matching by Rows.Find works only when PrimaryKey holds a single column, which InitClass does
    ''' not set. A missing id gives Nothing.
    ''' </summary>
    Public Function FindByPrimaryKey(ByVal pconnect_msg_disp_id As Integer) As Pconnect_msg_dispRow
        Return CType(Me.Rows.Find(New Object() {pconnect_msg_disp_id}), Pconnect_msg_dispRow)
    End Function

    ''' <summary>
    ''' For Each over the table yields the entries of Rows as Object.
    ''' </summary>
    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        Return Me.Rows.GetEnumerator
    End Function

    ''' <summary>
    ''' After the base copy, InitVars rebinds the clone's fields to its own columns by name instead
    ''' of keeping references that point at this table's columns.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Pconnect_msg_dispTable = CType(MyBase.Clone, Pconnect_msg_dispTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Makes DataTable create this typed class whenever it builds a new instance, so the cast in
    ''' Clone holds.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Pconnect_msg_dispTable()
    End Function

    ''' <summary>
    ''' Fields are found by column name. If a name is absent, its field becomes Nothing.
    ''' </summary>
    Friend Sub InitVars()
        m_Pconnect_msg_disp_idColumn = MyBase.Columns("Pconnect_msg_disp_id")
        m_Pconnect_msg_idColumn = MyBase.Columns("Pconnect_msg_id")
        m_Patient_idColumn = MyBase.Columns("Patient_id")
        m_Base_idColumn = MyBase.Columns("Base_id")
        m_Create_dateColumn = MyBase.Columns("Create_date")
        m_Create_user_idColumn = MyBase.Columns("Create_user_id")
        m_Update_dateColumn = MyBase.Columns("Update_date")
        m_Update_user_idColumn = MyBase.Columns("Update_user_id")
        m_Data_stateColumn = MyBase.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Adding order fixes ItemArray positions, with Pconnect_msg_disp_id at 0 and Pconnect_msg_id
    ''' at 1. Every column is marked non-null and captioned with its own name.
    ''' </summary>
    Friend Sub InitClass()
        m_Pconnect_msg_disp_idColumn = New DataColumn("Pconnect_msg_disp_id", GetType(Integer), Nothing, MappingType.Element)
        MyBase.Columns.Add(m_Pconnect_msg_disp_idColumn)
        m_Pconnect_msg_disp_idColumn.AllowDBNull = False
        m_Pconnect_msg_disp_idColumn.Caption = "Pconnect_msg_disp_id"
        ' Pconnect_msg_id is a plain integer column; this table declares no relation or constraint
        ' on it.
        m_Pconnect_msg_idColumn = New DataColumn("Pconnect_msg_id", GetType(Integer), Nothing, MappingType.Element)
        MyBase.Columns.Add(m_Pconnect_msg_idColumn)
        m_Pconnect_msg_idColumn.AllowDBNull = False
        m_Pconnect_msg_idColumn.Caption = "Pconnect_msg_id"
        m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, MappingType.Element)
        MyBase.Columns.Add(m_Patient_idColumn)
        m_Patient_idColumn.AllowDBNull = False
        m_Patient_idColumn.Caption = "Patient_id"
        m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, MappingType.Element)
        MyBase.Columns.Add(m_Base_idColumn)
        m_Base_idColumn.AllowDBNull = False
        m_Base_idColumn.Caption = "Base_id"
        m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, MappingType.Element)
        MyBase.Columns.Add(m_Create_dateColumn)
        m_Create_dateColumn.AllowDBNull = False
        m_Create_dateColumn.Caption = "Create_date"
        m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, MappingType.Element)
        MyBase.Columns.Add(m_Create_user_idColumn)
        m_Create_user_idColumn.AllowDBNull = False
        m_Create_user_idColumn.Caption = "Create_user_id"
        m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, MappingType.Element)
        MyBase.Columns.Add(m_Update_dateColumn)
        m_Update_dateColumn.AllowDBNull = False
        m_Update_dateColumn.Caption = "Update_date"
        m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, MappingType.Element)
        MyBase.Columns.Add(m_Update_user_idColumn)
        m_Update_user_idColumn.AllowDBNull = False
        m_Update_user_idColumn.Caption = "Update_user_id"
        ' Cells of Data_state hold values of the DataState enum.
        m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, MappingType.Element)
        MyBase.Columns.Add(m_Data_stateColumn)
        m_Data_stateColumn.AllowDBNull = False
        m_Data_stateColumn.Caption = "Data_state"
    End Sub

    ''' <summary>
    ''' The new row is detached until it is added through AddPconnect_msg_dispRow.
    ''' </summary>
    Public Function NewPconnect_msg_dispRow() As Pconnect_msg_dispRow
        Return CType(Me.NewRow, Pconnect_msg_dispRow)
    End Function

    ''' <summary>
    ''' Each row DataTable builds passes through here, which keeps every cast to
    ''' Pconnect_msg_dispRow valid.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Pconnect_msg_dispRow(builder)
    End Function

    ''' <summary>
    ''' Gives the base class the row type to use for the row arrays it allocates.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Pconnect_msg_dispRow)
    End Function

    ''' <summary>
    ''' All four event overrides only delegate to DataTable, which raises the row events.
    ''' </summary>
    Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
        MyBase.OnRowChanged(e)
    End Sub

    Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
        MyBase.OnRowChanging(e)
    End Sub

    Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
        MyBase.OnRowDeleted(e)
    End Sub

    Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
        MyBase.OnRowDeleting(e)
    End Sub

    ''' <summary>
    ''' Removal is immediate, equivalent to Delete then AcceptChanges, so no Deleted row stays
    ''' behind for a later update.
    ''' </summary>
    Public Sub RemovePconnect_msg_dispRow(ByVal row As Pconnect_msg_dispRow)
        Me.Rows.Remove(row)
    End Sub

    ''' <summary>
    ''' Sets only ItemArray position 0, Pconnect_msg_disp_id, to 0. The other eight columns keep
    ''' what NewRow gave them when the row is added and returned.
    ''' </summary>
    Public Function AddPconnect_msg_dispRow() As Pconnect_msg_dispRow
        Dim rowPconnect_msg_dispRow As Pconnect_msg_dispRow = CType(Me.NewRow, Pconnect_msg_dispRow)
        rowPconnect_msg_dispRow.ItemArray = New Object() {0}
        Me.Rows.Add(rowPconnect_msg_dispRow)
        Return rowPconnect_msg_dispRow
    End Function

End Class
End Namespace
