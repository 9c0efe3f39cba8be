Namespace Schema
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Reservation_lineRow
        Inherits Global.System.Data.DataRow

        Private m_Reservation_lineTable As Reservation_lineTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.m_Reservation_lineTable = CType(Me.Table, Reservation_lineTable)
        End Sub

        Public Property Reservation_line_id() As Integer
            Get
                Return CType(Me(Me.m_Reservation_lineTable.Reservation_line_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Reservation_lineTable.Reservation_line_idColumn) = value
            End Set
        End Property

        Public Property Reservation_id() As Integer
            Get
                Return CType(Me(Me.m_Reservation_lineTable.Reservation_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Reservation_lineTable.Reservation_idColumn) = value
            End Set
        End Property

        Public Property Reservation_date() As Date
            Get
                Return CType(Me(Me.m_Reservation_lineTable.Reservation_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Reservation_lineTable.Reservation_dateColumn) = value
            End Set
        End Property

        Public Property Medical_item_kbn() As Common.Enums.MedicalItem
            Get
                Return CType(Me(Me.m_Reservation_lineTable.Medical_item_kbnColumn), Common.Enums.MedicalItem)
            End Get
            Set(ByVal value As Common.Enums.MedicalItem)
                Me(Me.m_Reservation_lineTable.Medical_item_kbnColumn) = value
            End Set
        End Property

        Public Property Treatment_id() As Integer
            Get
                Return CType(Me(Me.m_Reservation_lineTable.Treatment_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Reservation_lineTable.Treatment_idColumn) = value
            End Set
        End Property

        Public Property Course_id() As Integer
            Get
                Return CType(Me(Me.m_Reservation_lineTable.Course_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Reservation_lineTable.Course_idColumn) = value
            End Set
        End Property

        Public Property Actions_id() As Integer
            Get
                Return CType(Me(Me.m_Reservation_lineTable.Actions_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Reservation_lineTable.Actions_idColumn) = value
            End Set
        End Property

        Public Property Room_id() As Integer
            Get
                Return CType(Me(Me.m_Reservation_lineTable.Room_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Reservation_lineTable.Room_idColumn) = value
            End Set
        End Property

        Public Property Treatment_staff_id() As Integer
            Get
                Return CType(Me(Me.m_Reservation_lineTable.Treatment_staff_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Reservation_lineTable.Treatment_staff_idColumn) = value
            End Set
        End Property

        Public Property Start_time() As String
            Get
                Return CType(Me(Me.m_Reservation_lineTable.Start_timeColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Reservation_lineTable.Start_timeColumn) = value
            End Set
        End Property

        Public Property End_time() As String
            Get
                Return CType(Me(Me.m_Reservation_lineTable.End_timeColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Reservation_lineTable.End_timeColumn) = value
            End Set
        End Property

        Public Property Cancel_flag() As Boolean
            Get
                Return CType(Me(Me.m_Reservation_lineTable.Cancel_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_Reservation_lineTable.Cancel_flagColumn) = value
            End Set
        End Property

        Public Property Cancel_date() As Date
            Get
                Return CType(Me(Me.m_Reservation_lineTable.Cancel_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Reservation_lineTable.Cancel_dateColumn) = value
            End Set
        End Property

        Public Property Current_status_id() As Integer
            Get
                Return CType(Me(Me.m_Reservation_lineTable.Current_status_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Reservation_lineTable.Current_status_idColumn) = value
            End Set
        End Property

        Public Property Accept_time() As Date
            Get
                Return CType(Me(Me.m_Reservation_lineTable.Accept_timeColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Reservation_lineTable.Accept_timeColumn) = value
            End Set
        End Property

        Public Property Accept_seq() As Integer
            Get
                Return CType(Me(Me.m_Reservation_lineTable.Accept_seqColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Reservation_lineTable.Accept_seqColumn) = value
            End Set
        End Property

        Public Property Course_account_kbn() As Common.Enums.CourseAccountKbn
            Get
                Return CType(Me(Me.m_Reservation_lineTable.Course_account_kbnColumn), Common.Enums.CourseAccountKbn)
            End Get
            Set(ByVal value As Common.Enums.CourseAccountKbn)
                Me(Me.m_Reservation_lineTable.Course_account_kbnColumn) = value
            End Set
        End Property

        Public Property Update_flag() As Boolean
            Get
                Return CType(Me(Me.m_Reservation_lineTable.Update_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_Reservation_lineTable.Update_flagColumn) = value
            End Set
        End Property

        Public Property Treatment_start_time() As Date
            Get
                Return CType(Me(Me.m_Reservation_lineTable.Treatment_start_timeColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Reservation_lineTable.Treatment_start_timeColumn) = value
            End Set
        End Property

        Public Property Treatment_end_time() As Date
            Get
                Return CType(Me(Me.m_Reservation_lineTable.Treatment_end_timeColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Reservation_lineTable.Treatment_end_timeColumn) = value
            End Set
        End Property

        Public Property Account_time() As Date
            Get
                Return CType(Me(Me.m_Reservation_lineTable.Account_timeColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Reservation_lineTable.Account_timeColumn) = value
            End Set
        End Property

        Public Property Online_reservation_id() As Integer
            Get
                Return CType(Me(Me.m_Reservation_lineTable.Online_reservation_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Reservation_lineTable.Online_reservation_idColumn) = value
            End Set
        End Property

        Public Property Online_reservation_check_flag() As Boolean
            Get
                Return CType(Me(Me.m_Reservation_lineTable.Online_reservation_check_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_Reservation_lineTable.Online_reservation_check_flagColumn) = value
            End Set
        End Property

        Public Property Comment() As String
            Get
                Return CType(Me(Me.m_Reservation_lineTable.CommentColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Reservation_lineTable.CommentColumn) = value
            End Set
        End Property

        Public Property Accept_time2() As Date
            Get
                Return CType(Me(Me.m_Reservation_lineTable.Accept_time2Column), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Reservation_lineTable.Accept_time2Column) = value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Reservation_lineTable.Base_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Reservation_lineTable.Base_idColumn) = value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Reservation_lineTable.Create_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Reservation_lineTable.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Reservation_lineTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Reservation_lineTable.Create_user_idColumn) = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Reservation_lineTable.Update_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Reservation_lineTable.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Reservation_lineTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Reservation_lineTable.Update_user_idColumn) = value
            End Set
        End Property

        Public Property Data_state() As Common.Enums.DataState
            Get
                Return CType(Me(Me.m_Reservation_lineTable.Data_stateColumn), Common.Enums.DataState)
            End Get
            Set(ByVal value As Common.Enums.DataState)
                Me(Me.m_Reservation_lineTable.Data_stateColumn) = value
            End Set
        End Property

        Public Function IsReservation_line_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_lineTable.Reservation_line_idColumn)
        End Function

        Public Function IsReservation_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_lineTable.Reservation_idColumn)
        End Function

        Public Function IsReservation_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_lineTable.Reservation_dateColumn)
        End Function

        Public Function IsMedical_item_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_lineTable.Medical_item_kbnColumn)
        End Function

        Public Function IsTreatment_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_lineTable.Treatment_idColumn)
        End Function

        Public Function IsCourse_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_lineTable.Course_idColumn)
        End Function

        Public Function IsActions_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_lineTable.Actions_idColumn)
        End Function

        Public Function IsRoom_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_lineTable.Room_idColumn)
        End Function

        Public Function IsTreatment_staff_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_lineTable.Treatment_staff_idColumn)
        End Function

        Public Function IsStart_timeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_lineTable.Start_timeColumn)
        End Function

        Public Function IsEnd_timeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_lineTable.End_timeColumn)
        End Function

        Public Function IsCancel_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_lineTable.Cancel_flagColumn)
        End Function

        Public Function IsCancel_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_lineTable.Cancel_dateColumn)
        End Function

        Public Function IsCurrent_status_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_lineTable.Current_status_idColumn)
        End Function

        Public Function IsAccept_timeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_lineTable.Accept_timeColumn)
        End Function

        Public Function IsAccept_seqColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_lineTable.Accept_seqColumn)
        End Function

        Public Function IsCourse_account_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_lineTable.Course_account_kbnColumn)
        End Function

        Public Function IsUpdate_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_lineTable.Update_flagColumn)
        End Function

        Public Function IsTreatment_start_timeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_lineTable.Treatment_start_timeColumn)
        End Function

        Public Function IsTreatment_end_timeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_lineTable.Treatment_end_timeColumn)
        End Function

        Public Function IsAccount_timeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_lineTable.Account_timeColumn)
        End Function

        Public Function IsOnline_reservation_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_lineTable.Online_reservation_idColumn)
        End Function

        Public Function IsOnline_reservation_check_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_lineTable.Online_reservation_check_flagColumn)
        End Function

        Public Function IsCommentColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_lineTable.CommentColumn)
        End Function

        Public Function IsAccept_time2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_lineTable.Accept_time2Column)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_lineTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_lineTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_lineTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_lineTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_lineTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_lineTable.Data_stateColumn)
        End Function

        Public Sub SetReservation_line_idColumnNull()
            Me(Me.m_Reservation_lineTable.Reservation_line_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetReservation_idColumnNull()
            Me(Me.m_Reservation_lineTable.Reservation_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetReservation_dateColumnNull()
            Me(Me.m_Reservation_lineTable.Reservation_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetMedical_item_kbnColumnNull()
            Me(Me.m_Reservation_lineTable.Medical_item_kbnColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetTreatment_idColumnNull()
            Me(Me.m_Reservation_lineTable.Treatment_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCourse_idColumnNull()
            Me(Me.m_Reservation_lineTable.Course_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetActions_idColumnNull()
            Me(Me.m_Reservation_lineTable.Actions_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetRoom_idColumnNull()
            Me(Me.m_Reservation_lineTable.Room_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetTreatment_staff_idColumnNull()
            Me(Me.m_Reservation_lineTable.Treatment_staff_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetStart_timeColumnNull()
            Me(Me.m_Reservation_lineTable.Start_timeColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetEnd_timeColumnNull()
            Me(Me.m_Reservation_lineTable.End_timeColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCancel_flagColumnNull()
            Me(Me.m_Reservation_lineTable.Cancel_flagColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCancel_dateColumnNull()
            Me(Me.m_Reservation_lineTable.Cancel_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCurrent_status_idColumnNull()
            Me(Me.m_Reservation_lineTable.Current_status_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetAccept_timeColumnNull()
            Me(Me.m_Reservation_lineTable.Accept_timeColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetAccept_seqColumnNull()
            Me(Me.m_Reservation_lineTable.Accept_seqColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCourse_account_kbnColumnNull()
            Me(Me.m_Reservation_lineTable.Course_account_kbnColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_flagColumnNull()
            Me(Me.m_Reservation_lineTable.Update_flagColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetTreatment_start_timeColumnNull()
            Me(Me.m_Reservation_lineTable.Treatment_start_timeColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetTreatment_end_timeColumnNull()
            Me(Me.m_Reservation_lineTable.Treatment_end_timeColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetAccount_timeColumnNull()
            Me(Me.m_Reservation_lineTable.Account_timeColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetOnline_reservation_idColumnNull()
            Me(Me.m_Reservation_lineTable.Online_reservation_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetOnline_reservation_check_flagColumnNull()
            Me(Me.m_Reservation_lineTable.Online_reservation_check_flagColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCommentColumnNull()
            Me(Me.m_Reservation_lineTable.CommentColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetAccept_time2ColumnNull()
            Me(Me.m_Reservation_lineTable.Accept_time2Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_Reservation_lineTable.Base_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Reservation_lineTable.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Reservation_lineTable.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Reservation_lineTable.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Reservation_lineTable.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetData_stateColumnNull()
            Me(Me.m_Reservation_lineTable.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
End Namespace
