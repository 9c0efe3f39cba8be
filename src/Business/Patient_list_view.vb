' Represents one line of a patient list. It carries the medical and old medical numbers, names and
' kana, birth date and age, contact and address fields, first visit and reception dates, special
' ids, member and bpass ids, and data state. It has no audit columns and no Base_id. It is built
' empty, from 32 explicit values, or from a schema row, and both filling constructors assign the
' same properties in the same order.
Imports System

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Imports System.Data.Common
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

Namespace Business
	''' <summary>
    ''' B_patient_list_view のビジネスオブジェクト
    ''' </summary>
    ''' <remarks>
    ''' 参照のみ
    ''' </remarks>
	Public Class Patient_list_view
		Inherits FENDAZA.Models.Patient_list_view
		
		Public Sub New()
			Call MyBase.New()
			Call InitializeClass()
		End Sub
		
		''' <summary>
		''' sex_kbn, point_member_flag and data_state are plain Integers here. The search view
		''' constructor uses the Sex enum, a Boolean and the DataState enum for the same fields.
		''' Callers pass the numeric values, and no conversion happens in this class.
		''' </summary>
		Public Sub New( _
			ByVal patient_id As Integer, _
			ByVal medical_no As String, _
			ByVal first_name As String, _
			ByVal last_name As String, _
			ByVal first_name_kana As String, _
			ByVal last_name_kana As String, _
			ByVal birth_name As String, _
			ByVal sex_kbn As Integer, _
			ByVal birth_date As Date, _
			ByVal age As Integer, _
			ByVal home_phone As String, _
			ByVal mobile_phone As String, _
			ByVal mail_personal As String, _
			ByVal mail_mobile As String, _
			ByVal zip_code_home As String, _
			ByVal address_home1 As String, _
			ByVal address_home2 As String, _
			ByVal zip_code_other As String, _
			ByVal address_other1 As String, _
			ByVal address_other2 As String, _
			ByVal first_visit_date As Date, _
			ByVal point_member_flag As Integer, _
			ByVal special_id1 As Integer, _
			ByVal special_id2 As Integer, _
			ByVal special_id3 As Integer, _
			ByVal reception_date As Date, _
			ByVal precautions As String, _
			ByVal initial_base_id As Integer, _
			ByVal old_medical_no As String, _
			ByVal data_state As Integer, _
			ByVal member_id As Integer, _
			ByVal bpass_id As String _
		)
			Call MyBase.New()
			
			' Me. picks the property because VB ignores case: patient_id and Patient_id are one
			' identifier, and the bare form resolves to the parameter.
			Me.Patient_id = patient_id
			Me.Medical_no = medical_no
			Me.First_name = first_name
			Me.Last_name = last_name
			Me.First_name_kana = first_name_kana
			Me.Last_name_kana = last_name_kana
			Me.Birth_name = birth_name
			Me.Sex_kbn = sex_kbn
			Me.Birth_date = birth_date
			Me.Age = age
			Me.Home_phone = home_phone
			Me.Mobile_phone = mobile_phone
			Me.Mail_personal = mail_personal
			Me.Mail_mobile = mail_mobile
			Me.Zip_code_home = zip_code_home
			Me.Address_home1 = address_home1
			Me.Address_home2 = address_home2
			Me.Zip_code_other = zip_code_other
			Me.Address_other1 = address_other1
			Me.Address_other2 = address_other2
			Me.First_visit_date = first_visit_date
			' point_member_flag is stored as the Integer it arrives as, so 2 stays 2 rather than
			' becoming True.
			Me.Point_member_flag = point_member_flag
			' Special_id1 to Special_id3 are three adjacent Integers at arguments 23 to 25, so the
			' compiler cannot catch a wrong order at call sites.
			Me.Special_id1 = special_id1
			Me.Special_id2 = special_id2
			Me.Special_id3 = special_id3
			Me.Reception_date = reception_date
			Me.Precautions = precautions
			' Initial_base_id is the only base-related id this class sets.
			Me.Initial_base_id = initial_base_id
			Me.Old_medical_no = old_medical_no
			Me.Data_state = data_state
			Me.Member_id = member_id
			Me.Bpass_id = bpass_id
		End Sub

		Public Sub New(ByVal row As FENDAZA.Schema.Patient_list_viewRow)
			Call MyBase.New()
						
			' Reads the same 32 columns from the row in the same order. A Nothing row raises a
			' NullReferenceException here, after the base constructor has run.
			Me.Patient_id = row.Patient_id
			Me.Medical_no = row.Medical_no
			Me.First_name = row.First_name
			Me.Last_name = row.Last_name
			Me.First_name_kana = row.First_name_kana
			Me.Last_name_kana = row.Last_name_kana
			Me.Birth_name = row.Birth_name
			Me.Sex_kbn = row.Sex_kbn
			Me.Birth_date = row.Birth_date
			Me.Age = row.Age
			Me.Home_phone = row.Home_phone
			Me.Mobile_phone = row.Mobile_phone
			Me.Mail_personal = row.Mail_personal
			Me.Mail_mobile = row.Mail_mobile
			Me.Zip_code_home = row.Zip_code_home
			Me.Address_home1 = row.Address_home1
			Me.Address_home2 = row.Address_home2
			Me.Zip_code_other = row.Zip_code_other
			Me.Address_other1 = row.Address_other1
			Me.Address_other2 = row.Address_other2
			Me.First_visit_date = row.First_visit_date
			Me.Point_member_flag = row.Point_member_flag
			Me.Special_id1 = row.Special_id1
			Me.Special_id2 = row.Special_id2
			Me.Special_id3 = row.Special_id3
			Me.Reception_date = row.Reception_date
			Me.Precautions = row.Precautions
			Me.Initial_base_id = row.Initial_base_id
			Me.Old_medical_no = row.Old_medical_no
			Me.Data_state = row.Data_state
			Me.Member_id = row.Member_id
			Me.Bpass_id = row.Bpass_id
		End Sub

		Private Sub InitializeClass()
		End Sub
	End Class
End Namespace
