' Business object for one health insurance entry of a patient. It holds insurance, insurer and
' delivering numbers, rate, validity and check dates, and names with their kana. It also holds
' addresses, phones and titles under the Ins and Office prefixes, plus the audit columns. It is
' created empty, from 40 explicit values, or from a schema row. Unlike the other classes here,
' base_id, the audit columns and data_state sit in the middle of the list, followed by twelve
' name, contact and kana fields, and both filling constructors keep that same order.
Imports System

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Imports System.Data.Common
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

Namespace Business
	''' <summary>
    ''' B_Patient_insuranceテーブルのビジネスオブジェクト
    ''' </summary>
	Public Class Patient_insurance
		Inherits FENDAZA.Models.Patient_insurance
		
		Public Sub New()
			Call MyBase.New()
			Call InitializeClass()
		End Sub
		
		''' <summary>
		''' patient_insurance_id is argument 1, data_state is argument 28 and insurer_last_name_kana
		''' is argument 40. Arguments 29 to 40 are all Strings, so misordering any two of them
		''' compiles silently.
		''' </summary>
		Public Sub New( _
			ByVal patient_insurance_id As Integer, _
			ByVal patient_id As Integer, _
			ByVal insurance_seq As Integer, _
			ByVal insurance_no As String, _
			ByVal insurer_no As String, _
			ByVal insurer_first_name As String, _
			ByVal insurer_last_name As String, _
			ByVal family As String, _
			ByVal rate As Integer, _
			ByVal renewal As String, _
			ByVal reason As String, _
			ByVal delivering_no As String, _
			ByVal insurance_code As String, _
			ByVal insurance_num As String, _
			ByVal special_item As String, _
			ByVal qualification_date As Date, _
			ByVal application_start_date As Date, _
			ByVal application_end_date As Date, _
			ByVal check_date As Date, _
			ByVal age_kbn As String, _
			ByVal largemedical_id As Integer, _
			ByVal insurance_change_flg As Boolean, _
			ByVal base_id As Integer, _
			ByVal create_date As Date, _
			ByVal create_user_id As Integer, _
			ByVal update_date As Date, _
			ByVal update_user_id As Integer, _
			ByVal data_state As FENDAZA.Common.Enums.DataState, _
			ByVal main_first_name As String, _
			ByVal main_last_name As String, _
			ByVal ins_address1 As String, _
			ByVal ins_address2 As String, _
			ByVal ins_phone As String, _
			ByVal ins_title As String, _
			ByVal office_address1 As String, _
			ByVal office_address2 As String, _
			ByVal office_phone As String, _
			ByVal office_title As String, _
			ByVal insurer_first_name_kana As String, _
			ByVal insurer_last_name_kana As String _
		)
			Call MyBase.New()
			
			' Me. is needed because VB treats patient_insurance_id and Patient_insurance_id as the
			' same name, and the bare form resolves to the parameter.
			Me.Patient_insurance_id = patient_insurance_id
			Me.Patient_id = patient_id
			Me.Insurance_seq = insurance_seq
			Me.Insurance_no = insurance_no
			Me.Insurer_no = insurer_no
			Me.Insurer_first_name = insurer_first_name
			Me.Insurer_last_name = insurer_last_name
			Me.Family = family
			' Rate is copied as an Integer with no range check, so 30 is stored as 30 and no
			' conversion to a fraction happens here.
			Me.Rate = rate
			Me.Renewal = renewal
			Me.Reason = reason
			Me.Delivering_no = delivering_no
			Me.Insurance_code = insurance_code
			Me.Insurance_num = insurance_num
			Me.Special_item = special_item
			' The qualification, application start, application end and check dates are
			' independent Date values. Nothing here ensures that Application_start_date precedes
			' Application_end_date.
			Me.Qualification_date = qualification_date
			Me.Application_start_date = application_start_date
			Me.Application_end_date = application_end_date
			Me.Check_date = check_date
			Me.Age_kbn = age_kbn
			Me.Largemedical_id = largemedical_id
			Me.Insurance_change_flg = insurance_change_flg
			Me.Base_id = base_id
			Me.Create_date = create_date
			Me.Create_user_id = create_user_id
			Me.Update_date = update_date
			Me.Update_user_id = update_user_id
			' data_state is set mid-list, before the name, contact and kana fields, which matches
			' the parameter order.
			Me.Data_state = data_state
			Me.Main_first_name = main_first_name
			Me.Main_last_name = main_last_name
			Me.Ins_address1 = ins_address1
			Me.Ins_address2 = ins_address2
			Me.Ins_phone = ins_phone
			Me.Ins_title = ins_title
			Me.Office_address1 = office_address1
			Me.Office_address2 = office_address2
			Me.Office_phone = office_phone
			Me.Office_title = office_title
			Me.Insurer_first_name_kana = insurer_first_name_kana
			Me.Insurer_last_name_kana = insurer_last_name_kana
		End Sub

		Public Sub New(ByVal row As FENDAZA.Schema.Patient_insuranceRow)
			Call MyBase.New()
						
			' Copies the same 40 properties from the row in the same order as the value
			' constructor. A Nothing row fails on this first read with a NullReferenceException.
			Me.Patient_insurance_id = row.Patient_insurance_id
			Me.Patient_id = row.Patient_id
			Me.Insurance_seq = row.Insurance_seq
			Me.Insurance_no = row.Insurance_no
			Me.Insurer_no = row.Insurer_no
			Me.Insurer_first_name = row.Insurer_first_name
			Me.Insurer_last_name = row.Insurer_last_name
			Me.Family = row.Family
			Me.Rate = row.Rate
			Me.Renewal = row.Renewal
			Me.Reason = row.Reason
			Me.Delivering_no = row.Delivering_no
			Me.Insurance_code = row.Insurance_code
			Me.Insurance_num = row.Insurance_num
			Me.Special_item = row.Special_item
			Me.Qualification_date = row.Qualification_date
			Me.Application_start_date = row.Application_start_date
			Me.Application_end_date = row.Application_end_date
			Me.Check_date = row.Check_date
			Me.Age_kbn = row.Age_kbn
			Me.Largemedical_id = row.Largemedical_id
			Me.Insurance_change_flg = row.Insurance_change_flg
			Me.Base_id = row.Base_id
			Me.Create_date = row.Create_date
			Me.Create_user_id = row.Create_user_id
			Me.Update_date = row.Update_date
			Me.Update_user_id = row.Update_user_id
			' As in the value constructor, Data_state is copied before the twelve name, contact
			' and kana fields.
			Me.Data_state = row.Data_state
			Me.Main_first_name = row.Main_first_name
			Me.Main_last_name = row.Main_last_name
			Me.Ins_address1 = row.Ins_address1
			Me.Ins_address2 = row.Ins_address2
			Me.Ins_phone = row.Ins_phone
			Me.Ins_title = row.Ins_title
			Me.Office_address1 = row.Office_address1
			Me.Office_address2 = row.Office_address2
			Me.Office_phone = row.Office_phone
			Me.Office_title = row.Office_title
			Me.Insurer_first_name_kana = row.Insurer_first_name_kana
			Me.Insurer_last_name_kana = row.Insurer_last_name_kana
		End Sub

		Private Sub InitializeClass()
		End Sub
	End Class
End Namespace
