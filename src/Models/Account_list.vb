' Holds one row of patient account data as a serializable model: patient, visit date and sequence,
' item, part and treatment names, quantity, staff and amounts. Each property is a plain getter and
' setter over its own private field. None of them validates, converts or applies a rule across
' fields, so callers fill the object value by value and read back exactly what they stored.
' PrimaryID is the one member overridden from the base model, and it reads a private field
' separate from those properties.
Option Explicit On 
Option Strict On

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums


Namespace Models

	''' <summary>
	''' Serializable lets the runtime formatter copy every private field below, all of them Integer,
	''' Date or String. A field of a non-serializable type added later would make serializing the
	''' whole object fail. DataObject marks the class for design tools that bind object data
	''' sources.
	''' </summary>
	<System.Serializable()> _
	<System.ComponentModel.DataObject()> _
	Public Class Account_list
		Inherits Common.Model


#Region " Constructors "

		''' <summary>
		''' Leaves every field at its type default: Integer 0, Date Date.MinValue and String
		''' Nothing. That matters to any reader that expects empty text rather than Nothing.
		''' </summary>
		Public Sub New()
		End Sub

		''' <summary>
		''' The twenty parameters mirror the properties below one for one, in the same order and
		''' with the same types. A property that is added, removed or retyped needs the same change
		''' here to keep callers' argument positions lined up.
		''' </summary>
		Public Sub New(ByVal patient_no As Integer, _
                     ByVal examination_date As Date, _
                     ByVal seq As Integer, _
                     ByVal patient_name As String, _
                     ByVal account_type As String, _
                     ByVal account_dtl As Integer, _
                     ByVal ope_name As String, _
                     ByVal insurance_flg As String, _
                     ByVal itemtype_name As String, _
                     ByVal account_part As Integer, _
                     ByVal part_name As String, _
                     ByVal item_name As String, _
                     ByVal account_treatment As Integer, _
                     ByVal treatment_name As String, _
                     ByVal quantity As Integer, _
                     ByVal sales_staff As Integer, _
                     ByVal amount As Integer, _
                     ByVal amount_true As Integer, _
                     ByVal no_tax As String, _
                     ByVal insurance_kbn As String)

		End Sub

#End Region

		''' <summary>
		''' Backing field for PrimaryID, kept apart from the row properties; Patient_no and Seq are
		''' not involved in it.
		''' </summary>
		Private m_PrimaryID As Integer
#Region " Properties "
		Public Property Patient_no() As Integer
			Get
				Return Me.m_Patient_no
			End Get
			Set(ByVal value As Integer)
				Me.m_Patient_no = value
			End Set
		End Property
		Private m_Patient_no As Integer

		''' <summary>
		''' Date is a value type, so an unset visit date reads as Date.MinValue, and assigning
		''' Nothing also stores Date.MinValue.
		''' </summary>
		Public Property Examination_date() As Date
			Get
				Return Me.m_Examination_date
			End Get
			Set(ByVal value As Date)
				Me.m_Examination_date = value
			End Set
		End Property
		Private m_Examination_date As Date

		Public Property Seq() As Integer
			Get
				Return Me.m_Seq
			End Get
			Set(ByVal value As Integer)
				Me.m_Seq = value
			End Set
		End Property
		Private m_Seq As Integer

		Public Property Patient_name() As String
			Get
				Return Me.m_Patient_name
			End Get
			Set(ByVal value As String)
				Me.m_Patient_name = value
			End Set
		End Property
		Private m_Patient_name As String

		''' <summary>
		''' Account_type, Insurance_flg, No_tax and Insurance_kbn are stored as free text. The class
		''' checks none of them against a set of codes, so any string, Nothing included, is
		''' accepted.
		''' </summary>
		Public Property Account_type() As String
			Get
				Return Me.m_Account_type
			End Get
			Set(ByVal value As String)
				Me.m_Account_type = value
			End Set
		End Property
		Private m_Account_type As String

		Public Property Account_dtl() As Integer
			Get
				Return Me.m_Account_dtl
			End Get
			Set(ByVal value As Integer)
				Me.m_Account_dtl = value
			End Set
		End Property
		Private m_Account_dtl As Integer

		Public Property Ope_name() As String
			Get
				Return Me.m_Ope_name
			End Get
			Set(ByVal value As String)
				Me.m_Ope_name = value
			End Set
		End Property
		Private m_Ope_name As String

		Public Property Insurance_flg() As String
			Get
				Return Me.m_Insurance_flg
			End Get
			Set(ByVal value As String)
				Me.m_Insurance_flg = value
			End Set
		End Property
		Private m_Insurance_flg As String

		Public Property Itemtype_name() As String
			Get
				Return Me.m_Itemtype_name
			End Get
			Set(ByVal value As String)
				Me.m_Itemtype_name = value
			End Set
		End Property
		Private m_Itemtype_name As String

		Public Property Account_part() As Integer
			Get
				Return Me.m_Account_part
			End Get
			Set(ByVal value As Integer)
				Me.m_Account_part = value
			End Set
		End Property
		Private m_Account_part As Integer

		Public Property Part_name() As String
			Get
				Return Me.m_Part_name
			End Get
			Set(ByVal value As String)
				Me.m_Part_name = value
			End Set
		End Property
		Private m_Part_name As String

		Public Property Item_name() As String
			Get
				Return Me.m_Item_name
			End Get
			Set(ByVal value As String)
				Me.m_Item_name = value
			End Set
		End Property
		Private m_Item_name As String

		Public Property Account_treatment() As Integer
			Get
				Return Me.m_Account_treatment
			End Get
			Set(ByVal value As Integer)
				Me.m_Account_treatment = value
			End Set
		End Property
		Private m_Account_treatment As Integer

		Public Property Treatment_name() As String
			Get
				Return Me.m_Treatment_name
			End Get
			Set(ByVal value As String)
				Me.m_Treatment_name = value
			End Set
		End Property
		Private m_Treatment_name As String

		Public Property Quantity() As Integer
			Get
				Return Me.m_Quantity
			End Get
			Set(ByVal value As Integer)
				Me.m_Quantity = value
			End Set
		End Property
		Private m_Quantity As Integer

		Public Property Sales_staff() As Integer
			Get
				Return Me.m_Sales_staff
			End Get
			Set(ByVal value As Integer)
				Me.m_Sales_staff = value
			End Set
		End Property
		Private m_Sales_staff As Integer

		''' <summary>
		''' Amount and Amount_true are independent whole-number Integers, unlike the Decimal amounts
		''' in the point history model. Setting one never changes the other, so a caller that needs
		''' both must set both.
		''' </summary>
		Public Property Amount() As Integer
			Get
				Return Me.m_Amount
			End Get
			Set(ByVal value As Integer)
				Me.m_Amount = value
			End Set
		End Property
		Private m_Amount As Integer

		Public Property Amount_true() As Integer
			Get
				Return Me.m_Amount_true
			End Get
			Set(ByVal value As Integer)
				Me.m_Amount_true = value
			End Set
		End Property
		Private m_Amount_true As Integer

		Public Property No_tax() As String
			Get
				Return Me.m_No_tax
			End Get
			Set(ByVal value As String)
				Me.m_No_tax = value
			End Set
		End Property
		Private m_No_tax As String

		Public Property Insurance_kbn() As String
			Get
				Return Me.m_Insurance_kbn
			End Get
			Set(ByVal value As String)
				Me.m_Insurance_kbn = value
			End Set
		End Property
		Private m_Insurance_kbn As String
#End Region


#Region " Override functions "

		''' <summary>
		''' Read-only override of the base model's identifier; it returns m_PrimaryID directly, with
		''' no fallback to Patient_no or Seq.
		''' </summary>
		Public Overrides ReadOnly Property PrimaryID() As Integer
			Get

				Return Me.m_PrimaryID
			End Get
		End Property

#End Region

	End Class
End Namespace
