Imports System
Namespace Models
	''' <summary>
	''' Referral letter for a patient to another institution. The class is Serializable, so renaming
	''' a private field breaks reading earlier binary data.
	''' </summary>
	<System.Serializable()> _
	<System.ComponentModel.DataObjectAttribute()> _
	Public Class Report
		Inherits FENDAZA.Common.Model

#Region " Private member variables "


		''' <summary>
		''' Read by both the Report_id property and the PrimaryID override, so assigning Report_id
		''' changes what PrimaryID returns straight away.
		''' </summary>
		Private m_Report_id As Integer
		Private m_Patient_id As Integer
		''' <summary>
		''' Created_date and Create_date are separate fields. Setting one never changes the other,
		''' and both default to DateTime.MinValue.
		''' </summary>
		Private m_Created_date As DateTime
		Private m_Examination_date As DateTime
		Private m_Institution_id As Integer
		''' <summary>
		''' Zipcode, Address1 and Address2 hold text exactly as assigned; none is checked for format
		''' or length here, and each is Nothing on a new instance.
		''' </summary>
		Private m_Zipcode As String
		Private m_Address1 As String
		Private m_Address2 As String
		Private m_Doctor As String
		''' <summary>
		''' Left at the NameTitle member whose value is 0 when never assigned.
		''' </summary>
		Private m_Name_title_kbn As Common.Enums.NameTitle
		''' <summary>
		''' Diseasename, Record, Remarks, Services and Content are free text with no length or
		''' content check in this class.
		''' </summary>
		Private m_Diseasename As String
		Private m_Record As String
		Private m_Remarks As String
		Private m_Services As String
		Private m_Content As String
		''' <summary>
		''' Institution_name, Zipcode and the address lines are stored copies beside Institution_id.
		''' Changing Institution_id does not refresh them.
		''' </summary>
		Private m_Institution_name As String
		Private m_Base_id As Integer
		Private m_Create_date As DateTime
		''' <summary>
		''' Nothing in this class stamps Create_date, Create_user_id, Update_date or Update_user_id,
		''' so callers must set all four themselves; each stays at 0 or DateTime.MinValue otherwise.
		''' </summary>
		Private m_Create_user_id As Integer
		Private m_Update_date As DateTime
		Private m_Update_user_id As Integer
		''' <summary>
		''' Stored only: no setter in this class touches it, so changing any other property leaves
		''' the data state as it was until a caller assigns it.
		''' </summary>
		Private m_Data_state As FENDAZA.Common.Enums.DataState

#End Region

#Region " Constructors "

		''' <summary>
		''' On a new instance the Integer fields are 0, the String fields Nothing, the DateTime
		''' fields DateTime.MinValue, and both enum fields the member whose value is 0.
		''' </summary>
		Public Sub New()
		End Sub
		Public Sub New(ByVal report_id As Integer, ByVal patient_id As Integer, ByVal created_date As DateTime, ByVal examination_date As DateTime, ByVal institution_id As Integer, ByVal zipcode As String, ByVal address1 As String, ByVal address2 As String, ByVal doctor As String, ByVal name_title_kbn As Common.Enums.NameTitle, ByVal diseasename As String, ByVal record As String, ByVal remarks As String, ByVal services As String, ByVal content As String, ByVal institution_name As String, ByVal base_id As Integer, ByVal create_date As DateTime, ByVal create_user_id As Integer, ByVal update_date As DateTime, ByVal update_user_id As Integer, ByVal data_state As Common.Enums.DataState)

		End Sub

#End Region

#Region " Public Properties "
		''' <summary>
		''' Key, identity and non-nullable for data-binding designers. PrimaryID returns this value.
		''' </summary>
		<System.ComponentModel.DataObjectFieldAttribute(True, True, False)> _
		Public Overloads Property Report_id() As Integer
			Get
				Return m_Report_id
			End Get
			Set(ByVal Value As Integer)
				' Assigned without a check, so 0 or a negative id is accepted and PrimaryID then
				' returns that same number.
				m_Report_id = Value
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
		Public Property Created_date() As DateTime
			Get
				Return m_Created_date
			End Get
			Set(ByVal Value As DateTime)
				m_Created_date = Value
			End Set
		End Property
		''' <summary>
		''' No order is kept between Examination_date and Created_date; either may be the earlier
		''' one.
		''' </summary>
		Public Property Examination_date() As DateTime
			Get
				Return m_Examination_date
			End Get
			Set(ByVal Value As DateTime)
				m_Examination_date = Value
			End Set
		End Property
		Public Property Institution_id() As Integer
			Get
				Return m_Institution_id
			End Get
			Set(ByVal Value As Integer)
				m_Institution_id = Value
			End Set
		End Property
		Public Property Zipcode() As String
			Get
				Return m_Zipcode
			End Get
			Set(ByVal Value As String)
				' Stored as given, with no trimming or normalising, so "123-4567" and "1234567"
				' are kept as two different values.
				m_Zipcode = Value
			End Set
		End Property
		Public Property Address1() As String
			Get
				Return m_Address1
			End Get
			Set(ByVal Value As String)
				m_Address1 = Value
			End Set
		End Property
		Public Property Address2() As String
			Get
				Return m_Address2
			End Get
			Set(ByVal Value As String)
				m_Address2 = Value
			End Set
		End Property
		Public Property Doctor() As String
			Get
				Return m_Doctor
			End Get
			Set(ByVal Value As String)
				m_Doctor = Value
			End Set
		End Property
		Public Property Name_title_kbn() As Common.Enums.NameTitle
			Get
				Return m_Name_title_kbn
			End Get
			Set(ByVal Value As Common.Enums.NameTitle)
				' A Visual Basic enum property accepts any underlying integer cast to NameTitle,
				' so a value outside the defined members is stored unchanged.
				m_Name_title_kbn = Value
			End Set
		End Property
		Public Property Diseasename() As String
			Get
				Return m_Diseasename
			End Get
			Set(ByVal Value As String)
				m_Diseasename = Value
			End Set
		End Property
		Public Property Record() As String
			Get
				Return m_Record
			End Get
			Set(ByVal Value As String)
				m_Record = Value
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
		Public Property Services() As String
			Get
				Return m_Services
			End Get
			Set(ByVal Value As String)
				m_Services = Value
			End Set
		End Property
		Public Property Content() As String
			Get
				Return m_Content
			End Get
			Set(ByVal Value As String)
				m_Content = Value
			End Set
		End Property
		Public Property Institution_name() As String
			Get
				Return m_Institution_name
			End Get
			Set(ByVal Value As String)
				m_Institution_name = Value
			End Set
		End Property
		Public Property Base_id() As Integer
			Get
				Return m_Base_id
			End Get
			Set(ByVal Value As Integer)
				m_Base_id = Value
			End Set
		End Property
		Public Property Create_date() As DateTime
			Get
				Return m_Create_date
			End Get
			Set(ByVal Value As DateTime)
				m_Create_date = Value
			End Set
		End Property
		Public Property Create_user_id() As Integer
			Get
				Return m_Create_user_id
			End Get
			Set(ByVal Value As Integer)
				m_Create_user_id = Value
			End Set
		End Property
		Public Property Update_date() As DateTime
			Get
				Return m_Update_date
			End Get
			Set(ByVal Value As DateTime)
				m_Update_date = Value
			End Set
		End Property
		Public Property Update_user_id() As Integer
			Get
				Return m_Update_user_id
			End Get
			Set(ByVal Value As Integer)
				m_Update_user_id = Value
			End Set
		End Property
		Public Property Data_state() As FENDAZA.Common.Enums.DataState
			Get
				Return m_Data_state
			End Get
			Set(ByVal Value As FENDAZA.Common.Enums.DataState)
				m_Data_state = Value
			End Set
		End Property
#End Region

#Region " Base methods implementation "

		''' <summary>
		''' Reports 0 until Report_id is assigned.
		''' </summary>
		Public Overrides ReadOnly Property PrimaryID() As Integer
			Get
				' Returns the stored field with no fallback, so two reports that have never had
				' Report_id assigned both give 0.
				Return m_Report_id
			End Get
		End Property


#End Region

	End Class
End Namespace
