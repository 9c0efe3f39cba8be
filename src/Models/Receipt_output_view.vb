' Carries the values of one summary record identified by Division_receipt_sum_id: patient and
' insurer details, Rate, insurance combination and public-money ids, treating user, Total_score,
' Burden_amount, flags and examination month and date. Every property reads and writes only its
' private field, so no amount is computed here and no value is checked. PrimaryID returns
' Division_receipt_sum_id, while three properties carry the primary-key data-object attribute for
' designers. The serializable attribute makes these private fields the stored state.
Imports System
Namespace Models
	<System.Serializable()> _
	<System.ComponentModel.DataObjectAttribute()> _
	Public Class Receipt_output_view
		Inherits FENDAZA.Common.Model

#Region " Private member variables "


		''' <summary>
		''' Identity value returned by PrimaryID; 0 on a new instance.
		''' </summary>
		Private m_Division_receipt_sum_id As Integer
		Private m_Patient_id As Integer
		Private m_Medical_no As String
		Private m_Insurer_first_name As String
		Private m_Insurer_last_name As String
		Private m_Insurer_no As String
		''' <summary>
		''' Integer with no range check, so any value, including 0 or one above 100, is stored.
		''' </summary>
		Private m_Rate As Integer
		''' <summary>
		''' Key-flagged for designers through its property attribute, yet not part of PrimaryID.
		''' </summary>
		Private m_Insurance_combi_id As Integer
		Private m_Primary_patient_insurance_id As Integer
		''' <summary>
		''' Public-money slots 1 to 4 default to 0; an unused slot and an id of 0 look the same.
		''' </summary>
		Private m_Patient_public_money_id1 As Integer
		Private m_Patient_public_money_id2 As Integer
		Private m_Patient_public_money_id3 As Integer
		Private m_Patient_public_money_id4 As Integer
		Private m_Treatment_user_id As Integer
		Private m_Treatment_user_name As String
		Private m_Insurance_kind As Common.EnumsReceipt.InsuranceKind
		''' <summary>
		''' Total_score and Burden_amount are both Decimal and independent: changing one never
		''' updates the other.
		''' </summary>
		Private m_Total_score As Decimal
		Private m_Burden_amount As Decimal
		''' <summary>
		''' Integer, not Boolean, so values other than 0 and 1 are stored unchanged.
		''' </summary>
		Private m_Limit_amount_flg As Integer
		Private m_Fault_kbn As Common.EnumsReceipt.FaultKbn
		''' <summary>
		''' Enum-typed; a cast can store any underlying integer even if no member is named for it.
		''' </summary>
		Private m_Nissu_count_flg As Common.EnumsReceipt.NissuCountflg
		Private m_Fault_examination_month As String
		''' <summary>
		''' The key-flagged month string; no format is enforced, so "2024-1" and "202401" would be
		''' stored as different keys.
		''' </summary>
		Private m_Examination_month As String
		Private m_Examination_date As DateTime

#End Region

