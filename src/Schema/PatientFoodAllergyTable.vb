' A typed DataTable whose rows are food allergy records, each exposed as a PatientFoodAllergyRow
' with ten columns and an integer Food_allergy_id key. The parameterless constructor builds the
' columns through InitClass. Clone instead relies on InitVars to rebind the column fields by name.
' NewRowFromBuilder makes NewRow, and the row helpers built on it, produce PatientFoodAllergyRow
' objects, so the indexer and the lookup methods can cast rows to that type.
Imports System.Xml.Serialization

Namespace Schema
''' <summary>
''' Column fields belong to each instance of this table; its own InitClass or InitVars decides
''' which columns they point to.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> Public Class PatientFoodAllergyTable
    Inherits DataTable
    Implements IEnumerable



#Region " Member variables "

    ''' <summary>
    ''' Each field caches one column so the Friend column properties avoid a lookup by name; they
    ''' are only valid after InitClass or InitVars has run on this instance.
    ''' </summary>
    Private m_Food_allergy_idColumn As DataColumn
    Private m_Patient_idColumn As DataColumn
    Private m_Food_codeColumn As DataColumn
    Private m_Input_dateColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn
#End Region

#Region " Constructors "

    ''' <summary>
    ''' Used by CreateInstance as well as directly, so every table made this way gets the full
    ''' column set from InitClass.
    ''' </summary>
    Friend Sub New()
        MyBase.New("PatientFoodAllergyTable")
        InitClass()
    End Sub

    ''' <summary>
    ''' Copies table-level settings from an existing table but adds no columns and leaves the column
    ''' fields unset; callers must call InitVars once columns exist.
    ''' </summary>
    Friend Sub New(ByVal table As DataTable)
        MyBase.New(table.TableName)
        ' CaseSensitive, Locale and Namespace are copied only when the source overrides its
        ' DataSet's value. This reads table.DataSet, so the source table must belong to a DataSet.
        If table.CaseSensitive <> table.DataSet.CaseSensitive Then
            Me.CaseSensitive = table.CaseSensitive
        End If
        If table.Locale.ToString() <> table.DataSet.Locale.ToString() Then
            Me.Locale = table.Locale
        End If
        If table.Namespace <> table.DataSet.Namespace Then
            Me.Namespace = table.Namespace
        End If
        ' Prefix, MinimumCapacity and DisplayExpression are copied unconditionally, since they
        ' have no DataSet-level default.
        Me.Prefix = table.Prefix
        Me.MinimumCapacity = table.MinimumCapacity
        Me.DisplayExpression = table.DisplayExpression
    End Sub

#End Region

#Region " Properties "

    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Count() As Integer
        Get
            Return Me.Rows.Count
        End Get
    End Property

    ''' <summary>
    ''' The cast assumes every row in Rows is a PatientFoodAllergyRow, which holds for rows created
    ''' by this table's NewRow.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal index As Integer) As PatientFoodAllergyRow
        Get
            Return CType(Me.Rows(index), PatientFoodAllergyRow)
        End Get
    End Property


    Friend ReadOnly Property Food_allergy_idColumn() As DataColumn
        Get
            Return m_Food_allergy_idColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_idColumn() As DataColumn
        Get
            Return m_Patient_idColumn
        End Get
    End Property

    Friend ReadOnly Property Food_codeColumn() As DataColumn
        Get
            Return m_Food_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Input_dateColumn() As DataColumn
        Get
            Return m_Input_dateColumn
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

#End Region

