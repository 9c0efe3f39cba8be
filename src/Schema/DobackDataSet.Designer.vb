Option Strict Off
Option Explicit On

Namespace Schema

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Public Class Online_reservation_mailRow
        Inherits Global.System.Data.DataRow
        
        Private tableOnline_reservation_mail As Online_reservation_mailTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableOnline_reservation_mail = CType(Me.Table,Online_reservation_mailTable)
        End Sub
        
        Public Property Online_reservation_mail_id() As Integer
            Get
                Return CType(Me(Me.tableOnline_reservation_mail.Online_reservation_mail_idColumn),Integer)
            End Get
            Set
                Me(Me.tableOnline_reservation_mail.Online_reservation_mail_idColumn) = value
            End Set
        End Property
        
        Public Property Reservation_subject() As String
            Get
                Return CType(Me(Me.tableOnline_reservation_mail.Reservation_subjectColumn),String)
            End Get
            Set
                Me(Me.tableOnline_reservation_mail.Reservation_subjectColumn) = value
            End Set
        End Property
        
        Public Property Reservation_header() As String
            Get
                Return CType(Me(Me.tableOnline_reservation_mail.Reservation_headerColumn),String)
            End Get
            Set
                Me(Me.tableOnline_reservation_mail.Reservation_headerColumn) = value
            End Set
        End Property
        
        Public Property Reservation_footer() As String
            Get
                Return CType(Me(Me.tableOnline_reservation_mail.Reservation_footerColumn),String)
            End Get
            Set
                Me(Me.tableOnline_reservation_mail.Reservation_footerColumn) = value
            End Set
        End Property
        
        Public Property Cancel_subject() As String
            Get
                Return CType(Me(Me.tableOnline_reservation_mail.Cancel_subjectColumn),String)
            End Get
            Set
                Me(Me.tableOnline_reservation_mail.Cancel_subjectColumn) = value
            End Set
        End Property
        
        Public Property Cancel_header() As String
            Get
                Return CType(Me(Me.tableOnline_reservation_mail.Cancel_headerColumn),String)
            End Get
            Set
                Me(Me.tableOnline_reservation_mail.Cancel_headerColumn) = value
            End Set
        End Property
        
        Public Property Cancel_footer() As String
            Get
                Return CType(Me(Me.tableOnline_reservation_mail.Cancel_footerColumn),String)
            End Get
            Set
                Me(Me.tableOnline_reservation_mail.Cancel_footerColumn) = value
            End Set
        End Property
        
        Public Property Announce_time1() As Integer
            Get
                Return CType(Me(Me.tableOnline_reservation_mail.Announce_time1Column),Integer)
            End Get
            Set
                Me(Me.tableOnline_reservation_mail.Announce_time1Column) = value
            End Set
        End Property
        
        Public Property Announce_time2() As Integer
            Get
                Return CType(Me(Me.tableOnline_reservation_mail.Announce_time2Column),Integer)
            End Get
            Set
                Me(Me.tableOnline_reservation_mail.Announce_time2Column) = value
            End Set
        End Property
        
        Public Property Announce_subject() As String
            Get
                Return CType(Me(Me.tableOnline_reservation_mail.Announce_subjectColumn),String)
            End Get
            Set
                Me(Me.tableOnline_reservation_mail.Announce_subjectColumn) = value
            End Set
        End Property
        
        Public Property Announce_header() As String
            Get
                Return CType(Me(Me.tableOnline_reservation_mail.Announce_headerColumn),String)
            End Get
            Set
                Me(Me.tableOnline_reservation_mail.Announce_headerColumn) = value
            End Set
        End Property
        
        Public Property Announce_footer() As String
            Get
                Return CType(Me(Me.tableOnline_reservation_mail.Announce_footerColumn),String)
            End Get
            Set
                Me(Me.tableOnline_reservation_mail.Announce_footerColumn) = value
            End Set
        End Property
        
        Public Property Mail_address() As String
            Get
                Return CType(Me(Me.tableOnline_reservation_mail.Mail_addressColumn),String)
            End Get
            Set
                Me(Me.tableOnline_reservation_mail.Mail_addressColumn) = value
            End Set
        End Property
        
        Public Property Mail_kbn() As Integer
            Get
                Return CType(Me(Me.tableOnline_reservation_mail.Mail_kbnColumn),Integer)
            End Get
            Set
                Me(Me.tableOnline_reservation_mail.Mail_kbnColumn) = value
            End Set
        End Property
        
        Public Property Date_kbn() As Integer
            Get
                Return CType(Me(Me.tableOnline_reservation_mail.Date_kbnColumn),Integer)
            End Get
            Set
                Me(Me.tableOnline_reservation_mail.Date_kbnColumn) = value
            End Set
        End Property
        
        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.tableOnline_reservation_mail.Base_idColumn),Integer)
            End Get
            Set
                Me(Me.tableOnline_reservation_mail.Base_idColumn) = value
            End Set
        End Property
        
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.tableOnline_reservation_mail.Create_dateColumn),Date)
            End Get
            Set
                Me(Me.tableOnline_reservation_mail.Create_dateColumn) = value
            End Set
        End Property
        
        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.tableOnline_reservation_mail.Create_user_idColumn),Integer)
            End Get
            Set
                Me(Me.tableOnline_reservation_mail.Create_user_idColumn) = value
            End Set
        End Property
        
        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.tableOnline_reservation_mail.Update_dateColumn),Date)
            End Get
            Set
                Me(Me.tableOnline_reservation_mail.Update_dateColumn) = value
            End Set
        End Property
        
        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.tableOnline_reservation_mail.Update_user_idColumn),Integer)
            End Get
            Set
                Me(Me.tableOnline_reservation_mail.Update_user_idColumn) = value
            End Set
        End Property
        
        Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
            Get
                Return CType(CType(Me(Me.tableOnline_reservation_mail.Data_stateColumn),Integer),Global.FENDAZA.Common.Enums.DataState)
            End Get
            Set
                Me(Me.tableOnline_reservation_mail.Data_stateColumn) = value
            End Set
        End Property
        
        Public Function IsOnline_reservation_mail_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableOnline_reservation_mail.Online_reservation_mail_idColumn)
        End Function
        
        Public Function IsReservation_subjectColumnNull() As Boolean
            Return Me.IsNull(Me.tableOnline_reservation_mail.Reservation_subjectColumn)
        End Function
        
        Public Function IsReservation_headerColumnNull() As Boolean
            Return Me.IsNull(Me.tableOnline_reservation_mail.Reservation_headerColumn)
        End Function
        
        Public Function IsReservation_footerColumnNull() As Boolean
            Return Me.IsNull(Me.tableOnline_reservation_mail.Reservation_footerColumn)
        End Function
        
        Public Function IsCancel_subjectColumnNull() As Boolean
            Return Me.IsNull(Me.tableOnline_reservation_mail.Cancel_subjectColumn)
        End Function
        
        Public Function IsCancel_headerColumnNull() As Boolean
            Return Me.IsNull(Me.tableOnline_reservation_mail.Cancel_headerColumn)
        End Function
        
        Public Function IsCancel_footerColumnNull() As Boolean
            Return Me.IsNull(Me.tableOnline_reservation_mail.Cancel_footerColumn)
        End Function
        
        Public Function IsAnnounce_time1ColumnNull() As Boolean
            Return Me.IsNull(Me.tableOnline_reservation_mail.Announce_time1Column)
        End Function
        
        Public Function IsAnnounce_time2ColumnNull() As Boolean
            Return Me.IsNull(Me.tableOnline_reservation_mail.Announce_time2Column)
        End Function
        
        Public Function IsAnnounce_subjectColumnNull() As Boolean
            Return Me.IsNull(Me.tableOnline_reservation_mail.Announce_subjectColumn)
        End Function
        
        Public Function IsAnnounce_headerColumnNull() As Boolean
            Return Me.IsNull(Me.tableOnline_reservation_mail.Announce_headerColumn)
        End Function
        
        Public Function IsAnnounce_footerColumnNull() As Boolean
            Return Me.IsNull(Me.tableOnline_reservation_mail.Announce_footerColumn)
        End Function
        
        Public Function IsMail_addressColumnNull() As Boolean
            Return Me.IsNull(Me.tableOnline_reservation_mail.Mail_addressColumn)
        End Function
        
        Public Function IsMail_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.tableOnline_reservation_mail.Mail_kbnColumn)
        End Function
        
        Public Function IsDate_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.tableOnline_reservation_mail.Date_kbnColumn)
        End Function
        
        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableOnline_reservation_mail.Base_idColumn)
        End Function
        
        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.tableOnline_reservation_mail.Create_dateColumn)
        End Function
        
        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableOnline_reservation_mail.Create_user_idColumn)
        End Function
        
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.tableOnline_reservation_mail.Update_dateColumn)
        End Function
        
        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableOnline_reservation_mail.Update_user_idColumn)
        End Function
        
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.tableOnline_reservation_mail.Data_stateColumn)
        End Function
        
        Public Sub SetOnline_reservation_mail_idColumnNull()
            Me(Me.tableOnline_reservation_mail.Online_reservation_mail_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetReservation_subjectColumnNull()
            Me(Me.tableOnline_reservation_mail.Reservation_subjectColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetReservation_headerColumnNull()
            Me(Me.tableOnline_reservation_mail.Reservation_headerColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetReservation_footerColumnNull()
            Me(Me.tableOnline_reservation_mail.Reservation_footerColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCancel_subjectColumnNull()
            Me(Me.tableOnline_reservation_mail.Cancel_subjectColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCancel_headerColumnNull()
            Me(Me.tableOnline_reservation_mail.Cancel_headerColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCancel_footerColumnNull()
            Me(Me.tableOnline_reservation_mail.Cancel_footerColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetAnnounce_time1ColumnNull()
            Me(Me.tableOnline_reservation_mail.Announce_time1Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetAnnounce_time2ColumnNull()
            Me(Me.tableOnline_reservation_mail.Announce_time2Column) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetAnnounce_subjectColumnNull()
            Me(Me.tableOnline_reservation_mail.Announce_subjectColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetAnnounce_headerColumnNull()
            Me(Me.tableOnline_reservation_mail.Announce_headerColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetAnnounce_footerColumnNull()
            Me(Me.tableOnline_reservation_mail.Announce_footerColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetMail_addressColumnNull()
            Me(Me.tableOnline_reservation_mail.Mail_addressColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetMail_kbnColumnNull()
            Me(Me.tableOnline_reservation_mail.Mail_kbnColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetDate_kbnColumnNull()
            Me(Me.tableOnline_reservation_mail.Date_kbnColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetBase_idColumnNull()
            Me(Me.tableOnline_reservation_mail.Base_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_dateColumnNull()
            Me(Me.tableOnline_reservation_mail.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_user_idColumnNull()
            Me(Me.tableOnline_reservation_mail.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_dateColumnNull()
            Me(Me.tableOnline_reservation_mail.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.tableOnline_reservation_mail.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetData_stateColumnNull()
            Me(Me.tableOnline_reservation_mail.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Public Class Own_expense_itemRow
        Inherits Global.System.Data.DataRow
        
        Private tableOwn_expense_item As Own_expense_itemTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableOwn_expense_item = CType(Me.Table,Own_expense_itemTable)
        End Sub
        
        Public Property Own_expense_item_id() As Integer
            Get
                Return CType(Me(Me.tableOwn_expense_item.Own_expense_item_idColumn),Integer)
            End Get
            Set
                Me(Me.tableOwn_expense_item.Own_expense_item_idColumn) = value
            End Set
        End Property
        
        Public Property Own_expense_item_name() As String
            Get
                Return CType(Me(Me.tableOwn_expense_item.Own_expense_item_nameColumn),String)
            End Get
            Set
                Me(Me.tableOwn_expense_item.Own_expense_item_nameColumn) = value
            End Set
        End Property
        
        Public Property Price() As Integer
            Get
                Return CType(Me(Me.tableOwn_expense_item.PriceColumn),Integer)
            End Get
            Set
                Me(Me.tableOwn_expense_item.PriceColumn) = value
            End Set
        End Property
        
        Public Property No_tax_flag() As Boolean
            Get
                Return CType(Me(Me.tableOwn_expense_item.No_tax_flagColumn),Boolean)
            End Get
            Set
                Me(Me.tableOwn_expense_item.No_tax_flagColumn) = value
            End Set
        End Property
        
        Public Property Seq() As Integer
            Get
                Return CType(Me(Me.tableOwn_expense_item.SeqColumn),Integer)
            End Get
            Set
                Me(Me.tableOwn_expense_item.SeqColumn) = value
            End Set
        End Property
        
        Public Property Expire_date() As Date
            Get
                Return CType(Me(Me.tableOwn_expense_item.Expire_dateColumn),Date)
            End Get
            Set
                Me(Me.tableOwn_expense_item.Expire_dateColumn) = value
            End Set
        End Property
        
        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.tableOwn_expense_item.Base_idColumn),Integer)
            End Get
            Set
                Me(Me.tableOwn_expense_item.Base_idColumn) = value
            End Set
        End Property
        
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.tableOwn_expense_item.Create_dateColumn),Date)
            End Get
            Set
                Me(Me.tableOwn_expense_item.Create_dateColumn) = value
            End Set
        End Property
        
        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.tableOwn_expense_item.Create_user_idColumn),Integer)
            End Get
            Set
                Me(Me.tableOwn_expense_item.Create_user_idColumn) = value
            End Set
        End Property
        
        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.tableOwn_expense_item.Update_dateColumn),Date)
            End Get
            Set
                Me(Me.tableOwn_expense_item.Update_dateColumn) = value
            End Set
        End Property
        
        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.tableOwn_expense_item.Update_user_idColumn),Integer)
            End Get
            Set
                Me(Me.tableOwn_expense_item.Update_user_idColumn) = value
            End Set
        End Property
        
        Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
            Get
                Return CType(CType(Me(Me.tableOwn_expense_item.Data_stateColumn),Integer),Global.FENDAZA.Common.Enums.DataState)
            End Get
            Set
                Me(Me.tableOwn_expense_item.Data_stateColumn) = value
            End Set
        End Property
        
        Public Function IsOwn_expense_item_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableOwn_expense_item.Own_expense_item_idColumn)
        End Function
        
        Public Function IsOwn_expense_item_nameColumnNull() As Boolean
            Return Me.IsNull(Me.tableOwn_expense_item.Own_expense_item_nameColumn)
        End Function
        
        Public Function IsPriceColumnNull() As Boolean
            Return Me.IsNull(Me.tableOwn_expense_item.PriceColumn)
        End Function
        
        Public Function IsNo_tax_flagColumnNull() As Boolean
            Return Me.IsNull(Me.tableOwn_expense_item.No_tax_flagColumn)
        End Function
        
        Public Function IsSeqColumnNull() As Boolean
            Return Me.IsNull(Me.tableOwn_expense_item.SeqColumn)
        End Function
        
        Public Function IsExpire_dateColumnNull() As Boolean
            Return Me.IsNull(Me.tableOwn_expense_item.Expire_dateColumn)
        End Function
        
        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableOwn_expense_item.Base_idColumn)
        End Function
        
        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.tableOwn_expense_item.Create_dateColumn)
        End Function
        
        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableOwn_expense_item.Create_user_idColumn)
        End Function
        
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.tableOwn_expense_item.Update_dateColumn)
        End Function
        
        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableOwn_expense_item.Update_user_idColumn)
        End Function
        
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.tableOwn_expense_item.Data_stateColumn)
        End Function
        
        Public Sub SetOwn_expense_item_idColumnNull()
            Me(Me.tableOwn_expense_item.Own_expense_item_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetOwn_expense_item_nameColumnNull()
            Me(Me.tableOwn_expense_item.Own_expense_item_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetPriceColumnNull()
            Me(Me.tableOwn_expense_item.PriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetNo_tax_flagColumnNull()
            Me(Me.tableOwn_expense_item.No_tax_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetSeqColumnNull()
            Me(Me.tableOwn_expense_item.SeqColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetExpire_dateColumnNull()
            Me(Me.tableOwn_expense_item.Expire_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetBase_idColumnNull()
            Me(Me.tableOwn_expense_item.Base_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_dateColumnNull()
            Me(Me.tableOwn_expense_item.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_user_idColumnNull()
            Me(Me.tableOwn_expense_item.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_dateColumnNull()
            Me(Me.tableOwn_expense_item.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.tableOwn_expense_item.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetData_stateColumnNull()
            Me(Me.tableOwn_expense_item.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Public Class Oxygen_priceRow
        Inherits Global.System.Data.DataRow
        
        Private tableOxygen_price As Oxygen_priceTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableOxygen_price = CType(Me.Table,Oxygen_priceTable)
        End Sub
        
        Public Property Oxygen_price_id() As Integer
            Get
                Return CType(Me(Me.tableOxygen_price.Oxygen_price_idColumn),Integer)
            End Get
            Set
                Me(Me.tableOxygen_price.Oxygen_price_idColumn) = value
            End Set
        End Property
        
        Public Property Equipment_code() As String
            Get
                Return CType(Me(Me.tableOxygen_price.Equipment_codeColumn),String)
            End Get
            Set
                Me(Me.tableOxygen_price.Equipment_codeColumn) = value
            End Set
        End Property
        
        Public Property Amount() As Decimal
            Get
                Return CType(Me(Me.tableOxygen_price.AmountColumn),Decimal)
            End Get
            Set
                Me(Me.tableOxygen_price.AmountColumn) = value
            End Set
        End Property
        
        Public Property Start_date() As Date
            Get
                Return CType(Me(Me.tableOxygen_price.Start_dateColumn),Date)
            End Get
            Set
                Me(Me.tableOxygen_price.Start_dateColumn) = value
            End Set
        End Property
        
        Public Property End_date() As Date
            Get
                Return CType(Me(Me.tableOxygen_price.End_dateColumn),Date)
            End Get
            Set
                Me(Me.tableOxygen_price.End_dateColumn) = value
            End Set
        End Property
        
        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.tableOxygen_price.Base_idColumn),Integer)
            End Get
            Set
                Me(Me.tableOxygen_price.Base_idColumn) = value
            End Set
        End Property
        
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.tableOxygen_price.Create_dateColumn),Date)
            End Get
            Set
                Me(Me.tableOxygen_price.Create_dateColumn) = value
            End Set
        End Property
        
        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.tableOxygen_price.Create_user_idColumn),Integer)
            End Get
            Set
                Me(Me.tableOxygen_price.Create_user_idColumn) = value
            End Set
        End Property
        
        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.tableOxygen_price.Update_dateColumn),Date)
            End Get
            Set
                Me(Me.tableOxygen_price.Update_dateColumn) = value
            End Set
        End Property
        
        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.tableOxygen_price.Update_user_idColumn),Integer)
            End Get
            Set
                Me(Me.tableOxygen_price.Update_user_idColumn) = value
            End Set
        End Property
        
        Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
            Get
                Return CType(CType(Me(Me.tableOxygen_price.Data_stateColumn),Integer),Global.FENDAZA.Common.Enums.DataState)
            End Get
            Set
                Me(Me.tableOxygen_price.Data_stateColumn) = value
            End Set
        End Property
        
        Public Function IsOxygen_price_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableOxygen_price.Oxygen_price_idColumn)
        End Function
        
        Public Function IsEquipment_codeColumnNull() As Boolean
            Return Me.IsNull(Me.tableOxygen_price.Equipment_codeColumn)
        End Function
        
        Public Function IsAmountColumnNull() As Boolean
            Return Me.IsNull(Me.tableOxygen_price.AmountColumn)
        End Function
        
        Public Function IsStart_dateColumnNull() As Boolean
            Return Me.IsNull(Me.tableOxygen_price.Start_dateColumn)
        End Function
        
        Public Function IsEnd_dateColumnNull() As Boolean
            Return Me.IsNull(Me.tableOxygen_price.End_dateColumn)
        End Function
        
        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableOxygen_price.Base_idColumn)
        End Function
        
        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.tableOxygen_price.Create_dateColumn)
        End Function
        
        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableOxygen_price.Create_user_idColumn)
        End Function
        
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.tableOxygen_price.Update_dateColumn)
        End Function
        
        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableOxygen_price.Update_user_idColumn)
        End Function
        
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.tableOxygen_price.Data_stateColumn)
        End Function
        
        Public Sub SetOxygen_price_idColumnNull()
            Me(Me.tableOxygen_price.Oxygen_price_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetEquipment_codeColumnNull()
            Me(Me.tableOxygen_price.Equipment_codeColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetAmountColumnNull()
            Me(Me.tableOxygen_price.AmountColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetStart_dateColumnNull()
            Me(Me.tableOxygen_price.Start_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetEnd_dateColumnNull()
            Me(Me.tableOxygen_price.End_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetBase_idColumnNull()
            Me(Me.tableOxygen_price.Base_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_dateColumnNull()
            Me(Me.tableOxygen_price.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_user_idColumnNull()
            Me(Me.tableOxygen_price.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_dateColumnNull()
            Me(Me.tableOxygen_price.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.tableOxygen_price.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetData_stateColumnNull()
            Me(Me.tableOxygen_price.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
End Namespace
