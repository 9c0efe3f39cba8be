' Carries one record identified by Division_receipt_sum_id: patient and examination data, fifteen
' per-category Integer scores, a Decimal Total_score, Burden_amount, insurance and fault data, two
' division flags, a DataState, and patient and user names. Each property only reads or writes its
' private field; no total is summed and no value checked. PrimaryID gives the sum id to the base
' Model class. Several fields share names with Receipt_output_view and Receipt_out_view but use
' other types, so copying between them needs explicit conversions.
Imports System
Namespace Models
	<System.Serializable()> _
	<System.ComponentModel.DataObjectAttribute()> _
	Public Class Receipt_re_output
		Inherits FENDAZA.Common.Model

#Region " Private member variables "


		''' <summary>
		''' Identity value returned by PrimaryID; 0 until set.
		''' </summary>
		Private m_Division_receipt_sum_id As Integer
		Private m_Patient_id As Integer
		Private m_Examination_date As DateTime
		''' <summary>
		''' Integer sequence value with no uniqueness or range check here.
		''' </summary>
		Private m_Medical_seq As Integer
		Private m_Treatment_user_id As Integer
		''' <summary>
		''' The fifteen category scores are separate Integers; none is derived from another or from
		''' Total_score.
		''' </summary>
		Private m_Medical_examination_score As Integer
		Private m_Medical_management_score As Integer
		Private m_Home_medical_score As Integer
		Private m_Medicine_score As Integer
		Private m_Injection_score As Integer
		Private m_Treatment_score As Integer
		Private m_Operation_score As Integer
		Private m_Esthesia_score As Integer
		Private m_Inspection_score As Integer
		Private m_Image_examination_score As Integer
		Private m_Rehabilitation_score As Integer
		Private m_Mental_score As Integer
		Private m_Radiation_score As Integer
		Private m_Pathology_examination_score As Integer
		''' <summary>
		''' Stored independently of the category scores: setting Injection_score to 50 leaves
		''' Total_score unchanged, so a caller that wants them to agree must set both.
		''' </summary>
		Private m_Total_score As Decimal
		''' <summary>
		''' Integer here but Decimal in Receipt_output_view; assigning that Decimal here with CInt
		''' rounds half to even, so 2.5 becomes 2 and 3.5 becomes 4.
		''' </summary>
		Private m_Burden_amount As Integer
		''' <summary>
		''' String here, while other receipt views hold Insurance_combi_id as an Integer; no numeric
		''' check is done.
		''' </summary>
		Private m_Insurance_combi As String
		''' <summary>
		''' Integer with no range check.
		''' </summary>
		Private m_Burden_rate As Integer
		''' <summary>
		''' Plain Integer, while other receipt views type Fault_kbn as an enum; enum to Integer
		''' converts implicitly, but the reverse needs CType when Option Strict is on.
		''' </summary>
		Private m_Fault_kbn As Integer
		Private m_Fault_examination_month As String
		Private m_Remarks As String
		''' <summary>
		''' Integer flags: any value is stored, not only 0 and 1.
		''' </summary>
		Private m_Division_work_flag As Integer
		Private m_Division_receipt_flag As Integer
		''' <summary>
		''' Enum-typed state held per instance; nothing in this class changes it on its own.
		''' </summary>
		Private m_Data_state As Common.Enums.DataState
		''' <summary>
		''' Name and number fields are stored only; they play no part in PrimaryID.
		''' </summary>
		Private m_First_name As String
		Private m_Last_name As String
		Private m_Medical_no As String
		Private m_Treatment_user_name As String

#End Region

#Region " Constructors "

		''' <summary>
		''' Fields start at type defaults, e.g. every score at 0 and Examination_date at
		''' DateTime.MinValue.
		''' </summary>
		Public Sub New()
		End Sub
		Public Sub New(ByVal division_receipt_sum_id As Integer, ByVal patient_id As Integer, ByVal examination_date As DateTime, ByVal medical_seq As Integer, ByVal treatment_user_id As Integer, ByVal medical_examination_score As Integer, ByVal medical_management_score As Integer, ByVal home_medical_score As Integer, ByVal medicine_score As Integer, ByVal injection_score As Integer, ByVal treatment_score As Integer, ByVal operation_score As Integer, ByVal esthesia_score As Integer, ByVal inspection_score As Integer, ByVal image_examination_score As Integer, ByVal rehabilitation_score As Integer, ByVal mental_score As Integer, ByVal radiation_score As Integer, ByVal pathology_examination_score As Integer, ByVal total_score As Decimal, ByVal burden_amount As Integer, ByVal insurance_combi As String, ByVal burden_rate As Integer, ByVal fault_kbn As Integer, ByVal fault_examination_month As String, ByVal remarks As String, ByVal division_work_flag As Integer, ByVal division_receipt_flag As Integer, ByVal base_id As Integer, ByVal create_date As DateTime, ByVal create_user_id As Integer, ByVal update_date As DateTime, ByVal update_user_id As Integer, ByVal data_state As Common.Enums.DataState)

		End Sub

#End Region

