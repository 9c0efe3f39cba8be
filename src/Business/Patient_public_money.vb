' Business object for one public money entry of a patient. It holds a sequence and several
' numbers, payment, application and check dates, a time limit, a display number and a rate. It
' also holds the upper amounts, a low-income value, a delete marker and the audit columns. It is
' built empty, from 23 explicit values, or from a schema row, and both filling constructors set
' the same properties in the same order.
Imports System

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Imports System.Data.Common
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

Namespace Business
	''' <summary>
    ''' B_Patient_public_moneyテーブルのビジネスオブジェクト
    ''' </summary>
	Public Class Patient_public_money
		Inherits FENDAZA.Models.Patient_public_money
		
		Public Sub New()
			Call MyBase.New()
			Call InitializeClass()
		End Sub
		
		''' <summary>
		''' public_disp_no, rate, upper_amount and low_income are four adjacent Integers at
		''' arguments 12 to 15, followed by the Decimal upper_burden_amount. Misordering the
		''' Integers compiles silently.
		''' </summary>
		Public Sub New( _
			ByVal patient_public_money_id As Integer, _
			ByVal patient_id As Integer, _
			ByVal public_seq As Integer, _
			ByVal public_no As String, _
			ByVal payment As String, _
			ByVal burden_no As String, _
			ByVal recipient_no As String, _
			ByVal application_start_date As Date, _
			ByVal application_end_date As Date, _
			ByVal check_date As Date, _
			ByVal time_limit As String, _
			ByVal public_disp_no As Integer, _
			ByVal rate As Integer, _
			ByVal upper_amount As Integer, _
			ByVal low_income As Integer, _
			ByVal upper_burden_amount As Decimal, _
			ByVal delete_kbn As String, _
			ByVal base_id As Integer, _
			ByVal create_date As Date, _
			ByVal create_user_id As Integer, _
			ByVal update_date As Date, _
			ByVal update_user_id As Integer, _
			ByVal data_state As FENDAZA.Common.Enums.DataState _
		)
			Call MyBase.New()
			
			Me.Patient_public_money_id = patient_public_money_id
			Me.Patient_id = patient_id
			Me.Public_seq = public_seq
			Me.Public_no = public_no
			Me.Payment = payment
			Me.Burden_no = burden_no
			Me.Recipient_no = recipient_no
			Me.Application_start_date = application_start_date
			Me.Application_end_date = application_end_date
			Me.Check_date = check_date
			Me.Time_limit = time_limit
			Me.Public_disp_no = public_disp_no
			Me.Rate = rate
			Me.Upper_amount = upper_amount
			Me.Low_income = low_income
			' Upper_burden_amount is Decimal while Upper_amount is Integer, so only the burden
			' amount keeps fractional digits, as in 1234.5.
			Me.Upper_burden_amount = upper_burden_amount
			' Delete_kbn is a String marker copied as given. Setting it does not change Data_state
			' or remove anything here.
			Me.Delete_kbn = delete_kbn
			Me.Base_id = base_id
			Me.Create_date = create_date
			Me.Create_user_id = create_user_id
			Me.Update_date = update_date
			Me.Update_user_id = update_user_id
			Me.Data_state = data_state
		End Sub

		Public Sub New(ByVal row As FENDAZA.Schema.Patient_public_moneyRow)
			Call MyBase.New()
						
			' Reads the same 23 row values in the same order. A Nothing row fails here with a
			' NullReferenceException.
			Me.Patient_public_money_id = row.Patient_public_money_id
			Me.Patient_id = row.Patient_id
			Me.Public_seq = row.Public_seq
			Me.Public_no = row.Public_no
			Me.Payment = row.Payment
			Me.Burden_no = row.Burden_no
			Me.Recipient_no = row.Recipient_no
			Me.Application_start_date = row.Application_start_date
			Me.Application_end_date = row.Application_end_date
			Me.Check_date = row.Check_date
			Me.Time_limit = row.Time_limit
			Me.Public_disp_no = row.Public_disp_no
			Me.Rate = row.Rate
			Me.Upper_amount = row.Upper_amount
			Me.Low_income = row.Low_income
			Me.Upper_burden_amount = row.Upper_burden_amount
			Me.Delete_kbn = row.Delete_kbn
			Me.Base_id = row.Base_id
			Me.Create_date = row.Create_date
			Me.Create_user_id = row.Create_user_id
			Me.Update_date = row.Update_date
			Me.Update_user_id = row.Update_user_id
			Me.Data_state = row.Data_state
		End Sub

		Private Sub InitializeClass()
		End Sub
	End Class
End Namespace
