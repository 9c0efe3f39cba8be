' Holds one record identified by Receipt_returning_id: a returning date, three traceability
' strings, a record kind, patient id, examination and range dates as text, an In_record count, and
' base, audit and data-state fields. Every property is a plain read-write pass-through to its
' private field, with no parsing, validation or defaults beyond those of each type. PrimaryID
' exposes the id to the base Model class, and serialization stores the private fields.
Imports System
Namespace Models
	<System.Serializable()> _
	<System.ComponentModel.DataObjectAttribute()> _
	Public Class Receipt_returning
		Inherits FENDAZA.Common.Model

#Region " Private member variables "


		''' <summary>
		''' Identity value returned by PrimaryID; 0 on a new instance.
		''' </summary>
		Private m_Receipt_returning_id As Integer
		Private m_Returning_date As DateTime
		''' <summary>
		''' Three separate strings with no length or format rules; any may be Nothing or empty.
		''' </summary>
		Private m_Traceability_no01 As String
		Private m_Traceability_no02 As String
		Private m_Traceability_no03 As String
		''' <summary>
		''' Kept as a string, so no fixed set of values is enforced here.
		''' </summary>
		Private m_Record_kbn As String
		Private m_Patient_id As Integer
		''' <summary>
		''' Free text; nothing converts it to or from a DateTime.
		''' </summary>
		Private m_Examination_wareki As String
		Private m_In_record As Integer
		''' <summary>
		''' Start_date and End_date are strings, so nothing parses them or checks that the start
		''' comes before the end.
		''' </summary>
		Private m_Start_date As String
		Private m_End_date As String
		''' <summary>
		''' Base and audit fields are set only by callers; nothing here stamps Create_date or
		''' Update_date.
		''' </summary>
		Private m_Base_id As Integer
		Private m_Create_date As DateTime
		Private m_Create_user_id As Integer
		Private m_Update_date As DateTime
		Private m_Update_user_id As Integer
		''' <summary>
		''' Integer here, while Recommend and Receipt_re_output use Common.Enums.DataState, so
		''' converting to them needs CType under Option Strict.
		''' </summary>
		Private m_Data_state As Integer

#End Region

#Region " Constructors "

		''' <summary>
		''' Fields keep type defaults, e.g. Returning_date at DateTime.MinValue.
		''' </summary>
		Public Sub New()
		End Sub
		Public Sub New(ByVal receipt_returning_id As Integer, ByVal returning_date As DateTime, ByVal traceability_no01 As String, ByVal traceability_no02 As String, ByVal traceability_no03 As String, ByVal record_kbn As String, ByVal patient_id As Integer, ByVal examination_wareki As String, ByVal in_record As Integer, ByVal start_date As String, ByVal end_date As String, ByVal base_id As Integer, ByVal create_date As DateTime, ByVal create_user_id As Integer, ByVal update_date As DateTime, ByVal update_user_id As Integer, ByVal data_state As Integer)

		End Sub

#End Region

#Region " Public Properties "
		''' <summary>
		''' (True, True, False): primary key, identity, not nullable, for data-binding designers.
		''' </summary>
		<System.ComponentModel.DataObjectFieldAttribute(True, True, False)> _
		Public Overloads Property Receipt_returning_id() As Integer
			Get
				Return m_Receipt_returning_id
			End Get
			Set(ByVal Value As Integer)
				m_Receipt_returning_id = Value
			End Set
		End Property
		Public Property Returning_date() As DateTime
			Get
				Return m_Returning_date
			End Get
			Set(ByVal Value As DateTime)
				m_Returning_date = Value
			End Set
		End Property
		Public Property Traceability_no01() As String
			Get
				Return m_Traceability_no01
			End Get
			Set(ByVal Value As String)
				m_Traceability_no01 = Value
			End Set
		End Property
		Public Property Traceability_no02() As String
			Get
				Return m_Traceability_no02
			End Get
			Set(ByVal Value As String)
				m_Traceability_no02 = Value
			End Set
		End Property
		Public Property Traceability_no03() As String
			Get
				Return m_Traceability_no03
			End Get
			Set(ByVal Value As String)
				m_Traceability_no03 = Value
			End Set
		End Property
		Public Property Record_kbn() As String
			Get
				Return m_Record_kbn
			End Get
			Set(ByVal Value As String)
				m_Record_kbn = Value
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
		Public Property Examination_wareki() As String
			Get
				Return m_Examination_wareki
			End Get
			Set(ByVal Value As String)
				m_Examination_wareki = Value
			End Set
		End Property
		Public Property In_record() As Integer
			Get
				Return m_In_record
			End Get
			Set(ByVal Value As Integer)
				m_In_record = Value
			End Set
		End Property
		Public Property Start_date() As String
			Get
				Return m_Start_date
			End Get
			Set(ByVal Value As String)
				m_Start_date = Value
			End Set
		End Property
		Public Property End_date() As String
			Get
				Return m_End_date
			End Get
			Set(ByVal Value As String)
				m_End_date = Value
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
		Public Property Data_state() As Integer
			Get
				Return m_Data_state
			End Get
			Set(ByVal Value As Integer)
				m_Data_state = Value
			End Set
		End Property
#End Region

#Region " Base methods implementation "

		''' <summary>
		''' Computed from Receipt_returning_id on each call.
		''' </summary>
		Public Overrides ReadOnly Property PrimaryID() As Integer
			Get
				Return m_Receipt_returning_id
			End Get
		End Property


#End Region

	End Class
End Namespace