#Region " Public Properties "
		''' <summary>
		''' (True, True, False) flags this as primary key, identity and not nullable for designers.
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
		Public Property Examination_date() As DateTime
			Get
				Return m_Examination_date
			End Get
			Set(ByVal Value As DateTime)
				m_Examination_date = Value
			End Set
		End Property
		Public Property Medical_seq() As Integer
			Get
				Return m_Medical_seq
			End Get
			Set(ByVal Value As Integer)
				m_Medical_seq = Value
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
		Public Property Medical_examination_score() As Integer
			Get
				Return m_Medical_examination_score
			End Get
			Set(ByVal Value As Integer)
				m_Medical_examination_score = Value
			End Set
		End Property
		Public Property Medical_management_score() As Integer
			Get
				Return m_Medical_management_score
			End Get
			Set(ByVal Value As Integer)
				m_Medical_management_score = Value
			End Set
		End Property
		Public Property Home_medical_score() As Integer
			Get
				Return m_Home_medical_score
			End Get
			Set(ByVal Value As Integer)
				m_Home_medical_score = Value
			End Set
		End Property
		Public Property Medicine_score() As Integer
			Get
				Return m_Medicine_score
			End Get
			Set(ByVal Value As Integer)
				m_Medicine_score = Value
			End Set
		End Property
		Public Property Injection_score() As Integer
			Get
				Return m_Injection_score
			End Get
			Set(ByVal Value As Integer)
				m_Injection_score = Value
			End Set
		End Property
		Public Property Treatment_score() As Integer
			Get
				Return m_Treatment_score
			End Get
			Set(ByVal Value As Integer)
				m_Treatment_score = Value
			End Set
		End Property
		Public Property Operation_score() As Integer
			Get
				Return m_Operation_score
			End Get
			Set(ByVal Value As Integer)
				m_Operation_score = Value
			End Set
		End Property
		Public Property Esthesia_score() As Integer
			Get
				Return m_Esthesia_score
			End Get
			Set(ByVal Value As Integer)
				m_Esthesia_score = Value
			End Set
		End Property
		Public Property Inspection_score() As Integer
			Get
				Return m_Inspection_score
			End Get
			Set(ByVal Value As Integer)
				m_Inspection_score = Value
			End Set
		End Property
		Public Property Image_examination_score() As Integer
			Get
				Return m_Image_examination_score
			End Get
			Set(ByVal Value As Integer)
				m_Image_examination_score = Value
			End Set
		End Property
		Public Property Rehabilitation_score() As Integer
			Get
				Return m_Rehabilitation_score
			End Get
			Set(ByVal Value As Integer)
				m_Rehabilitation_score = Value
			End Set
		End Property
		Public Property Mental_score() As Integer
			Get
				Return m_Mental_score
			End Get
			Set(ByVal Value As Integer)
				m_Mental_score = Value
			End Set
		End Property
		Public Property Radiation_score() As Integer
			Get
				Return m_Radiation_score
			End Get
			Set(ByVal Value As Integer)
				m_Radiation_score = Value
			End Set
		End Property
		Public Property Pathology_examination_score() As Integer
			Get
				Return m_Pathology_examination_score
			End Get
			Set(ByVal Value As Integer)
				m_Pathology_examination_score = Value
			End Set
		End Property
		''' <summary>
		''' Plain stored value; reading it does not add up the category score properties.
		''' </summary>
		Public Property Total_score() As Decimal
			Get
				Return m_Total_score
			End Get
			Set(ByVal Value As Decimal)
				m_Total_score = Value
			End Set
		End Property
		Public Property Burden_amount() As Integer
			Get
				Return m_Burden_amount
			End Get
			Set(ByVal Value As Integer)
				m_Burden_amount = Value
			End Set
		End Property
		Public Property Insurance_combi() As String
			Get
				Return m_Insurance_combi
			End Get
			Set(ByVal Value As String)
				m_Insurance_combi = Value
			End Set
		End Property
		Public Property Burden_rate() As Integer
			Get
				Return m_Burden_rate
			End Get
			Set(ByVal Value As Integer)
				m_Burden_rate = Value
			End Set
		End Property
		Public Property Fault_kbn() As Integer
			Get
				Return m_Fault_kbn
			End Get
			Set(ByVal Value As Integer)
				m_Fault_kbn = Value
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
		Public Property Remarks() As String
			Get
				Return m_Remarks
			End Get
			Set(ByVal Value As String)
				m_Remarks = Value
			End Set
		End Property
		Public Property Division_work_flag() As Integer
			Get
				Return m_Division_work_flag
			End Get
			Set(ByVal Value As Integer)
				m_Division_work_flag = Value
			End Set
		End Property
		Public Property Division_receipt_flag() As Integer
			Get
				Return m_Division_receipt_flag
			End Get
			Set(ByVal Value As Integer)
				m_Division_receipt_flag = Value
			End Set
		End Property
#End Region

#Region " Base methods implementation "

		''' <summary>
		''' Computed from Division_receipt_sum_id each time, so it follows that property.
		''' </summary>
		Public Overrides ReadOnly Property PrimaryID() As Integer
			Get
				Return m_Division_receipt_sum_id
			End Get
		End Property


#End Region
		''' <summary>
		''' Declared after the base-methods region but works like every other pass-through property.
		''' </summary>
		Public Property Data_state() As Common.Enums.DataState
			Get
				Return m_Data_state
			End Get
			Set(ByVal Value As Common.Enums.DataState)
				m_Data_state = Value
			End Set
		End Property
		Public Property First_name() As String
			Get
				Return m_First_name
			End Get
			Set(ByVal Value As String)
				m_First_name = Value
			End Set
		End Property
		Public Property Last_name() As String
			Get
				Return m_Last_name
			End Get
			Set(ByVal Value As String)
				m_Last_name = Value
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
		Public Property Treatment_user_name() As String
			Get
				Return m_Treatment_user_name
			End Get
			Set(ByVal Value As String)
				m_Treatment_user_name = Value
			End Set
		End Property

	End Class
End Namespace