#Region " Constructors "

		''' <summary>
		''' Leaves all fields at type defaults, e.g. Examination_date at DateTime.MinValue.
		''' </summary>
		Public Sub New()
		End Sub
		Public Sub New(ByVal division_receipt_sum_id As Integer, ByVal patient_id As Integer, ByVal medical_no As String, ByVal insurer_first_name As String, ByVal insurer_last_name As String, ByVal insurer_no As String, ByVal rate As Integer, ByVal insurance_combi_id As Integer, ByVal primary_patient_insurance_id As Integer, ByVal patient_public_money_id1 As Integer, ByVal patient_public_money_id2 As Integer, ByVal patient_public_money_id3 As Integer, ByVal patient_public_money_id4 As Integer, ByVal treatment_user_id As Integer, ByVal treatment_user_name As String, ByVal insurance_kind As Common.EnumsReceipt.InsuranceKind, ByVal total_score As Decimal, ByVal burden_amount As Decimal, ByVal limit_amount_flg As Integer, ByVal fault_kbn As Common.EnumsReceipt.FaultKbn, ByVal nissu_count_flg As Common.EnumsReceipt.NissuCountflg, ByVal fault_examination_month As String, ByVal examination_month As String, ByVal examination_date As DateTime)

		End Sub

#End Region

#Region " Public Properties "
		''' <summary>
		''' (True, True, False): primary key, identity, not nullable, as seen by data-binding
		''' designers.
		''' </summary>
		<System.ComponentModel.DataObjectFieldAttribute(True, True, False)> _
		Public Overloads Property Division_receipt_sum_id() As Integer
			Get
				Return m_Division_receipt_sum_id
			End Get
			Set(ByVal Value As Integer)
				m_Division_receipt_sum_id = Value
			End Set
		End Property
		Public Property Patient_id() As Integer
			Get
				Return m_Patient_id
			End Get
			Set(ByVal Value As Integer)
				m_Patient_id = Value
			End Set
		End Property
		Public Property Medical_no() As String
			Get
				Return m_Medical_no
			End Get
			Set(ByVal Value As String)
				m_Medical_no = Value
			End Set
		End Property
		Public Property Insurer_first_name() As String
			Get
				Return m_Insurer_first_name
			End Get
			Set(ByVal Value As String)
				m_Insurer_first_name = Value
			End Set
		End Property
		Public Property Insurer_last_name() As String
			Get
				Return m_Insurer_last_name
			End Get
			Set(ByVal Value As String)
				m_Insurer_last_name = Value
			End Set
		End Property
		Public Property Insurer_no() As String
			Get
				Return m_Insurer_no
			End Get
			Set(ByVal Value As String)
				m_Insurer_no = Value
			End Set
		End Property
		Public Property Rate() As Integer
			Get
				Return m_Rate
			End Get
			Set(ByVal Value As Integer)
				m_Rate = Value
			End Set
		End Property
		''' <summary>
		''' Second of three key-flagged properties; designers treat Division_receipt_sum_id,
		''' Insurance_combi_id and Examination_month together as the key.
		''' </summary>
		<System.ComponentModel.DataObjectFieldAttribute(True, True, False)> _
		Public Property Insurance_combi_id() As Integer
			Get
				Return m_Insurance_combi_id
			End Get
			Set(ByVal Value As Integer)
				m_Insurance_combi_id = Value
			End Set
		End Property
		Public Property Primary_patient_insurance_id() As Integer
			Get
				Return m_Primary_patient_insurance_id
			End Get
			Set(ByVal Value As Integer)
				m_Primary_patient_insurance_id = Value
			End Set
		End Property
		Public Property Patient_public_money_id1() As Integer
			Get
				Return m_Patient_public_money_id1
			End Get
			Set(ByVal Value As Integer)
				m_Patient_public_money_id1 = Value
			End Set
		End Property
		Public Property Patient_public_money_id2() As Integer
			Get
				Return m_Patient_public_money_id2
			End Get
			Set(ByVal Value As Integer)
				m_Patient_public_money_id2 = Value
			End Set
		End Property
		Public Property Patient_public_money_id3() As Integer
			Get
				Return m_Patient_public_money_id3
			End Get
			Set(ByVal Value As Integer)
				m_Patient_public_money_id3 = Value
			End Set
		End Property
		Public Property Patient_public_money_id4() As Integer
			Get
				Return m_Patient_public_money_id4
			End Get
			Set(ByVal Value As Integer)
				m_Patient_public_money_id4 = Value
			End Set
		End Property
		Public Property Treatment_user_id() As Integer
			Get
				Return m_Treatment_user_id
			End Get
			Set(ByVal Value As Integer)
				m_Treatment_user_id = Value
			End Set
		End Property
		Public Property Treatment_user_name() As String
			Get
				Return m_Treatment_user_name
			End Get
			Set(ByVal Value As String)
				m_Treatment_user_name = Value
			End Set
		End Property
		Public Property Insurance_kind() As Common.EnumsReceipt.InsuranceKind
			Get
				Return m_Insurance_kind
			End Get
			Set(ByVal Value As Common.EnumsReceipt.InsuranceKind)
				m_Insurance_kind = Value
			End Set
		End Property
		Public Property Total_score() As Decimal
			Get
				Return m_Total_score
			End Get
			Set(ByVal Value As Decimal)
				m_Total_score = Value
			End Set
		End Property
		Public Property Burden_amount() As Decimal
			Get
				Return m_Burden_amount
			End Get
			Set(ByVal Value As Decimal)
				m_Burden_amount = Value
			End Set
		End Property
		Public Property Limit_amount_flg() As Integer
			Get
				Return m_Limit_amount_flg
			End Get
			Set(ByVal Value As Integer)
				m_Limit_amount_flg = Value
			End Set
		End Property
		Public Property Fault_kbn() As Common.EnumsReceipt.FaultKbn
			Get
				Return m_Fault_kbn
			End Get
			Set(ByVal Value As Common.EnumsReceipt.FaultKbn)
				m_Fault_kbn = Value
			End Set
		End Property
		Public Property Nissu_count_flg() As Common.EnumsReceipt.NissuCountflg
			Get
				Return m_Nissu_count_flg
			End Get
			Set(ByVal Value As Common.EnumsReceipt.NissuCountflg)
				m_Nissu_count_flg = Value
			End Set
		End Property
		Public Property Fault_examination_month() As String
			Get
				Return m_Fault_examination_month
			End Get
			Set(ByVal Value As String)
				m_Fault_examination_month = Value
			End Set
		End Property
		''' <summary>
		''' Third key-flagged property, a string, so two months differing only in formatting count
		''' as distinct keys.
		''' </summary>
		<System.ComponentModel.DataObjectFieldAttribute(True, True, False)> _
		Public Property Examination_month() As String
			Get
				Return m_Examination_month
			End Get
			Set(ByVal Value As String)
				m_Examination_month = Value
			End Set
		End Property
		Public Property Examination_date() As DateTime
			Get
				Return m_Examination_date
			End Get
			Set(ByVal Value As DateTime)
				m_Examination_date = Value
			End Set
		End Property
#End Region

#Region " Base methods implementation "

		''' <summary>
		''' Computed from Division_receipt_sum_id on each call, so it always matches that property.
		''' </summary>
		Public Overrides ReadOnly Property PrimaryID() As Integer
			Get
				Return m_Division_receipt_sum_id
			End Get
		End Property


#End Region

	End Class
End Namespace
