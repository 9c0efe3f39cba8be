' Business wrapper for a treatment record that carries pricing, course, reservation-mail and
' category values along with the shared audit fields. The value constructor copies 32 arguments.
' The row constructor copies 33 values from a Schema.TreatmentRow; the extra one is Level, which
' has no argument of its own. Both copy through the inherited setters in one fixed order with no
' checks, and only the empty constructor runs InitializeClass.
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Business
Public Class Treatment
    Inherits FENDAZA.Models.Treatment

#Region " コンストラクタ "

    Public Sub New()
        MyBase.New()
        Me.InitializeClass()
    End Sub
    ''' <summary>
    ''' Parent_treatment_id is a plain Integer, and nothing here checks that it refers to another
    ''' treatment or differs from treatment_id. Course_count is Decimal, so a value like 2.5 is kept
    ''' exactly, while Course_expire_months is Integer and holds whole numbers only.
    ''' </summary>
    Public Sub New(ByVal treatment_id As Integer, _
                 ByVal parent_treatment_id As Integer, _
                 ByVal treatment_name As [String], _
                 ByVal short_name As [String], _
                 ByVal insurance_flag As Boolean, _
                 ByVal document_id As Integer, _
                 ByVal price As Decimal, _
                 ByVal time As [String], _
                 ByVal course_flag As Boolean, _
                 ByVal course_count As Decimal, _
                 ByVal course_expire_kbn As Enums.CourseExpireKbn, _
                 ByVal course_expire_months As Integer, _
                 ByVal remarks As [String], _
                 ByVal remarks_text As [String], _
                 ByVal seq As Integer, _
                 ByVal expire_date As Date, _
                 ByVal treatment_category_id As Integer, _
                 ByVal online_reservation_flag As Boolean, _
                 ByVal online_reservation_name As [String], _
                 ByVal reservation_mail_text As [String], _
                 ByVal cancel_mail_text As [String], _
                 ByVal announce_mail_text As [String], _
                 ByVal reserve_remark As [String], _
                 ByVal ex_base_id As Integer, _
                 ByVal accounting_unit_id As Integer, _
                 ByVal treatment_type As TreatmentType, _
                 ByVal base_id As Integer, _
                 ByVal create_date As Date, _
                 ByVal create_user_id As Integer, _
                 ByVal update_date As Date, _
                 ByVal update_user_id As Integer, _
                 ByVal data_state As DataState)
        MyBase.New()

        Me.Level = Me.Level
        Me.Treatment_id = treatment_id
        Me.Parent_treatment_id = parent_treatment_id
        Me.Treatment_name = treatment_name
        Me.Short_name = short_name
        Me.Insurance_flag = insurance_flag
        Me.Document_id = document_id
        ' Price is Decimal and stored as passed, so 1234.50 keeps both decimal places. No rounding
        ' or sign check is applied.
        Me.Price = price
        ' Time is a String, not a Date or TimeSpan, so its format is whatever the caller supplies.
        Me.Time = time
        Me.Course_flag = course_flag
        Me.Course_count = course_count
        Me.Course_expire_kbn = course_expire_kbn
        Me.Course_expire_months = course_expire_months
        Me.Remarks = remarks
        Me.Remarks_text = remarks_text
        Me.Seq = seq
        Me.Expire_date = expire_date
        Me.Treatment_category_id = treatment_category_id
        Me.Online_reservation_flag = online_reservation_flag
        Me.Online_reservation_name = online_reservation_name
        ' The three mail texts and the reserve remark are copied verbatim. No template or
        ' placeholder processing happens in this class.
        Me.Reservation_mail_text = reservation_mail_text
        Me.Cancel_mail_text = cancel_mail_text
        Me.Announce_mail_text = announce_mail_text
        Me.Reserve_remark = reserve_remark
        Me.Ex_base_id = ex_base_id
        Me.Accounting_unit_id = accounting_unit_id
        ' treatment_type uses the unqualified TreatmentType, resolved through the imported
        ' namespaces, and is stored without a range check.
        Me.Treatment_type = treatment_type
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub
    Public Sub New(ByVal row As Schema.TreatmentRow)
        MyBase.New()

        ' Level is copied first. The value constructor has no Level argument, so a row is the only
        ' constructor input that sets it.
        Me.Level = row.Level
        Me.Treatment_id = row.Treatment_id
        Me.Parent_treatment_id = row.Parent_treatment_id
        Me.Treatment_name = row.Treatment_name
        Me.Short_name = row.Short_name
        Me.Insurance_flag = row.Insurance_flag
        Me.Document_id = row.Document_id
        Me.Price = row.Price
        Me.Time = row.Time
        Me.Course_flag = row.Course_flag
        Me.Course_count = row.Course_count
        Me.Course_expire_kbn = row.Course_expire_kbn
        Me.Course_expire_months = row.Course_expire_months
        Me.Remarks = row.Remarks
        Me.Remarks_text = row.Remarks_text
        Me.Seq = row.Seq
        Me.Expire_date = row.Expire_date
        Me.Treatment_category_id = row.Treatment_category_id
        Me.Online_reservation_flag = row.Online_reservation_flag
        Me.Online_reservation_name = row.Online_reservation_name
        Me.Reservation_mail_text = row.Reservation_mail_text
        Me.Cancel_mail_text = row.Cancel_mail_text
        Me.Announce_mail_text = row.Announce_mail_text
        Me.Reserve_remark = row.Reserve_remark
        Me.Ex_base_id = row.Ex_base_id
        Me.Accounting_unit_id = row.Accounting_unit_id
        Me.Treatment_type = row.Treatment_type
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state

    End Sub
#End Region


    Private Sub InitializeClass()

    End Sub

End Class
End Namespace
