Namespace Schema
''' <summary>
''' DebuggerStepThrough makes step-into pass over this class. Take it off to trace InitClass or
''' Clone in the debugger.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Inspection_dataTable
    Inherits DataTable

    ''' <summary>
    ''' These eighteen fields cache the columns for the typed properties. InitClass sets them at
    ''' construction and InitVars sets them again after Clone, so both must list the same names.
    ''' </summary>
    Private m_Inspection_data_idColumn As DataColumn
    ''' <summary>
    ''' Patient_id and Accept_no are Integers, but no key or relation is declared on them. Several
    ''' rows may share the same pair, and linking them to other tables is up to the caller.
    ''' </summary>
    Private m_Patient_idColumn As DataColumn
    Private m_Accept_noColumn As DataColumn
    ''' <summary>
    ''' Accept_date and Extract_date are independent Date columns with no ordering rule between
    ''' them, and either may be DBNull.
    ''' </summary>
    Private m_Accept_dateColumn As DataColumn
    Private m_Extract_dateColumn As DataColumn
    Private m_DoctorColumn As DataColumn
    Private m_InspectionColumn As DataColumn
    ''' <summary>
    ''' Result, Tani, Standard and Comment are all strings, so numeric results compare as text
    ''' unless the caller parses them.
    ''' </summary>
    Private m_ResultColumn As DataColumn
    Private m_TaniColumn As DataColumn
    Private m_StandardColumn As DataColumn
    Private m_CommentColumn As DataColumn
    ''' <summary>
    ''' Unlike Seq in GpcodeTable, this Seq is a String. Sorting on it is textual, so "10" comes
    ''' before "2", and padding values to one width keeps numeric order.
    ''' </summary>
    Private m_SeqColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' The base constructor names the table "Inspection_dataTable", and InitClass then adds all
    ''' eighteen columns at once.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Inspection_dataTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' These properties return the cached column objects without searching Columns. They are right
    ''' on a clone only because Clone calls InitVars.
    ''' </summary>
    Friend ReadOnly Property Inspection_data_idColumn() As DataColumn
        Get
            Return Me.m_Inspection_data_idColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_idColumn() As DataColumn
        Get
            Return Me.m_Patient_idColumn
        End Get
    End Property

    Friend ReadOnly Property Accept_noColumn() As DataColumn
        Get
            Return Me.m_Accept_noColumn
        End Get
    End Property

    Friend ReadOnly Property Accept_dateColumn() As DataColumn
        Get
            Return Me.m_Accept_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Extract_dateColumn() As DataColumn
        Get
            Return Me.m_Extract_dateColumn
        End Get
    End Property

    Friend ReadOnly Property DoctorColumn() As DataColumn
        Get
            Return Me.m_DoctorColumn
        End Get
    End Property

    Friend ReadOnly Property InspectionColumn() As DataColumn
        Get
            Return Me.m_InspectionColumn
        End Get
    End Property

    Friend ReadOnly Property ResultColumn() As DataColumn
        Get
            Return Me.m_ResultColumn
        End Get
    End Property

    Friend ReadOnly Property TaniColumn() As DataColumn
        Get
            Return Me.m_TaniColumn
        End Get
    End Property

    Friend ReadOnly Property StandardColumn() As DataColumn
        Get
            Return Me.m_StandardColumn
        End Get
    End Property

    Friend ReadOnly Property CommentColumn() As DataColumn
        Get
            Return Me.m_CommentColumn
        End Get
    End Property

    Friend ReadOnly Property SeqColumn() As DataColumn
        Get
            Return Me.m_SeqColumn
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
    ''' Rows.Add throws if the row is already in this or another table. Build each row with
    ''' NewInspection_dataRow.
    ''' </summary>
    Public Sub AddInspection_dataRow(ByVal row As Inspection_dataRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone copies the schema without rows into a new Inspection_dataTable. InitVars then
    ''' rebinds every field from the clone's Columns, so its properties point at the clone's own
    ''' column objects.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Inspection_dataTable = CType(MyBase.Clone, Inspection_dataTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Base cloning calls this, so the clone has this type and the CType in Clone succeeds.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Inspection_dataTable()
    End Function

    ''' <summary>
    ''' Every lookup uses the name string that InitClass gave the column. A name changed in one
    ''' method only leaves that field, and its property, Nothing.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Inspection_data_idColumn = Me.Columns("Inspection_data_id")
        Me.m_Patient_idColumn = Me.Columns("Patient_id")
        Me.m_Accept_noColumn = Me.Columns("Accept_no")
        Me.m_Accept_dateColumn = Me.Columns("Accept_date")
        Me.m_Extract_dateColumn = Me.Columns("Extract_date")
        Me.m_DoctorColumn = Me.Columns("Doctor")
        Me.m_InspectionColumn = Me.Columns("Inspection")
        Me.m_ResultColumn = Me.Columns("Result")
        Me.m_TaniColumn = Me.Columns("Tani")
        Me.m_StandardColumn = Me.Columns("Standard")
        Me.m_CommentColumn = Me.Columns("Comment")
        Me.m_SeqColumn = Me.Columns("Seq")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' The order of the Adds fixes ordinals from 0 for Inspection_data_id to 17 for Data_state. No
    ''' column is non-null, unique or a key, so Inspection_data_id may repeat and any field may be
    ''' DBNull. A second call would throw on duplicate names.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Inspection_data_idColumn = New DataColumn("Inspection_data_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Inspection_data_idColumn)
        Me.m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_idColumn)
        Me.m_Accept_noColumn = New DataColumn("Accept_no", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Accept_noColumn)
        Me.m_Accept_dateColumn = New DataColumn("Accept_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Accept_dateColumn)
        Me.m_Extract_dateColumn = New DataColumn("Extract_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Extract_dateColumn)
        Me.m_DoctorColumn = New DataColumn("Doctor", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_DoctorColumn)
        Me.m_InspectionColumn = New DataColumn("Inspection", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_InspectionColumn)
        Me.m_ResultColumn = New DataColumn("Result", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_ResultColumn)
        Me.m_TaniColumn = New DataColumn("Tani", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_TaniColumn)
        Me.m_StandardColumn = New DataColumn("Standard", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_StandardColumn)
        Me.m_CommentColumn = New DataColumn("Comment", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_CommentColumn)
        ' Seq is declared with GetType(String), which is what makes its sorting textual.
        Me.m_SeqColumn = New DataColumn("Seq", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_SeqColumn)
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
        ' Data_state holds values of an enumeration type, not plain integers.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow builds rows through NewRowFromBuilder, so this cast always succeeds. The row starts
    ''' with every field DBNull and is detached until added.
    ''' </summary>
    Public Function NewInspection_dataRow() As Inspection_dataRow
        Return CType(Me.NewRow, Inspection_dataRow)
    End Function

    ''' <summary>
    ''' The base class calls this for every row it creates here, so each row it holds is an
    ''' Inspection_dataRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Inspection_dataRow(builder)
    End Function

    ''' <summary>
    ''' This gives the base class the row type for its row arrays, matching NewRowFromBuilder.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Inspection_dataRow)
    End Function
End Class
End Namespace
