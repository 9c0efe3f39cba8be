Namespace Schema

    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class Reservation_start_viewRow
        Inherits Global.System.Data.DataRow

        Private m_Reservation_start_viewTable As Reservation_start_viewTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.m_Reservation_start_viewTable = CType(Me.Table, Reservation_start_viewTable)
        End Sub

        Public Property Patient_id() As Integer
            Get
                Return CType(Me(Me.m_Reservation_start_viewTable.Patient_idColumn), Integer)
            End Get
            Set
                Me(Me.m_Reservation_start_viewTable.Patient_idColumn) = value
            End Set
        End Property

        Public Property Reservation_id() As Integer
            Get
                Return CType(Me(Me.m_Reservation_start_viewTable.Reservation_idColumn), Integer)
            End Get
            Set
                Me(Me.m_Reservation_start_viewTable.Reservation_idColumn) = value
            End Set
        End Property

        Public Property Online_reservation_id() As Integer
            Get
                Return CType(Me(Me.m_Reservation_start_viewTable.Online_reservation_idColumn), Integer)
            End Get
            Set
                Me(Me.m_Reservation_start_viewTable.Online_reservation_idColumn) = value
            End Set
        End Property

        Public Property Reservation_start_date() As Date
            Get
                Return CType(Me(Me.m_Reservation_start_viewTable.Reservation_start_dateColumn), Date)
            End Get
            Set
                Me(Me.m_Reservation_start_viewTable.Reservation_start_dateColumn) = value
            End Set
        End Property

        Public Function IsPatient_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_start_viewTable.Patient_idColumn)
        End Function

        Public Function IsReservation_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_start_viewTable.Reservation_idColumn)
        End Function

        Public Function IsOnline_reservation_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_start_viewTable.Online_reservation_idColumn)
        End Function

        Public Function IsReservation_start_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_start_viewTable.Reservation_start_dateColumn)
        End Function

        Public Sub SetPatient_idColumnNull()
            Me(Me.m_Reservation_start_viewTable.Patient_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetReservation_idColumnNull()
            Me(Me.m_Reservation_start_viewTable.Reservation_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetOnline_reservation_idColumnNull()
            Me(Me.m_Reservation_start_viewTable.Online_reservation_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetReservation_start_dateColumnNull()
            Me(Me.m_Reservation_start_viewTable.Reservation_start_dateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class Reservation_statusRow
        Inherits Global.System.Data.DataRow

        Private m_Reservation_statusTable As Reservation_statusTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.m_Reservation_statusTable = CType(Me.Table, Reservation_statusTable)
        End Sub

        Public Property Reservation_status_id() As Integer
            Get
                Return CType(Me(Me.m_Reservation_statusTable.Reservation_status_idColumn), Integer)
            End Get
            Set
                Me(Me.m_Reservation_statusTable.Reservation_status_idColumn) = value
            End Set
        End Property

        Public Property Reservation_status_name() As String
            Get
                Return CType(Me(Me.m_Reservation_statusTable.Reservation_status_nameColumn), String)
            End Get
            Set
                Me(Me.m_Reservation_statusTable.Reservation_status_nameColumn) = value
            End Set
        End Property

        Public Property Back_color() As Integer
            Get
                Return CType(Me(Me.m_Reservation_statusTable.Back_colorColumn), Integer)
            End Get
            Set
                Me(Me.m_Reservation_statusTable.Back_colorColumn) = value
            End Set
        End Property

        Public Property Delete_flag() As Boolean
            Get
                Return CType(Me(Me.m_Reservation_statusTable.Delete_flagColumn), Boolean)
            End Get
            Set
                Me(Me.m_Reservation_statusTable.Delete_flagColumn) = value
            End Set
        End Property

        Public Property Seq() As Integer
            Get
                Return CType(Me(Me.m_Reservation_statusTable.SeqColumn), Integer)
            End Get
            Set
                Me(Me.m_Reservation_statusTable.SeqColumn) = value
            End Set
        End Property

        Public Property Expire_date() As Date
            Get
                Return CType(Me(Me.m_Reservation_statusTable.Expire_dateColumn), Date)
            End Get
            Set
                Me(Me.m_Reservation_statusTable.Expire_dateColumn) = value
            End Set
        End Property

        Public Property Status_change() As Boolean
            Get
                Return CType(Me(Me.m_Reservation_statusTable.Status_changeColumn), Boolean)
            End Get
            Set
                Me(Me.m_Reservation_statusTable.Status_changeColumn) = value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Reservation_statusTable.Base_idColumn), Integer)
            End Get
            Set
                Me(Me.m_Reservation_statusTable.Base_idColumn) = value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Reservation_statusTable.Create_dateColumn), Date)
            End Get
            Set
                Me(Me.m_Reservation_statusTable.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Reservation_statusTable.Create_user_idColumn), Integer)
            End Get
            Set
                Me(Me.m_Reservation_statusTable.Create_user_idColumn) = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Reservation_statusTable.Update_dateColumn), Date)
            End Get
            Set
                Me(Me.m_Reservation_statusTable.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Reservation_statusTable.Update_user_idColumn), Integer)
            End Get
            Set
                Me(Me.m_Reservation_statusTable.Update_user_idColumn) = value
            End Set
        End Property

        Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
            Get
                Return CType(Me(Me.m_Reservation_statusTable.Data_stateColumn), Global.FENDAZA.Common.Enums.DataState)
            End Get
            Set
                Me(Me.m_Reservation_statusTable.Data_stateColumn) = value
            End Set
        End Property

        Public Function IsReservation_status_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_statusTable.Reservation_status_idColumn)
        End Function

        Public Function IsReservation_status_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_statusTable.Reservation_status_nameColumn)
        End Function

        Public Function IsBack_colorColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_statusTable.Back_colorColumn)
        End Function

        Public Function IsDelete_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_statusTable.Delete_flagColumn)
        End Function

        Public Function IsSeqColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_statusTable.SeqColumn)
        End Function

        Public Function IsExpire_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_statusTable.Expire_dateColumn)
        End Function

        Public Function IsStatus_changeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_statusTable.Status_changeColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_statusTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_statusTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_statusTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_statusTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_statusTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_statusTable.Data_stateColumn)
        End Function

        Public Sub SetReservation_status_idColumnNull()
            Me(Me.m_Reservation_statusTable.Reservation_status_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetReservation_status_nameColumnNull()
            Me(Me.m_Reservation_statusTable.Reservation_status_nameColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetBack_colorColumnNull()
            Me(Me.m_Reservation_statusTable.Back_colorColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetDelete_flagColumnNull()
            Me(Me.m_Reservation_statusTable.Delete_flagColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetSeqColumnNull()
            Me(Me.m_Reservation_statusTable.SeqColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetExpire_dateColumnNull()
            Me(Me.m_Reservation_statusTable.Expire_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetStatus_changeColumnNull()
            Me(Me.m_Reservation_statusTable.Status_changeColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_Reservation_statusTable.Base_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Reservation_statusTable.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Reservation_statusTable.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Reservation_statusTable.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Reservation_statusTable.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetData_stateColumnNull()
            Me(Me.m_Reservation_statusTable.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

End Namespace