#Region " Public Methods "

    ''' <summary>
    ''' The row must come from this table's NewRow and not already be attached, as Rows.Add
    ''' requires.
    ''' </summary>
    Public Sub AddPatientFoodAllergyRow(ByVal row As PatientFoodAllergyRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The id is wrapped in a one-element array to match a single-column primary key; Find returns
    ''' Nothing when no row has that value.
    ''' </summary>
    Public Function FindByPrimaryKey(ByVal food_allergy_id As Integer) As PatientFoodAllergyRow
        Return CType(Me.Rows.Find(New Object() {food_allergy_id}), PatientFoodAllergyRow)
    End Function

    ''' <summary>
    ''' Enumerates Rows, so For Each yields DataRow-typed items that callers cast to
    ''' PatientFoodAllergyRow.
    ''' </summary>
    Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        Return Me.Rows.GetEnumerator()
    End Function

    ''' <summary>
    ''' The base Clone builds the copy through CreateInstance, giving a PatientFoodAllergyTable with
    ''' the same structure and no rows.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As PatientFoodAllergyTable = CType(MyBase.Clone(), PatientFoodAllergyTable)
        ' Repoints the clone's column fields at its own columns by name, so its Friend column
        ' properties don't refer to this table's columns.
        cln.InitVars()

        Return cln
    End Function

    Protected Overrides Function CreateInstance() As DataTable
        Return New PatientFoodAllergyTable()
    End Function


    ''' <summary>
    ''' Matches columns by exact name, so renaming a column in InitClass without updating this
    ''' lookup leaves that field Nothing.
    ''' </summary>
    Friend Sub InitVars()
        m_Food_allergy_idColumn = Me.Columns("Food_allergy_id")
        m_Patient_idColumn = Me.Columns("Patient_id")
        m_Food_codeColumn = Me.Columns("Food_code")
        m_Input_dateColumn = Me.Columns("Input_date")
        m_Base_idColumn = Me.Columns("Base_id")
        m_Create_dateColumn = Me.Columns("Create_date")
        m_Create_user_idColumn = Me.Columns("Create_user_id")
        m_Update_dateColumn = Me.Columns("Update_date")
        m_Update_user_idColumn = Me.Columns("Update_user_id")
        m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Column order matters: ItemArray assignments, such as the one in the parameterless
    ''' AddPatientFoodAllergyRow, fill columns by position.
    ''' </summary>
    Friend Sub InitClass()
        ' Every column is mapped as an XML element, and its caption equals its name.
        m_Food_allergy_idColumn = New DataColumn("Food_allergy_id", GetType(Integer), Nothing, MappingType.Element)
        Me.Columns.Add(m_Food_allergy_idColumn)
        m_Food_allergy_idColumn.AllowDBNull = False
        m_Food_allergy_idColumn.Caption = "Food_allergy_id"

        m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, MappingType.Element)
        Me.Columns.Add(m_Patient_idColumn)
        m_Patient_idColumn.AllowDBNull = True
        m_Patient_idColumn.Caption = "Patient_id"

        m_Food_codeColumn = New DataColumn("Food_code", GetType(String), Nothing, MappingType.Element)
        Me.Columns.Add(m_Food_codeColumn)
        m_Food_codeColumn.AllowDBNull = True
        m_Food_codeColumn.Caption = "Food_code"

        m_Input_dateColumn = New DataColumn("Input_date", GetType(DateTime), Nothing, MappingType.Element)
        Me.Columns.Add(m_Input_dateColumn)
        m_Input_dateColumn.AllowDBNull = True
        m_Input_dateColumn.Caption = "Input_date"

        m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, MappingType.Element)
        Me.Columns.Add(m_Base_idColumn)
        m_Base_idColumn.AllowDBNull = True
        m_Base_idColumn.Caption = "Base_id"

        m_Create_dateColumn = New DataColumn("Create_date", GetType(DateTime), Nothing, MappingType.Element)
        Me.Columns.Add(m_Create_dateColumn)
        m_Create_dateColumn.AllowDBNull = False
        m_Create_dateColumn.Caption = "Create_date"

        m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, MappingType.Element)
        Me.Columns.Add(m_Create_user_idColumn)
        m_Create_user_idColumn.AllowDBNull = False
        m_Create_user_idColumn.Caption = "Create_user_id"

        m_Update_dateColumn = New DataColumn("Update_date", GetType(DateTime), Nothing, MappingType.Element)
        Me.Columns.Add(m_Update_dateColumn)
        m_Update_dateColumn.AllowDBNull = False
        m_Update_dateColumn.Caption = "Update_date"

        m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, MappingType.Element)
        Me.Columns.Add(m_Update_user_idColumn)
        m_Update_user_idColumn.AllowDBNull = False
        m_Update_user_idColumn.Caption = "Update_user_id"

        ' Data_state stores Common.Enums.DataState values directly rather than their underlying
        ' integers.
        m_Data_stateColumn = New DataColumn("Data_state", GetType(Common.Enums.DataState), Nothing, MappingType.Element)
        Me.Columns.Add(m_Data_stateColumn)
        m_Data_stateColumn.AllowDBNull = False
        m_Data_stateColumn.Caption = "Data_state"

    End Sub

    ''' <summary>
    ''' Returns a detached row with column defaults; it joins the table only when passed to
    ''' AddPatientFoodAllergyRow.
    ''' </summary>
    Public Function NewPatientFoodAllergyRow() As PatientFoodAllergyRow
        Return CType(Me.NewRow(), PatientFoodAllergyRow)
    End Function


    ''' <summary>
    ''' Called by the base class for every NewRow, so all rows of this table are
    ''' PatientFoodAllergyRow instances.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New PatientFoodAllergyRow(builder)
    End Function

    Protected Overrides Function GetRowType() As System.Type
        Return GetType(PatientFoodAllergyRow)
    End Function


    ''' <summary>
    ''' These four overrides only forward to the base handlers, which raise the matching RowChanged,
    ''' RowChanging, RowDeleted and RowDeleting events.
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
    ''' Removes the row from the collection outright rather than marking it deleted, so no Deleted
    ''' state remains for an update.
    ''' </summary>
    Public Sub RemovePatientFoodAllergyRow(ByVal row As PatientFoodAllergyRow)
        Me.Rows.Remove(row)
    End Sub

#End Region

    ''' <summary>
    ''' Creates, fills and attaches a row in one call and returns it for further edits.
    ''' </summary>
    Public Function AddPatientFoodAllergyRow() As PatientFoodAllergyRow
        Dim rowPatientFoodAllergyRow As PatientFoodAllergyRow = CType(Me.NewRow(), PatientFoodAllergyRow)
        ' A one-element ItemArray sets only the first column, so Food_allergy_id becomes 0 and the
        ' other nine columns keep their current values.
        rowPatientFoodAllergyRow.ItemArray = New Object() {0}
        Me.Rows.Add(rowPatientFoodAllergyRow)
        Return rowPatientFoodAllergyRow
    End Function

End Class

End Namespace
