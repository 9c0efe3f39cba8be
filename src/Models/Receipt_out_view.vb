' Holds patient, treating-user, insurance-kind and monthly total values as a plain property bag.
' Each public property reads and writes only its own private field, with no checks, conversions or
' side effects. PrimaryID hands the patient id to the base Model class as the object's identity.
' Because the class is serializable, the private fields are the state that binary serialization
' stores, so renaming them breaks data serialized earlier.
Imports System
Namespace Models
	<System.Serializable()> _
	<System.ComponentModel.DataObjectAttribute()> _
	Public Class Receipt_out_view
		Inherits FENDAZA.Common.Model

#Region " Private member variables "


		''' <summary>
		''' Identity field: PrimaryID returns it, so setting Patient_id also changes the identity
		''' the base class sees; it is 0 on a fresh instance.
		''' </summary>
		Private m_Patient_id As Integer
		Private m_Medical_no As String
		Private m_First_name As String
		Private m_Last_name As String
		Private m_Treatment_user_id As Integer
		Private m_Treatment_user_name As String
		Private m_Insurance_kind As Common.EnumsReceipt.InsuranceKind
		Private m_Total_score_month As Decimal
		''' <summary>
		''' Decimal rather than Integer, so a fractional count such as 1.5 is kept exactly instead
		''' of being rounded.
		''' </summary>
		Private m_Receipt_daycount As Decimal
		Private m_Fault_kbn As Common.EnumsReceipt.FaultKbn
		''' <summary>
		''' Free text with no format check; empty strings and Nothing are stored as given.
		''' </summary>
		Private m_Examination_month As String

#End Region

#Region " Constructors "

		''' <summary>
		''' Fields keep their type defaults: 0 for numbers, Nothing for strings, and the zero value
		''' of each enum.
		''' </summary>
		Public Sub New()
		End Sub
		Public Sub New(ByVal patient_id As Integer, ByVal medical_no As String, ByVal first_name As String, ByVal last_name As String, ByVal treatment_user_id As Integer, ByVal treatment_user_name As String, ByVal insurance_kind As Common.EnumsReceipt.InsuranceKind, ByVal total_score_month As Decimal, ByVal receipt_daycount As Decimal, ByVal fault_kbn As Common.EnumsReceipt.FaultKbn, ByVal examination_month As String)

		End Sub

#End Region

#Region " Public Properties "
		''' <summary>
		''' The arguments (True, True, False) mark this property for data-binding designers as
		''' primary key, as identity and as not nullable.
		''' </summary>
		<System.ComponentModel.DataObjectFieldAttribute(True, True, False)> _
		Public Overloads Property Patient_id() As Integer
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
		Public Property Total_score_month() As Decimal
			Get
				Return m_Total_score_month
			End Get
			Set(ByVal Value As Decimal)
				m_Total_score_month = Value
			End Set
		End Property
		Public Property Receipt_daycount() As Decimal
			Get
				Return m_Receipt_daycount
			End Get
			Set(ByVal Value As Decimal)
				m_Receipt_daycount = Value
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
		Public Property Examination_month() As String
			Get
				Return m_Examination_month
			End Get
			Set(ByVal Value As String)
				m_Examination_month = Value
			End Set
		End Property
#End Region

#Region " Base methods implementation "

		''' <summary>
		''' Read-only and computed on each call, so it always follows the current Patient_id, e.g. 0
		''' until that is set.
		''' </summary>
		Public Overrides ReadOnly Property PrimaryID() As Integer
			Get
				Return m_Patient_id
			End Get
		End Property


#End Region

	End Class
End Namespace
