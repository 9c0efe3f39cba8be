Namespace Schema
''' <summary>
''' Typed table for interview sheets, one row per sheet, with 10 columns. Patient_no and
''' Recording_date sit next to the audit columns. Debugger stepping passes over its members.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Interview_sheetTable
    Inherits DataTable

    ''' <summary>
    ''' These fields are filled first by InitClass and later by InitVars for a copy. A name mismatch
    ''' between the two leaves the matching field Nothing.
    ''' </summary>
    Private m_Interview_sheet_idColumn As DataColumn
    Private m_Patient_noColumn As DataColumn
    Private m_Recording_dateColumn As DataColumn
    Private m_MemoColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' InitClass must run here, since the accessors and NewInterview_sheetRow assume the columns
    ''' exist.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Interview_sheetTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Returns the cached field without searching Columns.
    ''' </summary>
    Friend ReadOnly Property Interview_sheet_idColumn() As DataColumn
        Get
            Return Me.m_Interview_sheet_idColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_noColumn() As DataColumn
        Get
            Return Me.m_Patient_noColumn
        End Get
    End Property

    Friend ReadOnly Property Recording_dateColumn() As DataColumn
        Get
            Return Me.m_Recording_dateColumn
        End Get
    End Property

    Friend ReadOnly Property MemoColumn() As DataColumn
        Get
            Return Me.m_MemoColumn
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
    ''' The row must come from NewInterview_sheetRow and not already be in a table. No key is set,
    ''' so a repeated Interview_sheet_id is accepted.
    ''' </summary>
    Public Sub AddInterview_sheetRow(ByVal row As Interview_sheetRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' InitVars re-binds the copy's fields by name after the base copies the schema, so the copy's
    ''' accessors return its own columns.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Interview_sheetTable = CType(MyBase.Clone, Interview_sheetTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Returning the typed class lets Clone cast the base result to Interview_sheetTable.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Interview_sheetTable()
    End Function

    ''' <summary>
    ''' A missing name returns Nothing rather than throwing, so any rename must be made here and in
    ''' InitClass together.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Interview_sheet_idColumn = Me.Columns("Interview_sheet_id")
        Me.m_Patient_noColumn = Me.Columns("Patient_no")
        Me.m_Recording_dateColumn = Me.Columns("Recording_date")
        Me.m_MemoColumn = Me.Columns("Memo")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Interview_sheet_id gets ordinal 0 and Data_state gets ordinal 9. Recording_date is a Date,
    ''' and Memo is the only String column. No column is made required.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Interview_sheet_idColumn = New DataColumn("Interview_sheet_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Interview_sheet_idColumn)
        Me.m_Patient_noColumn = New DataColumn("Patient_no", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_noColumn)
        Me.m_Recording_dateColumn = New DataColumn("Recording_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Recording_dateColumn)
        Me.m_MemoColumn = New DataColumn("Memo", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_MemoColumn)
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
        ' Uses the common DataState enumeration as its column type.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' The new row is detached and all its fields are DBNull until set.
    ''' </summary>
    Public Function NewInterview_sheetRow() As Interview_sheetRow
        Return CType(Me.NewRow, Interview_sheetRow)
    End Function

    ''' <summary>
    ''' The base calls this for every row it creates in this table.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Interview_sheetRow(builder)
    End Function

    ''' <summary>
    ''' Gives the base table the row class Interview_sheetRow.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Interview_sheetRow)
    End Function
End Class
End Namespace
