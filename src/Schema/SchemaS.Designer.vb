Option Strict Off
Option Explicit On

Imports System.Data

Namespace Schema

    '''<summary>
    '''Represents strongly typed DataRow class.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Pconnect_msg_autoRow
        Inherits DataRow

        Private m_Pconnect_msg_autoTable As Pconnect_msg_autoTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.m_Pconnect_msg_autoTable = CType(Me.Table, Pconnect_msg_autoTable)
        End Sub

        Public Property Pconnect_msg_auto_id() As Integer
            Get
                Return CInt(Me(Me.m_Pconnect_msg_autoTable.Pconnect_msg_auto_idColumn))
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Pconnect_msg_autoTable.Pconnect_msg_auto_idColumn) = value
            End Set
        End Property

        Public Property Start_date() As Date
            Get
                Return CDate(Me(Me.m_Pconnect_msg_autoTable.Start_dateColumn))
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Pconnect_msg_autoTable.Start_dateColumn) = value
            End Set
        End Property

        Public Property End_date() As Date
            Get
                Return CDate(Me(Me.m_Pconnect_msg_autoTable.End_dateColumn))
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Pconnect_msg_autoTable.End_dateColumn) = value
            End Set
        End Property

        Public Property Mail_kbn() As Integer
            Get
                Return CInt(Me(Me.m_Pconnect_msg_autoTable.Mail_kbnColumn))
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Pconnect_msg_autoTable.Mail_kbnColumn) = value
            End Set
        End Property

        Public Property Patient_id() As Integer
            Get
                Return CInt(Me(Me.m_Pconnect_msg_autoTable.Patient_idColumn))
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Pconnect_msg_autoTable.Patient_idColumn) = value
            End Set
        End Property

        Public Property Reservation_id() As Integer
            Get
                Return CInt(Me(Me.m_Pconnect_msg_autoTable.Reservation_idColumn))
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Pconnect_msg_autoTable.Reservation_idColumn) = value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return CInt(Me(Me.m_Pconnect_msg_autoTable.Base_idColumn))
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Pconnect_msg_autoTable.Base_idColumn) = value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return CDate(Me(Me.m_Pconnect_msg_autoTable.Create_dateColumn))
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Pconnect_msg_autoTable.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CInt(Me(Me.m_Pconnect_msg_autoTable.Create_user_idColumn))
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Pconnect_msg_autoTable.Create_user_idColumn) = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CDate(Me(Me.m_Pconnect_msg_autoTable.Update_dateColumn))
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Pconnect_msg_autoTable.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CInt(Me(Me.m_Pconnect_msg_autoTable.Update_user_idColumn))
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Pconnect_msg_autoTable.Update_user_idColumn) = value
            End Set
        End Property

        Public Property Data_state() As Common.Enums.DataState
            Get
                Return CType(Me(Me.m_Pconnect_msg_autoTable.Data_stateColumn), Common.Enums.DataState)
            End Get
            Set(ByVal value As Common.Enums.DataState)
                Me(Me.m_Pconnect_msg_autoTable.Data_stateColumn) = value
            End Set
        End Property

        Public Function IsPconnect_msg_auto_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Pconnect_msg_autoTable.Pconnect_msg_auto_idColumn)
        End Function

        Public Function IsStart_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Pconnect_msg_autoTable.Start_dateColumn)
        End Function

        Public Function IsEnd_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Pconnect_msg_autoTable.End_dateColumn)
        End Function

        Public Function IsMail_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Pconnect_msg_autoTable.Mail_kbnColumn)
        End Function

        Public Function IsPatient_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Pconnect_msg_autoTable.Patient_idColumn)
        End Function

        Public Function IsReservation_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Pconnect_msg_autoTable.Reservation_idColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Pconnect_msg_autoTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Pconnect_msg_autoTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Pconnect_msg_autoTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Pconnect_msg_autoTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Pconnect_msg_autoTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Pconnect_msg_autoTable.Data_stateColumn)
        End Function

        Public Sub SetPconnect_msg_auto_idColumnNull()
            Me(Me.m_Pconnect_msg_autoTable.Pconnect_msg_auto_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetStart_dateColumnNull()
            Me(Me.m_Pconnect_msg_autoTable.Start_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetEnd_dateColumnNull()
            Me(Me.m_Pconnect_msg_autoTable.End_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMail_kbnColumnNull()
            Me(Me.m_Pconnect_msg_autoTable.Mail_kbnColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPatient_idColumnNull()
            Me(Me.m_Pconnect_msg_autoTable.Patient_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetReservation_idColumnNull()
            Me(Me.m_Pconnect_msg_autoTable.Reservation_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_Pconnect_msg_autoTable.Base_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Pconnect_msg_autoTable.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Pconnect_msg_autoTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Pconnect_msg_autoTable.Update_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Pconnect_msg_autoTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetData_stateColumnNull()
            Me(Me.m_Pconnect_msg_autoTable.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Represents strongly typed DataRow class.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Pconnect_msg_dispRow
        Inherits DataRow

        Private m_Pconnect_msg_dispTable As Pconnect_msg_dispTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.m_Pconnect_msg_dispTable = CType(Me.Table, Pconnect_msg_dispTable)
        End Sub

        Public Property Pconnect_msg_disp_id() As Integer
            Get
                Return CInt(Me(Me.m_Pconnect_msg_dispTable.Pconnect_msg_disp_idColumn))
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Pconnect_msg_dispTable.Pconnect_msg_disp_idColumn) = value
            End Set
        End Property

        Public Property Pconnect_msg_id() As Integer
            Get
                Return CInt(Me(Me.m_Pconnect_msg_dispTable.Pconnect_msg_idColumn))
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Pconnect_msg_dispTable.Pconnect_msg_idColumn) = value
            End Set
        End Property

        Public Property Patient_id() As Integer
            Get
                Return CInt(Me(Me.m_Pconnect_msg_dispTable.Patient_idColumn))
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Pconnect_msg_dispTable.Patient_idColumn) = value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return CInt(Me(Me.m_Pconnect_msg_dispTable.Base_idColumn))
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Pconnect_msg_dispTable.Base_idColumn) = value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return CDate(Me(Me.m_Pconnect_msg_dispTable.Create_dateColumn))
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Pconnect_msg_dispTable.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CInt(Me(Me.m_Pconnect_msg_dispTable.Create_user_idColumn))
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Pconnect_msg_dispTable.Create_user_idColumn) = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CDate(Me(Me.m_Pconnect_msg_dispTable.Update_dateColumn))
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Pconnect_msg_dispTable.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CInt(Me(Me.m_Pconnect_msg_dispTable.Update_user_idColumn))
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Pconnect_msg_dispTable.Update_user_idColumn) = value
            End Set
        End Property

        Public Property Data_state() As Common.Enums.DataState
            Get
                Return CType(Me(Me.m_Pconnect_msg_dispTable.Data_stateColumn), Common.Enums.DataState)
            End Get
            Set(ByVal value As Common.Enums.DataState)
                Me(Me.m_Pconnect_msg_dispTable.Data_stateColumn) = value
            End Set
        End Property

        Public Function IsPconnect_msg_disp_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Pconnect_msg_dispTable.Pconnect_msg_disp_idColumn)
        End Function

        Public Function IsPconnect_msg_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Pconnect_msg_dispTable.Pconnect_msg_idColumn)
        End Function

        Public Function IsPatient_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Pconnect_msg_dispTable.Patient_idColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Pconnect_msg_dispTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Pconnect_msg_dispTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Pconnect_msg_dispTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Pconnect_msg_dispTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Pconnect_msg_dispTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Pconnect_msg_dispTable.Data_stateColumn)
        End Function

        Public Sub SetPconnect_msg_disp_idColumnNull()
            Me(Me.m_Pconnect_msg_dispTable.Pconnect_msg_disp_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPconnect_msg_idColumnNull()
            Me(Me.m_Pconnect_msg_dispTable.Pconnect_msg_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPatient_idColumnNull()
            Me(Me.m_Pconnect_msg_dispTable.Patient_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_Pconnect_msg_dispTable.Base_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Pconnect_msg_dispTable.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Pconnect_msg_dispTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Pconnect_msg_dispTable.Update_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Pconnect_msg_dispTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetData_stateColumnNull()
            Me(Me.m_Pconnect_msg_dispTable.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Represents strongly typed DataRow class.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Pconnect_msgRow
        Inherits DataRow

        Private m_Pconnect_msgTable As Pconnect_msgTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.m_Pconnect_msgTable = CType(Me.Table, Pconnect_msgTable)
        End Sub

        Public Property Pconnect_msg_id() As Integer
            Get
                Return CInt(Me(Me.m_Pconnect_msgTable.Pconnect_msg_idColumn))
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Pconnect_msgTable.Pconnect_msg_idColumn) = value
            End Set
        End Property

        Public Property Start_date() As Date
            Get
                Return CDate(Me(Me.m_Pconnect_msgTable.Start_dateColumn))
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Pconnect_msgTable.Start_dateColumn) = value
            End Set
        End Property

        Public Property End_date() As Date
            Get
                Return CDate(Me(Me.m_Pconnect_msgTable.End_dateColumn))
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Pconnect_msgTable.End_dateColumn) = value
            End Set
        End Property

        Public Property Title() As String
            Get
                Return CStr(Me(Me.m_Pconnect_msgTable.TitleColumn))
            End Get
            Set(ByVal value As String)
                Me(Me.m_Pconnect_msgTable.TitleColumn) = value
            End Set
        End Property

        Public Property Title2() As String
            Get
                Return CStr(Me(Me.m_Pconnect_msgTable.Title2Column))
            End Get
            Set(ByVal value As String)
                Me(Me.m_Pconnect_msgTable.Title2Column) = value
            End Set
        End Property

        Public Property Title3() As String
            Get
                Return CStr(Me(Me.m_Pconnect_msgTable.Title3Column))
            End Get
            Set(ByVal value As String)
                Me(Me.m_Pconnect_msgTable.Title3Column) = value
            End Set
        End Property

        Public Property Message() As String
            Get
                Return CStr(Me(Me.m_Pconnect_msgTable.MessageColumn))
            End Get
            Set(ByVal value As String)
                Me(Me.m_Pconnect_msgTable.MessageColumn) = value
            End Set
        End Property

        Public Property Link_text() As String
            Get
                Return CStr(Me(Me.m_Pconnect_msgTable.Link_textColumn))
            End Get
            Set(ByVal value As String)
                Me(Me.m_Pconnect_msgTable.Link_textColumn) = value
            End Set
        End Property

        Public Property Link_address() As String
            Get
                Return CStr(Me(Me.m_Pconnect_msgTable.Link_addressColumn))
            End Get
            Set(ByVal value As String)
                Me(Me.m_Pconnect_msgTable.Link_addressColumn) = value
            End Set
        End Property

        Public Property Individual_flag() As Integer
            Get
                Return CInt(Me(Me.m_Pconnect_msgTable.Individual_flagColumn))
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Pconnect_msgTable.Individual_flagColumn) = value
            End Set
        End Property

        Public Property Disp_flag() As Integer
            Get
                Return CInt(Me(Me.m_Pconnect_msgTable.Disp_flagColumn))
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Pconnect_msgTable.Disp_flagColumn) = value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return CInt(Me(Me.m_Pconnect_msgTable.Base_idColumn))
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Pconnect_msgTable.Base_idColumn) = value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return CDate(Me(Me.m_Pconnect_msgTable.Create_dateColumn))
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Pconnect_msgTable.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CInt(Me(Me.m_Pconnect_msgTable.Create_user_idColumn))
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Pconnect_msgTable.Create_user_idColumn) = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CDate(Me(Me.m_Pconnect_msgTable.Update_dateColumn))
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Pconnect_msgTable.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CInt(Me(Me.m_Pconnect_msgTable.Update_user_idColumn))
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Pconnect_msgTable.Update_user_idColumn) = value
            End Set
        End Property

        Public Property Data_state() As Common.Enums.DataState
            Get
                Return CType(Me(Me.m_Pconnect_msgTable.Data_stateColumn), Common.Enums.DataState)
            End Get
            Set(ByVal value As Common.Enums.DataState)
                Me(Me.m_Pconnect_msgTable.Data_stateColumn) = value
            End Set
        End Property

        Public Function IsPconnect_msg_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Pconnect_msgTable.Pconnect_msg_idColumn)
        End Function

        Public Function IsStart_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Pconnect_msgTable.Start_dateColumn)
        End Function

        Public Function IsEnd_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Pconnect_msgTable.End_dateColumn)
        End Function

        Public Function IsTitleColumnNull() As Boolean
            Return Me.IsNull(Me.m_Pconnect_msgTable.TitleColumn)
        End Function

        Public Function IsTitle2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Pconnect_msgTable.Title2Column)
        End Function

        Public Function IsTitle3ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Pconnect_msgTable.Title3Column)
        End Function

        Public Function IsMessageColumnNull() As Boolean
            Return Me.IsNull(Me.m_Pconnect_msgTable.MessageColumn)
        End Function

        Public Function IsLink_textColumnNull() As Boolean
            Return Me.IsNull(Me.m_Pconnect_msgTable.Link_textColumn)
        End Function

        Public Function IsLink_addressColumnNull() As Boolean
            Return Me.IsNull(Me.m_Pconnect_msgTable.Link_addressColumn)
        End Function

        Public Function IsIndividual_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Pconnect_msgTable.Individual_flagColumn)
        End Function

        Public Function IsDisp_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Pconnect_msgTable.Disp_flagColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Pconnect_msgTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Pconnect_msgTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Pconnect_msgTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Pconnect_msgTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Pconnect_msgTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Pconnect_msgTable.Data_stateColumn)
        End Function

        Public Sub SetPconnect_msg_idColumnNull()
            Me(Me.m_Pconnect_msgTable.Pconnect_msg_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetStart_dateColumnNull()
            Me(Me.m_Pconnect_msgTable.Start_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetEnd_dateColumnNull()
            Me(Me.m_Pconnect_msgTable.End_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetTitleColumnNull()
            Me(Me.m_Pconnect_msgTable.TitleColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetTitle2ColumnNull()
            Me(Me.m_Pconnect_msgTable.Title2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetTitle3ColumnNull()
            Me(Me.m_Pconnect_msgTable.Title3Column) = System.Convert.DBNull
        End Sub

        Public Sub SetMessageColumnNull()
            Me(Me.m_Pconnect_msgTable.MessageColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetLink_textColumnNull()
            Me(Me.m_Pconnect_msgTable.Link_textColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetLink_addressColumnNull()
            Me(Me.m_Pconnect_msgTable.Link_addressColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetIndividual_flagColumnNull()
            Me(Me.m_Pconnect_msgTable.Individual_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetDisp_flagColumnNull()
            Me(Me.m_Pconnect_msgTable.Disp_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_Pconnect_msgTable.Base_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Pconnect_msgTable.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Pconnect_msgTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Pconnect_msgTable.Update_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Pconnect_msgTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetData_stateColumnNull()
            Me(Me.m_Pconnect_msgTable.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class
End Namespace
