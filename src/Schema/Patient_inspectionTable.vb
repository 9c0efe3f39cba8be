' A typed DataTable for patient inspection records. InitClass creates thirteen columns and caches
' each one in a field, and InitVars rebinds those fields by name to columns that already exist, as
' Clone needs. The table makes rows through NewRow, which calls NewRowFromBuilder, so every row is
' a Patient_inspectionRow and the casts in Item, NewPatient_inspectionRow and
' AddPatient_inspectionRow hold. The Friend column properties return the cached fields, so they
' return Nothing until InitClass or InitVars has run.
Namespace Schema
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Patient_inspectionTable
    Inherits DataTable
    Implements System.Collections.IEnumerable

    ''' <summary>
    ''' These fields belong to this instance, so it reads the columns bound by its own InitClass or
    ''' InitVars, and a clone reads its own.
    ''' </summary>
    Private m_Patient_inspection_idColumn As DataColumn
    ''' <summary>
    ''' Each field's column sits at the ordinal set by its Add order in InitClass, from 0 here to 12
    ''' for Data_state.
    ''' </summary>
    Private m_Patient_idColumn As DataColumn
    Private m_Medicalrecord_idColumn As DataColumn
    Private m_Inspection_idColumn As DataColumn
    Private m_Inspection_dateColumn As DataColumn
    Private m_Completion_flagColumn As DataColumn
    Private m_RemarksColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Builds the full column set at once, so every column property is usable as soon as
    ''' construction ends.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Patient_inspectionTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Copies table-level settings but no columns, and it does not call InitClass, so the fields
    ''' stay Nothing until InitVars runs. The table must belong to a DataSet, because table.DataSet
    ''' is read in each comparison.
    ''' </summary>
    Friend Sub New(ByVal table As DataTable)
        MyBase.New(table.TableName)
        If table.CaseSensitive <> table.DataSet.CaseSensitive Then
            Me.CaseSensitive = table.CaseSensitive
        End If
        ' Locales are compared by their culture names, so this copies the locale only when the
        ' names differ.
        If table.Locale.ToString <> table.DataSet.Locale.ToString Then
            Me.Locale = table.Locale
        End If
        If table.Namespace <> table.DataSet.Namespace Then
            Me.Namespace = table.Namespace
        End If
        Me.Prefix = table.Prefix
        Me.MinimumCapacity = table.MinimumCapacity
        Me.DisplayExpression = table.DisplayExpression
    End Sub

    ''' <summary>
    ''' Rows.Count also counts rows marked Deleted until their changes are accepted.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Count() As Integer
        Get
            Return Me.Rows.Count
        End Get
    End Property

    ''' <summary>
    ''' Indexes into Rows, so an out-of-range index throws from the row collection before the cast
    ''' runs.
    ''' </summary>
    Public Default ReadOnly Property Item(ByVal index As Integer) As Patient_inspectionRow
        Get
            Return CType(Me.Rows(index), Patient_inspectionRow)
        End Get
    End Property

    Friend ReadOnly Property Patient_inspection_idColumn() As DataColumn
        Get
            Return m_Patient_inspection_idColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_idColumn() As DataColumn
        Get
            Return m_Patient_idColumn
        End Get
    End Property

    Friend ReadOnly Property Medicalrecord_idColumn() As DataColumn
        Get
            Return m_Medicalrecord_idColumn
        End Get
    End Property

    Friend ReadOnly Property Inspection_idColumn() As DataColumn
        Get
            Return m_Inspection_idColumn
        End Get
    End Property

    Friend ReadOnly Property Inspection_dateColumn() As DataColumn
        Get
            Return m_Inspection_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Completion_flagColumn() As DataColumn
        Get
            Return m_Completion_flagColumn
        End Get
    End Property

    Friend ReadOnly Property RemarksColumn() As DataColumn
        Get
            Return m_RemarksColumn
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
    ''' The row must be detached and made by this table, for example by NewPatient_inspectionRow; a
    ''' row that already belongs to a table is rejected by Rows.Add.
    ''' </summary>
    Public Sub AddPatient_inspectionRow(ByVal row As Patient_inspectionRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' Wraps the id in a one-element key array for Rows.Find, which returns Nothing when no row
    ''' matches and throws if the table has no primary key. InitClass sets no primary key.
    ''' </summary>
    Public Function FindByPrimaryKey(ByVal patient_inspection_id As Integer) As Patient_inspectionRow
        Return CType(Me.Rows.Find(New Object() {patient_inspection_id}), Patient_inspectionRow)
    End Function

    ''' <summary>
    ''' Yields the rows as Object, and each one is a Patient_inspectionRow.
    ''' </summary>
    Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        Return Me.Rows.GetEnumerator
    End Function

    Public Overrides Function Clone() As DataTable
        ' The base Clone builds the copy through CreateInstance, so the cast holds. InitVars then
        ' points the copy's fields at its own columns, not at this table's columns.
        Dim cln As Patient_inspectionTable = CType(MyBase.Clone, Patient_inspectionTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Called by the base class whenever it needs a new table of this type, as in Clone.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Patient_inspectionTable
    End Function

    ''' <summary>
    ''' Looks up each column by name, so a name missing from Columns leaves its field Nothing
    ''' instead of throwing.
    ''' </summary>
    Friend Sub InitVars()
        m_Patient_inspection_idColumn = Me.Columns("Patient_inspection_id")
        m_Patient_idColumn = Me.Columns("Patient_id")
        m_Medicalrecord_idColumn = Me.Columns("Medicalrecord_id")
        m_Inspection_idColumn = Me.Columns("Inspection_id")
        m_Inspection_dateColumn = Me.Columns("Inspection_date")
        m_Completion_flagColumn = Me.Columns("Completion_flag")
        m_RemarksColumn = Me.Columns("Remarks")
        m_Base_idColumn = Me.Columns("Base_id")
        m_Create_dateColumn = Me.Columns("Create_date")
        m_Create_user_idColumn = Me.Columns("Create_user_id")
        m_Update_dateColumn = Me.Columns("Update_date")
        m_Update_user_idColumn = Me.Columns("Update_user_id")
        m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Each column is added before its flags are set, and the Add order fixes the ordinals that
    ''' ItemArray assignments depend on.
    ''' </summary>
    Friend Sub InitClass()
        m_Patient_inspection_idColumn = New DataColumn("Patient_inspection_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Patient_inspection_idColumn)
        ' Only Completion_flag and Remarks allow DBNull. Every other column needs a value before
        ' the row is added, because a new row starts with DBNull and Rows.Add rejects DBNull in a
        ' column that disallows it.
        m_Patient_inspection_idColumn.AllowDBNull = False
        m_Patient_inspection_idColumn.Caption = "Patient_inspection_id"
        m_Patient_idColumn = New DataColumn("Patient_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Patient_idColumn)
        m_Patient_idColumn.AllowDBNull = False
        m_Patient_idColumn.Caption = "Patient_id"
        m_Medicalrecord_idColumn = New DataColumn("Medicalrecord_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Medicalrecord_idColumn)
        m_Medicalrecord_idColumn.AllowDBNull = False
        m_Medicalrecord_idColumn.Caption = "Medicalrecord_id"
        m_Inspection_idColumn = New DataColumn("Inspection_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Inspection_idColumn)
        m_Inspection_idColumn.AllowDBNull = False
        m_Inspection_idColumn.Caption = "Inspection_id"
        m_Inspection_dateColumn = New DataColumn("Inspection_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Inspection_dateColumn)
        m_Inspection_dateColumn.AllowDBNull = False
        m_Inspection_dateColumn.Caption = "Inspection_date"
        m_Completion_flagColumn = New DataColumn("Completion_flag", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Completion_flagColumn)
        m_Completion_flagColumn.AllowDBNull = True
        m_Completion_flagColumn.Caption = "Completion_flag"
        m_RemarksColumn = New DataColumn("Remarks", GetType(System.String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_RemarksColumn)
        m_RemarksColumn.AllowDBNull = True
        m_RemarksColumn.Caption = "Remarks"
        m_Base_idColumn = New DataColumn("Base_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Base_idColumn)
        m_Base_idColumn.AllowDBNull = False
        m_Base_idColumn.Caption = "Base_id"
        m_Create_dateColumn = New DataColumn("Create_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Create_dateColumn)
        m_Create_dateColumn.AllowDBNull = False
        m_Create_dateColumn.Caption = "Create_date"
        m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Create_user_idColumn)
        m_Create_user_idColumn.AllowDBNull = False
        m_Create_user_idColumn.Caption = "Create_user_id"
        m_Update_dateColumn = New DataColumn("Update_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Update_dateColumn)
        m_Update_dateColumn.AllowDBNull = False
        m_Update_dateColumn.Caption = "Update_date"
        m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Update_user_idColumn)
        m_Update_user_idColumn.AllowDBNull = False
        m_Update_user_idColumn.Caption = "Update_user_id"
        ' Data_state holds values of the DataState enum type, not plain integers.
        m_Data_stateColumn = New DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Data_stateColumn)
        m_Data_stateColumn.AllowDBNull = False
        m_Data_stateColumn.Caption = "Data_state"
    End Sub

    ''' <summary>
    ''' The new row is detached: it takes the column schema but stays out of Rows until it is passed
    ''' to AddPatient_inspectionRow.
    ''' </summary>
    Public Function NewPatient_inspectionRow() As Patient_inspectionRow
        Return CType(Me.NewRow, Patient_inspectionRow)
    End Function

    ''' <summary>
    ''' NewRow calls this for each row it creates, and that makes the table's rows
    ''' Patient_inspectionRow objects.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Patient_inspectionRow(builder)
    End Function

    ''' <summary>
    ''' Reports the row type to the base class, so it matches what NewRowFromBuilder creates.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Patient_inspectionRow)
    End Function

    ''' <summary>
    ''' These four overrides only forward to the base, so row events are raised exactly as a plain
    ''' DataTable raises them.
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
    ''' Rows.Remove drops the row outright instead of marking it Deleted, so no pending delete is
    ''' kept for it.
    ''' </summary>
    Public Sub RemovePatient_inspectionRow(ByVal row As Patient_inspectionRow)
        Me.Rows.Remove(row)
    End Sub

    Public Function AddPatient_inspectionRow() As Patient_inspectionRow
        Dim rowPatient_inspectionRow As Patient_inspectionRow = CType(Me.NewRow, Patient_inspectionRow)
        ' An ItemArray shorter than the column list sets only the leading columns. Here {0} puts 0
        ' in Patient_inspection_id at ordinal 0 and leaves the other twelve columns at their
        ' defaults.
        rowPatient_inspectionRow.ItemArray = New Object() {0}
        Me.Rows.Add(rowPatient_inspectionRow)
        Return rowPatient_inspectionRow
    End Function

End Class
End Namespace
