' Carries the values of one receipt record keyed by Division_receipt_id: its parent sum id, Zainum
' and Rennum, category and code fields, Suryo and Tensu, four free input strings, insurance and
' public-money ids, and Fault_kbn and examination data. Every property is a direct pass-through to
' its private field, so no value is validated, trimmed or derived. PrimaryID reports
' Division_receipt_id to the base Model class, while two properties carry the primary-key
' data-object attribute for designers. Serialization stores the private fields, so their names and
' types are part of any persisted form.
Imports System
Namespace Models
	<System.Serializable()> _
	<System.ComponentModel.DataObjectAttribute()> _
	Public Class Receipt_output_dtl_view
		Inherits FENDAZA.Common.Model

#Region " Private member variables "


		''' <summary>
		''' Identity value returned by PrimaryID; defaults to 0, so new, unsaved instances all
		''' report the same identity.
		''' </summary>
		Private m_Division_receipt_id As Integer
		''' <summary>
		''' Same name and type as the key field of Receipt_output_view and Receipt_re_output, so a
		''' value here can be compared directly with their PrimaryID.
		''' </summary>
		Private m_Division_receipt_sum_id As Integer
		''' <summary>
		''' No range check: zero and negative values are stored as given, for Rennum as well.
		''' </summary>
		Private m_Zainum As Integer
		Private m_Rennum As Integer
		''' <summary>
		''' Enum-typed fields accept any value of the underlying integer type through a cast, even
		''' one with no named member, and nothing here rejects it.
		''' </summary>
		Private m_Division_category As Common.EnumsReceipt.divisionCategory
		Private m_Syoho_kbn As Common.Enums.ShohoKbn
		Private m_Division_code As String
		Private m_Master_code As String
		Private m_Master_kind As String
		''' <summary>
		''' Decimal, so fractional amounts keep full precision; Tensu below is stored the same way.
		''' </summary>
		Private m_Suryo As Decimal
		Private m_AUTO_KBN As String
		''' <summary>
		''' Kept as a string, separate from the numeric Tensu; nothing ties the two together.
		''' </summary>
		Private m_Tensu_discrimination As String
		Private m_Tensu As Decimal
		Private m_Input_comment As String
		''' <summary>
		''' Four parallel free-text slots with no length or content rules; each may be Nothing.
		''' </summary>
		Private m_Input_1 As String
		Private m_Input_2 As String
		Private m_Input_3 As String
		Private m_Input_4 As String
		Private m_Disp_unit_code As Integer
		''' <summary>
		''' Also flagged as a key by its property attribute, although PrimaryID ignores it.
		''' </summary>
		Private m_Insurance_combi_id As Integer
		Private m_Primary_patient_insurance_id As Integer
		''' <summary>
		''' The four public-money ids default to 0, and nothing here tells an unset slot from an id
		''' of 0.
		''' </summary>
		Private m_Patient_public_money_id1 As Integer
		Private m_Patient_public_money_id2 As Integer
		Private m_Patient_public_money_id3 As Integer
		Private m_Patient_public_money_id4 As Integer
		Private m_Fault_kbn As Common.EnumsReceipt.FaultKbn
		Private m_Fault_examination_month As String
		''' <summary>
		''' Defaults to DateTime.MinValue when never assigned, which callers can test for.
		''' </summary>
		Private m_Examination_date As DateTime

#End Region

