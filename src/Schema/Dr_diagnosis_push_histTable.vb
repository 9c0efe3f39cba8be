Namespace Schema
''' <summary>
''' The debugger steps over this class's members rather than into them.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Dr_diagnosis_push_histTable
    Inherits DataTable

    ''' <summary>
    ''' Cached references to the nine columns, set by InitClass on construction and by InitVars
    ''' after a clone. They are read through the Friend properties below.
    ''' </summary>
    Private m_Dr_diagnosis_push_hist_idColumn As DataColumn
    Private m_Dr_diagnosis_idColumn As DataColumn
    Private m_Push_textColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Sets TableName to "Dr_diagnosis_push_histTable" in the base constructor, then adds all nine
    ''' columns through InitClass.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Dr_diagnosis_push_histTable")
        Me.InitClass()
    End Sub

    Friend ReadOnly Property Dr_diagnosis_push_hist_idColumn() As DataColumn
        Get
            Return Me.m_Dr_diagnosis_push_hist_idColumn
        End Get
    End Property

    ''' <summary>
    ''' This column shares its name and Integer type with Dr_diagnosisTable, but no relation or
    ''' constraint links the two tables in this class.
    ''' </summary>
    Friend ReadOnly Property Dr_diagnosis_idColumn() As DataColumn
        Get
            Return Me.m_Dr_diagnosis_idColumn
        End Get
    End Property

    Friend ReadOnly Property Push_textColumn() As DataColumn
        Get
            Return Me.m_Push_textColumn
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
    ''' Rows.Add attaches a detached row made by NewDr_diagnosis_push_histRow. It throws if the row
    ''' already belongs to a table, so a row cannot be added twice.
    ''' </summary>
    Public Sub AddDr_diagnosis_push_histRow(ByVal row As Dr_diagnosis_push_histRow)
        Me.Rows.Add(row)
    End Sub

    Public Overrides Function Clone() As DataTable
        ' The base Clone copies the schema only, through CreateInstance. InitVars then points each
        ' cached field at the column of the same name in the clone.
        Dim cln As Dr_diagnosis_push_histTable = CType(MyBase.Clone, Dr_diagnosis_push_histTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Lets Clone and Copy in the base class produce a Dr_diagnosis_push_histTable.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Dr_diagnosis_push_histTable()
    End Function

    ''' <summary>
    ''' A missing name makes its lookup return Nothing, so these strings must stay equal to the
    ''' names given in InitClass.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Dr_diagnosis_push_hist_idColumn = Me.Columns("Dr_diagnosis_push_hist_id")
        Me.m_Dr_diagnosis_idColumn = Me.Columns("Dr_diagnosis_id")
        Me.m_Push_textColumn = Me.Columns("Push_text")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    Friend Sub InitClass()
        ' The add order sets the ordinals from 0 to 8: Dr_diagnosis_push_hist_id is 0, Push_text
        ' is 2 and Data_state is 8. No primary key, unique constraint or AutoIncrement is set, so
        ' duplicate and DBNull ids are both accepted.
        Me.m_Dr_diagnosis_push_hist_idColumn = New DataColumn("Dr_diagnosis_push_hist_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Dr_diagnosis_push_hist_idColumn)
        Me.m_Dr_diagnosis_idColumn = New DataColumn("Dr_diagnosis_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Dr_diagnosis_idColumn)
        ' Push_text is a String column with no MaxLength set, so the table does not limit the
        ' length of its text.
        Me.m_Push_textColumn = New DataColumn("Push_text", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Push_textColumn)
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
        ' Typed as the DataState enum, so values assigned to Data_state must be of that enum or
        ' convertible to it.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow goes through NewRowFromBuilder, so the cast holds, and the new row holds DBNull in
    ''' every column until it is filled and added.
    ''' </summary>
    Public Function NewDr_diagnosis_push_histRow() As Dr_diagnosis_push_histRow
        Return CType(Me.NewRow, Dr_diagnosis_push_histRow)
    End Function

    ''' <summary>
    ''' The base class calls this for each row it creates, so every row in the table is a
    ''' Dr_diagnosis_push_histRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Dr_diagnosis_push_histRow(builder)
    End Function

    Protected Overrides Function GetRowType() As System.Type
        ' Reports the typed row class for the row arrays the base class builds.
        Return GetType(Dr_diagnosis_push_histRow)
    End Function
End Class
End Namespace
