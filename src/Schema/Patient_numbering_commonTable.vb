Namespace Schema
''' <summary>
''' Typed DataTable with eight columns: Patient_id, a String Medical_no, a base id, create and
''' update audit columns, and a Data_state typed with Enums.DataState. Rows are
''' Patient_numbering_commonRow instances.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Patient_numbering_commonTable
    Inherits DataTable

    ''' <summary>
    ''' Cached references that InitClass sets and InitVars rebinds after cloning. The typed
    ''' ...Column properties return them.
    ''' </summary>
    Private m_Patient_idColumn As DataColumn
    Private m_Medical_noColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Only code in this assembly can call New. The base receives the table name, then InitClass
    ''' adds all eight columns.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Patient_numbering_commonTable")
        Me.InitClass()
    End Sub

    Friend ReadOnly Property Patient_idColumn() As DataColumn
        Get
            Return Me.m_Patient_idColumn
        End Get
    End Property

    Friend ReadOnly Property Medical_noColumn() As DataColumn
        Get
            Return Me.m_Medical_noColumn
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
    ''' Adds a filled row from NewPatient_numbering_commonRow. The base Rows.Add rejects a row that
    ''' already belongs to a table.
    ''' </summary>
    Public Sub AddPatient_numbering_commonRow(ByVal row As Patient_numbering_commonRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' After the base copies the schema into a new instance, InitVars points the cached fields at
    ''' that instance's own columns by name.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Patient_numbering_commonTable = CType(MyBase.Clone, Patient_numbering_commonTable)
        cln.InitVars()
        Return cln
    End Function

    Protected Overrides Function CreateInstance() As DataTable
        Return New Patient_numbering_commonTable()
    End Function

    ''' <summary>
    ''' Each name must match its InitClass counterpart. A missing name leaves the field Nothing,
    ''' because the Columns string indexer returns Nothing for unknown names.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Patient_idColumn = Me.Columns("Patient_id")
        Me.m_Medical_noColumn = Me.Columns("Medical_no")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Column order here sets the ordinals. No key or Unique setting is made, so this table does
    ''' not stop two rows from sharing a Patient_id or Medical_no.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_idColumn)
        Me.m_Medical_noColumn = New DataColumn("Medical_no", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Medical_noColumn)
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
        ' Data_state holds Enums.DataState values, matching the mail-text and search tables rather
        ' than the Integer in the list view.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' Returns a detached Patient_numbering_commonRow; it joins Rows only when passed to
    ''' AddPatient_numbering_commonRow.
    ''' </summary>
    Public Function NewPatient_numbering_commonRow() As Patient_numbering_commonRow
        Return CType(Me.NewRow, Patient_numbering_commonRow)
    End Function

    ''' <summary>
    ''' Used by the base class for every row it creates, so each row of this table is typed.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Patient_numbering_commonRow(builder)
    End Function

    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Patient_numbering_commonRow)
    End Function
End Class
End Namespace