#Region " Constructors "

		''' <summary>
		''' Leaves every field at its type default until properties are set.
		''' </summary>
		Public Sub New()
		End Sub
		Public Sub New(ByVal division_receipt_id As Integer, ByVal division_receipt_sum_id As Integer, ByVal zainum As Integer, ByVal rennum As Integer, ByVal division_category As Common.EnumsReceipt.divisionCategory, ByVal syoho_kbn As Common.Enums.ShohoKbn, ByVal division_code As String, ByVal master_code As String, ByVal master_kind As String, ByVal suryo As Decimal, ByVal AUTO_KBN As String, ByVal tensu_discrimination As String, ByVal tensu As Decimal, ByVal input_comment As String, ByVal input_1 As String, ByVal input_2 As String, ByVal input_3 As String, ByVal input_4 As String, ByVal disp_unit_code As Integer, ByVal insurance_combi_id As Integer, ByVal primary_patient_insurance_id As Integer, ByVal patient_public_money_id1 As Integer, ByVal patient_public_money_id2 As Integer, ByVal patient_public_money_id3 As Integer, ByVal patient_public_money_id4 As Integer, ByVal fault_kbn As Common.EnumsReceipt.FaultKbn, ByVal fault_examination_month As String, ByVal examination_date As DateTime)

		End Sub

#End Region

#Region " Public Properties "
		''' <summary>
		''' (True, True, False) marks this as primary key and identity, not nullable, for
		''' data-binding designers.
		''' </summary>
		<System.ComponentModel.DataObjectFieldAttribute(True, True, False)> _
		Public Overloads Property Division_receipt_id() As Integer
			Get
				Return m_Division_receipt_id
			End Get
			Set(ByVal Value As Integer)
				m_Division_receipt_id = Value
			End Set
		End Property
		Public Property Division_receipt_sum_id() As Integer
			Get
				Return m_Division_receipt_sum_id
			End Get
			Set(ByVal Value As Integer)
				m_Division_receipt_sum_id = Value
			End Set
		End Property
		Public Property Zainum() As Integer
			Get
				Return m_Zainum
			End Get
			Set(ByVal Value As Integer)
				m_Zainum = Value
			End Set
		End Property
		Public Property Rennum() As Integer
			Get
				Return m_Rennum
			End Get
			Set(ByVal Value As Integer)
				m_Rennum = Value
			End Set
		End Property
		Public Property Division_category() As Common.EnumsReceipt.divisionCategory
			Get
				Return m_Division_category
			End Get
			Set(ByVal Value As Common.EnumsReceipt.divisionCategory)
				m_Division_category = Value
			End Set
		End Property
		Public Property Syoho_kbn() As Common.Enums.ShohoKbn
			Get
				Return m_Syoho_kbn
			End Get
			Set(ByVal Value As Common.Enums.ShohoKbn)
				m_Syoho_kbn = Value
			End Set
		End Property
		Public Property Division_code() As String
			Get
				Return m_Division_code
			End Get
			Set(ByVal Value As String)
				m_Division_code = Value
			End Set
		End Property
		Public Property Master_code() As String
			Get
				Return m_Master_code
			End Get
			Set(ByVal Value As String)
				m_Master_code = Value
			End Set
		End Property
		Public Property Master_kind() As String
			Get
				Return m_Master_kind
			End Get
			Set(ByVal Value As String)
				m_Master_kind = Value
			End Set
		End Property
		Public Property Suryo() As Decimal
			Get
				Return m_Suryo
			End Get
			Set(ByVal Value As Decimal)
				m_Suryo = Value
			End Set
		End Property
		Public Property AUTO_KBN() As String
			Get
				Return m_AUTO_KBN
			End Get
			Set(ByVal Value As String)
				m_AUTO_KBN = Value
			End Set
		End Property
		Public Property Tensu_discrimination() As String
			Get
				Return m_Tensu_discrimination
			End Get
			Set(ByVal Value As String)
				m_Tensu_discrimination = Value
			End Set
		End Property
		Public Property Tensu() As Decimal
			Get
				Return m_Tensu
			End Get
			Set(ByVal Value As Decimal)
				m_Tensu = Value
			End Set
		End Property
		Public Property Input_comment() As String
			Get
				Return m_Input_comment
			End Get
			Set(ByVal Value As String)
				m_Input_comment = Value
			End Set
		End Property
		Public Property Input_1() As String
			Get
				Return m_Input_1
			End Get
			Set(ByVal Value As String)
				m_Input_1 = Value
			End Set
		End Property
		Public Property Input_2() As String
			Get
				Return m_Input_2
			End Get
			Set(ByVal Value As String)
				m_Input_2 = Value
			End Set
		End Property
		Public Property Input_3() As String
			Get
				Return m_Input_3
			End Get
			Set(ByVal Value As String)
				m_Input_3 = Value
			End Set
		End Property
		Public Property Input_4() As String
			Get
				Return m_Input_4
			End Get
			Set(ByVal Value As String)
				m_Input_4 = Value
			End Set
		End Property
		Public Property Disp_unit_code() As Integer
			Get
				Return m_Disp_unit_code
			End Get
			Set(ByVal Value As Integer)
				m_Disp_unit_code = Value
			End Set
		End Property
		''' <summary>
		''' Second key-flagged property, so designers see the key as Division_receipt_id plus
		''' Insurance_combi_id, while PrimaryID still returns only Division_receipt_id.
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
		''' <summary>
		''' Shares the enum type used by Receipt_out_view and Receipt_output_view, so values copy
		''' across without conversion.
		''' </summary>
		Public Property Fault_kbn() As Common.EnumsReceipt.FaultKbn
			Get
				Return m_Fault_kbn
			End Get
			Set(ByVal Value As Common.EnumsReceipt.FaultKbn)
				m_Fault_kbn = Value
			End Set
		End Property
		''' <summary>
		''' Month kept as text with no format check, separate from the DateTime Examination_date
		''' below.
		''' </summary>
		Public Property Fault_examination_month() As String
			Get
				Return m_Fault_examination_month
			End Get
			Set(ByVal Value As String)
				m_Fault_examination_month = Value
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
		''' Computed on each call from Division_receipt_id, so it changes whenever that property is
		''' set.
		''' </summary>
		Public Overrides ReadOnly Property PrimaryID() As Integer
			Get
				Return m_Division_receipt_id
			End Get
		End Property


#End Region

	End Class
End Namespace
