' Business-layer Course_state that adds only constructors to FENDAZA.Models.Course_state. The
' empty constructor runs InitializeClass, and the full constructor fills the course's ids,
' amounts, counts, dates, flags, discount values, Course_status and audit fields from its
' arguments. Nothing is validated or derived here, so Amount, Amount_before, Discount_rate and
' Discount_amount are kept exactly as the caller computed them.
Imports System

Imports FENDAZA.Common.Format
Imports FENDAZA.Common.Utility
Imports FENDAZA.Common.Enums
Imports FENDAZA.Schema

Namespace Business

    Public Class Course_state
        Inherits FENDAZA.Models.Course_state


#Region " constructor "

        ''' <summary>
        ''' Only this constructor runs InitializeClass; the full constructor below never calls it.
        ''' </summary>
        Public Sub New()
            InitializeClass()
        End Sub

        ''' <summary>
        ''' Copies each of the 25 arguments to the inherited property of the same name, in parameter
        ''' order and without checks. Remarks may therefore be Nothing, and Course_status is stored
        ''' as passed.
        ''' </summary>
        Public Sub New(ByVal course_id As Integer , ByVal patient_id As Integer , ByVal accounting_unit_id As Integer , ByVal treatment_id As Integer , ByVal amount As Decimal , ByVal contract_count As Decimal , ByVal all_count As Decimal , ByVal contract_date As DateTime , ByVal start_date As DateTime , ByVal expire_date As DateTime , ByVal tempreg_flag As Boolean , ByVal cancel_flag As Boolean , ByVal remarks As String , ByVal amount_before As Decimal , ByVal discount_rate As Decimal ,ByVal discount_amount As Decimal ,ByVal treatment_count As Decimal ,ByVal reservation_count As Decimal, ByVal course_status As FENDAZA.Common.Enums.CourseStatus, ByVal base_id As Integer , ByVal create_date As DateTime , ByVal create_user_id As Integer , ByVal update_date As DateTime , ByVal update_user_id As Integer , ByVal data_state As FENDAZA.Common.Enums.DataState )
            Me.Course_id = course_id
            Me.Patient_id = patient_id
            Me.Accounting_unit_id = accounting_unit_id
            Me.Treatment_id = treatment_id
            Me.Amount = amount
            Me.Contract_count = contract_count
            Me.All_count = all_count
            Me.Contract_date = contract_date
            Me.Start_date = start_date
            Me.Expire_date = expire_date
            Me.Tempreg_flag = tempreg_flag
            Me.Cancel_flag = cancel_flag
            Me.Remarks = remarks
            Me.Amount_before = amount_before
            Me.Discount_rate = discount_rate
            Me.Discount_amount = discount_amount
            Me.Treatment_count = treatment_count
            Me.Reservation_count = reservation_count
            Me.Course_status = course_status
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state
        End Sub

        ''' <summary>
        ''' Still empty, so default values come only from the base model until code is added here.
        ''' </summary>
        Private Sub InitializeClass()
            'デフォルト値の設定
        End Sub

#End Region

    End Class

End Namespace
