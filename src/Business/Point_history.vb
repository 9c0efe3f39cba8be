' Stores one point history entry for a patient: the kind of entry, when it happened, the
' per-source point amounts and their total. It is built empty, from twenty-two positional values,
' or from a schema row. Amounts and total are copied as supplied; no constructor adds the parts
' into Point_all or checks them against it.
Imports FENDAZA.Models
Imports FENDAZA.Common

Namespace Business
    Public Class Point_history
        Inherits FENDAZA.Models.Point_history

        Public Sub New()
            MyBase.New()

            InitializeClass()
        End Sub

        ''' <summary>
        ''' Eight Decimal amounts sit back to back from point_cash to point_all, so a shifted
        ''' argument still compiles and books points under the wrong source.
        ''' </summary>
        Public Sub New(ByVal point_history_id As Integer, ByVal patient_id As Integer _
                        , ByVal point_kbn As Enums.PointKbn, ByVal introduce_id As Integer _
                        , ByVal point_date As Date _
                        , ByVal point_time As String _
                        , ByVal account_id As Integer, ByVal point_cash As Decimal _
                        , ByVal point_bank As Decimal, ByVal point_card As Decimal _
                        , ByVal point_introduce As Decimal, ByVal point_appropriation As Decimal _
                        , ByVal point_regulation As Decimal, ByVal point_birthmonth As Decimal _
                        , ByVal point_all As Decimal, ByVal remarks As String _
                        , ByVal base_id As Integer, ByVal create_date As Date _
                        , ByVal create_user_id As Integer, ByVal update_date As Date _
                        , ByVal update_user_id As Integer, ByVal data_state As Enums.DataState)

            MyBase.New()

            Me.Point_history_id = point_history_id
            Me.Patient_id = patient_id
            ' Point_kbn is an enum assigned without validation.
            Me.Point_kbn = point_kbn
            Me.Introduce_id = introduce_id
            Me.Point_date = point_date
            ' The time is a String kept beside the Date, so its format is whatever the caller
            ' supplied.
            Me.Point_time = point_time
            Me.Account_id = account_id
            Me.Point_cash = point_cash
            Me.Point_bank = point_bank
            Me.Point_card = point_card
            Me.Point_introduce = point_introduce
            Me.Point_appropriation = point_appropriation
            Me.Point_regulation = point_regulation
            Me.Point_birthmonth = point_birthmonth
            ' Point_all is taken as given. With point_cash 100, point_card 50 and every other
            ' amount 0, Point_all holds whatever the caller passed, and is 150 only if the caller
            ' summed it.
            Me.Point_all = point_all
            Me.Remarks = remarks
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state
        End Sub

        Public Sub New(ByVal row As FENDAZA.Schema.Point_historyRow)
            MyBase.New()

            ' Copies the same twenty-two properties from the row, again without recomputing
            ' Point_all.
            Me.Point_history_id = row.Point_history_id
            Me.Patient_id = row.Patient_id
            Me.Point_kbn = row.Point_kbn
            Me.Introduce_id = row.Introduce_id
            Me.Point_date = row.Point_date
            Me.Point_time = row.Point_time
            Me.Account_id = row.Account_id
            Me.Point_cash = row.Point_cash
            Me.Point_bank = row.Point_bank
            Me.Point_card = row.Point_card
            Me.Point_introduce = row.Point_introduce
            Me.Point_appropriation = row.Point_appropriation
            Me.Point_regulation = row.Point_regulation
            Me.Point_birthmonth = row.Point_birthmonth
            Me.Point_all = row.Point_all
            Me.Remarks = row.Remarks
            Me.Base_id = row.Base_id
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id
            Me.Data_state = row.Data_state
        End Sub

        ''' <summary>
        ''' Empty; only the parameterless constructor calls it.
        ''' </summary>
        Private Sub InitializeClass()

        End Sub
    End Class
End Namespace
