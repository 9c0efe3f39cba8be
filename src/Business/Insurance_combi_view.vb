' Builds business-layer instances of an insurance-combination record on top of
' FENDAZA.Models.Insurance_combi_view, holding a primary-insurance group and four numbered
' public-money slots but no patient profile details. It offers the same three construction routes
' as the search record: an empty constructor that runs InitializeClass, a positional constructor
' taking 48 values, and one that copies the same 48 properties from a
' FENDAZA.Schema.Insurance_combi_viewRow. Each filling constructor calls MyBase.New() and then
' assigns the properties in a fixed order without checks.
Namespace Business
	''' <summary>
	''' Unlike the search record, this class carries no BusinessObjectProperty attribute.
	''' </summary>
	Public Class Insurance_combi_view
		Inherits FENDAZA.Models.Insurance_combi_view

#Region "定数、変数"

#End Region

#Region "コンストラクタ"
		''' <summary>初期値生成用のコンストラクタ</summary>
		Public Sub New()
			' The implicit base constructor runs first. InitializeClass is empty, so the object
			' holds only the base defaults.
			Call InitializeClass()
		End Sub

		''' <summary>
		''' Each slot, suffixes 1 to 4, repeats seven values: id, public number, payment, burden
		''' number, recipient number, rate and upper amount. The primary-insurance values are
		''' prefixed Primary_. Neighbouring parameters often share a type, so a swapped pair
		''' compiles silently. Passing Nothing for an Integer or Date parameter stores 0 or
		''' 1/1/0001.
		''' </summary>
		Public Sub New(ByVal insurance_combi_id As Integer, ByVal patient_id As Integer, ByVal medical_no As String, _
					   ByVal insurance_combi_seq As Integer, ByVal primary_patient_insurance_id As Integer, ByVal primary_insurance_no As String, _
					   ByVal primary_insurer_no As String, ByVal primary_insurer_first_name As String, ByVal primary_insurer_last_name As String, _
					   ByVal primary_family As String, ByVal primary_rate As Integer, ByVal primary_insurance_code As String, _
					   ByVal primary_insurance_num As String, _
					   ByVal patient_public_money_id1 As Integer, ByVal public_no1 As String, ByVal payment1 As String, _
					   ByVal burden_no1 As String, ByVal recipient_no1 As String, _
					   ByVal rate1 As Integer, ByVal upper_amount1 As Integer, _
					   ByVal patient_public_money_id2 As Integer, ByVal public_no2 As String, ByVal payment2 As String, _
					   ByVal burden_no2 As String, ByVal recipient_no2 As String, _
					   ByVal rate2 As Integer, ByVal upper_amount2 As Integer, _
					   ByVal patient_public_money_id3 As Integer, ByVal public_no3 As String, ByVal payment3 As String, _
					   ByVal burden_no3 As String, ByVal recipient_no3 As String, _
					   ByVal rate3 As Integer, ByVal upper_amount3 As Integer, _
					   ByVal patient_public_money_id4 As Integer, ByVal public_no4 As String, ByVal payment4 As String, _
					   ByVal burden_no4 As String, ByVal recipient_no4 As String, _
					   ByVal rate4 As Integer, ByVal upper_amount4 As Integer, _
					   ByVal insurance_kind As FENDAZA.Common.EnumsReceipt.InsuranceKind, _
					   ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, _
					   ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
			MyBase.New()
			' As in the search record, the case-insensitive parameter name hides the property, so
			' the Me. prefix is needed. Without it, the line assigns the parameter to itself.
			Me.Insurance_combi_id = insurance_combi_id
			Me.Patient_id = patient_id
			Me.Medical_no = medical_no
			Me.Insurance_combi_seq = insurance_combi_seq
			Me.Primary_patient_insurance_id = primary_patient_insurance_id
			Me.Primary_insurance_no = primary_insurance_no
			Me.Primary_insurer_no = primary_insurer_no
			Me.Primary_insurer_first_name = primary_insurer_first_name
			Me.Primary_insurer_last_name = primary_insurer_last_name
			Me.Primary_family = primary_family
			Me.Primary_rate = primary_rate
			Me.Primary_insurance_code = primary_insurance_code
			Me.Primary_insurance_num = primary_insurance_num
			Me.Patient_public_money_id1 = patient_public_money_id1
			Me.Public_no1 = public_no1
			Me.Payment1 = payment1
			Me.Burden_no1 = burden_no1
			Me.Recipient_no1 = recipient_no1
			' Rate and upper amount are Integer and are stored unchecked, so negative values and 0
			' pass through unchanged. An amount passed as Nothing becomes 0 and cannot be told
			' apart from an explicit 0.
			Me.Rate1 = rate1
			Me.Upper_amount1 = upper_amount1
			Me.Patient_public_money_id2 = patient_public_money_id2
			Me.Public_no2 = public_no2
			Me.Payment2 = payment2
			Me.Burden_no2 = burden_no2
			Me.Recipient_no2 = recipient_no2
			Me.Rate2 = rate2
			Me.Upper_amount2 = upper_amount2
			Me.Patient_public_money_id3 = patient_public_money_id3
			Me.Public_no3 = public_no3
			Me.Payment3 = payment3
			Me.Burden_no3 = burden_no3
			Me.Recipient_no3 = recipient_no3
			Me.Rate3 = rate3
			Me.Upper_amount3 = upper_amount3
			Me.Patient_public_money_id4 = patient_public_money_id4
			Me.Public_no4 = public_no4
			Me.Payment4 = payment4
			Me.Burden_no4 = burden_no4
			Me.Recipient_no4 = recipient_no4
			Me.Rate4 = rate4
			Me.Upper_amount4 = upper_amount4
			Me.Insurance_kind = insurance_kind
			Me.Base_id = base_id
			Me.Create_date = create_date
			Me.Create_user_id = create_user_id
			Me.Update_date = update_date
			Me.Update_user_id = update_user_id
			Me.Data_state = data_state
		End Sub
		''' <summary>ソースとなるRowを指定するコンストラクタ</summary>
		Public Sub New(ByVal row As FENDAZA.Schema.Insurance_combi_viewRow)
			' The row's properties are read in the same order the parameter constructor assigns
			' them, and the row is not kept. A Nothing row raises NullReferenceException at the
			' first read, and InitializeClass is not called on this path.
			MyBase.New()
			Me.Insurance_combi_id = row.Insurance_combi_id
			Me.Patient_id = row.Patient_id
			Me.Medical_no = row.Medical_no
			Me.Insurance_combi_seq = row.Insurance_combi_seq
			Me.Primary_patient_insurance_id = row.Primary_patient_insurance_id
			Me.Primary_insurance_no = row.Primary_insurance_no
			Me.Primary_insurer_no = row.Primary_insurer_no
			Me.Primary_insurer_first_name = row.Primary_insurer_first_name
			Me.Primary_insurer_last_name = row.Primary_insurer_last_name
			Me.Primary_family = row.Primary_family
			Me.Primary_rate = row.Primary_rate
			Me.Primary_insurance_code = row.Primary_insurance_code
			Me.Primary_insurance_num = row.Primary_insurance_num
			Me.Patient_public_money_id1 = row.Patient_public_money_id1
			Me.Public_no1 = row.Public_no1
			Me.Payment1 = row.Payment1
			Me.Burden_no1 = row.Burden_no1
			Me.Recipient_no1 = row.Recipient_no1
			Me.Rate1 = row.Rate1
			Me.Upper_amount1 = row.Upper_amount1
			Me.Patient_public_money_id2 = row.Patient_public_money_id2
			Me.Public_no2 = row.Public_no2
			Me.Payment2 = row.Payment2
			Me.Burden_no2 = row.Burden_no2
			Me.Recipient_no2 = row.Recipient_no2
			Me.Rate2 = row.Rate2
			Me.Upper_amount2 = row.Upper_amount2
			Me.Patient_public_money_id3 = row.Patient_public_money_id3
			Me.Public_no3 = row.Public_no3
			Me.Payment3 = row.Payment3
			Me.Burden_no3 = row.Burden_no3
			Me.Recipient_no3 = row.Recipient_no3
			Me.Rate3 = row.Rate3
			Me.Upper_amount3 = row.Upper_amount3
			Me.Patient_public_money_id4 = row.Patient_public_money_id4
			Me.Public_no4 = row.Public_no4
			Me.Payment4 = row.Payment4
			Me.Burden_no4 = row.Burden_no4
			Me.Recipient_no4 = row.Recipient_no4
			Me.Rate4 = row.Rate4
			Me.Upper_amount4 = row.Upper_amount4
			Me.Insurance_kind = row.Insurance_kind
			Me.Base_id = row.Base_id
			Me.Create_date = row.Create_date
			Me.Create_user_id = row.Create_user_id
			Me.Update_date = row.Update_date
			Me.Update_user_id = row.Update_user_id
			Me.Data_state = row.Data_state
		End Sub

#End Region

#Region "継承メソッドのオーバーライド"
#End Region

#Region "独自関数"

#End Region

#Region "内部処理"
		''' <summary>
		''' This runs only from the parameterless constructor, so anything added here is skipped by
		''' the value and row constructors.
		''' </summary>
		Private Sub InitializeClass()
		End Sub
#End Region

	End Class
End Namespace
