#Region " ファイルの概要 "
'********************************************************************************
'* Module   : Patient_disease_modifierTable.vb
'* Function : Patient_disease_modifierデータテーブルクラス
'*
'*******************************************************************************
#End Region

Imports System.Data


Namespace Schema

    ''' <summary>
    ''' Defines a typed DataTable for patient disease modifier records. InitClass builds eleven
    ''' typed columns in a fixed order and keeps a field reference to each, and the Friend column
    ''' properties return those references. Rows made by this table are created as
    ''' Patient_disease_modifierRow because NewRow goes through NewRowFromBuilder, which lets Item,
    ''' FindByPrimaryKey and the Add helpers cast with CType. Clone uses InitVars to rebind the
    ''' column fields by name when the columns were not created by InitClass. Counting, enumerating,
    ''' adding and removing pass straight through to the Rows collection, and DebuggerStepThrough
    ''' makes the debugger step over all of it.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Patient_disease_modifierTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' These fields belong to this instance, so each table reads its own column references.
        ''' Its InitClass or InitVars call binds them.
        ''' </summary>
        Private m_Patient_disease_modifier_idColumn As DataColumn
        Private m_Patient_disease_idColumn As DataColumn
        Private m_Disease_code_kbnColumn As DataColumn
        Private m_SeqColumn As DataColumn
        Private m_Disease_codeColumn As DataColumn
        Private m_Base_idColumn As DataColumn
        Private m_Create_dateColumn As DataColumn
        Private m_Create_user_idColumn As DataColumn
        Private m_Update_dateColumn As DataColumn
        Private m_Update_user_idColumn As DataColumn
        Private m_Data_stateColumn As DataColumn

        ''' <summary>
        ''' Builds an empty table with its full column set. InitClass runs here, so a second
        ''' InitClass call on the same instance would fail on duplicate column names.
        ''' </summary>
        Friend Sub New()
            MyBase.New("Patient_disease_modifierTable")
            InitClass()
        End Sub
        ''' <summary>
        ''' Copies table-level settings from an existing table but adds no columns, so the column
        ''' fields stay Nothing until columns exist and InitVars binds them. The table passed in
        ''' must belong to a DataSet, because its DataSet is read on each comparison.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            ' CaseSensitive, Locale and Namespace are copied only when the source overrides its
            ' DataSet's value. Otherwise this table keeps its default, which follows a DataSet
            ' once the table is added to one.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared through ToString, which means by culture name, so "en-US"
            ' against "en-US" counts as equal and nothing is copied.
            If table.Locale.ToString() <> table.DataSet.Locale.ToString() Then
                Me.Locale = table.Locale
            End If
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            ' These three settings are copied unconditionally, whatever the DataSet holds.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub
        ''' <summary>
        ''' Browsable(False) hides Count from property grids. The value includes rows in Deleted
        ''' state, because they stay in Rows until AcceptChanges.
        ''' </summary>
        <System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        ''' <summary>
        ''' Casts the row at a zero-based index. An index outside 0 to Count - 1 makes Rows throw
        ''' rather than return Nothing.
        ''' </summary>
        Public Default ReadOnly Property Item(ByVal index As Integer) As Patient_disease_modifierRow
            Get
                Return CType(Me.Rows(index), Patient_disease_modifierRow)
            End Get
        End Property

        ''' <summary>
        ''' Each column property returns its field as bound by InitClass or InitVars, or Nothing if
        ''' neither has bound it.
        ''' </summary>
        Friend ReadOnly Property Patient_disease_modifier_idColumn() As DataColumn
            Get
                Return m_Patient_disease_modifier_idColumn
            End Get
        End Property
        Friend ReadOnly Property Patient_disease_idColumn() As DataColumn
            Get
                Return m_Patient_disease_idColumn
            End Get
        End Property
        Friend ReadOnly Property Disease_code_kbnColumn() As DataColumn
            Get
                Return m_Disease_code_kbnColumn
            End Get
        End Property
        Friend ReadOnly Property SeqColumn() As DataColumn
            Get
                Return m_SeqColumn
            End Get
        End Property
        Friend ReadOnly Property Disease_codeColumn() As DataColumn
            Get
                Return m_Disease_codeColumn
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
        ''' Adds a row that is already built, normally one from NewPatient_disease_modifierRow. A
        ''' row that belongs to another table or has already been added makes Rows.Add throw.
        ''' </summary>
        Public Sub AddPatient_disease_modifierRow(ByVal row As Patient_disease_modifierRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Rows.Find searches the table's PrimaryKey, which InitClass does not set. With no key it
        ''' throws MissingPrimaryKeyException, and with a key but no match it returns Nothing.
        ''' </summary>
        Public Function FindByPrimaryKey(ByVal patient_disease_modifier_id As Integer) As Patient_disease_modifierRow
            Return CType(Me.Rows.Find(New Object() {patient_disease_modifier_id}), Patient_disease_modifierRow)
        End Function

        ''' <summary>
        ''' Yields untyped DataRow objects, deleted ones included, so For Each callers must cast
        ''' each item themselves.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator()
        End Function

        ''' <summary>
        ''' Base Clone creates the copy through CreateInstance and copies this schema into it.
        ''' InitVars then points the copy's column fields at the columns the copy actually holds, so
        ''' its column properties do not refer to another table's columns.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As Patient_disease_modifierTable = CType(MyBase.Clone(), Patient_disease_modifierTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Lets base Clone and Copy produce this typed class instead of a plain DataTable.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New Patient_disease_modifierTable()
        End Function

        ''' <summary>
        ''' Looks up each column by name. A name missing from Columns leaves its field Nothing
        ''' instead of throwing.
        ''' </summary>
        Friend Sub InitVars()
            m_Patient_disease_modifier_idColumn = Me.Columns("Patient_disease_modifier_id")
            m_Patient_disease_idColumn = Me.Columns("Patient_disease_id")
            m_Disease_code_kbnColumn = Me.Columns("Disease_code_kbn")
            m_SeqColumn = Me.Columns("Seq")
            m_Disease_codeColumn = Me.Columns("Disease_code")
            m_Base_idColumn = Me.Columns("Base_id")
            m_Create_dateColumn = Me.Columns("Create_date")
            m_Create_user_idColumn = Me.Columns("Create_user_id")
            m_Update_dateColumn = Me.Columns("Update_date")
            m_Update_user_idColumn = Me.Columns("Update_user_id")
            m_Data_stateColumn = Me.Columns("Data_state")
        End Sub

        ''' <summary>
        ''' The order here fixes each column's ordinal, which ItemArray in
        ''' AddPatient_disease_modifierRow relies on: position 0 is Patient_disease_modifier_id. No
        ''' DefaultValue is set, so new rows start with DBNull in every column.
        ''' </summary>
        Friend Sub InitClass()
            m_Patient_disease_modifier_idColumn = New DataColumn("Patient_disease_modifier_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Patient_disease_modifier_idColumn)
            m_Patient_disease_modifier_idColumn.AllowDBNull = False
            m_Patient_disease_modifier_idColumn.Caption = "Patient_disease_modifier_id"
            m_Patient_disease_idColumn = New DataColumn("Patient_disease_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Patient_disease_idColumn)
            m_Patient_disease_idColumn.AllowDBNull = False
            m_Patient_disease_idColumn.Caption = "Patient_disease_id"
            m_Disease_code_kbnColumn = New DataColumn("Disease_code_kbn", GetType(Common.Enums.DiseaseCodeKbn), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Disease_code_kbnColumn)
            m_Disease_code_kbnColumn.AllowDBNull = False
            m_Disease_code_kbnColumn.Caption = "Disease_code_kbn"
            m_SeqColumn = New DataColumn("Seq", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_SeqColumn)
            m_SeqColumn.AllowDBNull = False
            m_SeqColumn.Caption = "Seq"
            ' Disease_code is the only column that allows DBNull. Every other column rejects it
            ' when a row is added or changed.
            m_Disease_codeColumn = New DataColumn("Disease_code", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Disease_codeColumn)
            m_Disease_codeColumn.AllowDBNull = True
            m_Disease_codeColumn.Caption = "Disease_code"
            m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Base_idColumn)
            m_Base_idColumn.AllowDBNull = False
            m_Base_idColumn.Caption = "Base_id"
            m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Create_dateColumn)
            m_Create_dateColumn.AllowDBNull = False
            m_Create_dateColumn.Caption = "Create_date"
            m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Create_user_idColumn)
            m_Create_user_idColumn.AllowDBNull = False
            m_Create_user_idColumn.Caption = "Create_user_id"
            m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Update_dateColumn)
            m_Update_dateColumn.AllowDBNull = False
            m_Update_dateColumn.Caption = "Update_date"
            m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Update_user_idColumn)
            m_Update_user_idColumn.AllowDBNull = False
            m_Update_user_idColumn.Caption = "Update_user_id"
            m_Data_stateColumn = New DataColumn("Data_state", GetType(Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Data_stateColumn)
            m_Data_stateColumn.AllowDBNull = False
            m_Data_stateColumn.Caption = "Data_state"

        End Sub

        ''' <summary>
        ''' The row comes back detached. It joins the table only when it is passed to
        ''' AddPatient_disease_modifierRow or Rows.Add.
        ''' </summary>
        Public Function NewPatient_disease_modifierRow() As Patient_disease_modifierRow
            Return CType(Me.NewRow(), Patient_disease_modifierRow)
        End Function

        ''' <summary>
        ''' Base NewRow and row loading call this, which is why every row this table makes can be
        ''' cast to Patient_disease_modifierRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New Patient_disease_modifierRow(builder)
        End Function

        ''' <summary>
        ''' Tells the base DataTable which row class it holds.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(Patient_disease_modifierRow)
        End Function

        ''' <summary>
        ''' Each of these four overrides only forwards to the base, which raises the matching public
        ''' event. Leaving out the MyBase call would silence RowChanged, RowChanging, RowDeleted or
        ''' RowDeleting for all listeners.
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
        ''' Rows.Remove takes the row out at once instead of marking it Deleted, so no delete is
        ''' left pending for a later update.
        ''' </summary>
        Public Sub RemovePatient_disease_modifierRow(ByVal row As Patient_disease_modifierRow)
            Me.Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' Builds and adds a row in one call, then returns it so the caller can fill it in.
        ''' </summary>
        Public Function AddPatient_disease_modifierRow() As Patient_disease_modifierRow
            Dim rowPatient_disease_modifierRow As Patient_disease_modifierRow = CType(Me.NewRow, Patient_disease_modifierRow)

            ' An ItemArray shorter than the column count sets only the leading columns. Here
            ' column 0, Patient_disease_modifier_id, becomes 0, and the other ten keep their
            ' new-row values.
            rowPatient_disease_modifierRow.ItemArray = New Object() {0}
            ' Rows.Add enforces the table's constraints at this point, including the AllowDBNull
            ' settings from InitClass.
            Rows.Add(rowPatient_disease_modifierRow)
            Return rowPatient_disease_modifierRow
        End Function


    End Class

End Namespace
