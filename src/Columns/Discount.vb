' Provides constant name strings through shared read-only properties, each returning a private
' field set once to the same text as the property. The private constructor and NotInheritable
' modifier make the class a static holder that callers read only by member access.
Namespace Columns
Public NotInheritable Class Discount

	Private Sub New()
	End Sub

	''' <summary>
	''' Discount_id's text matches its identifier, but the two are separate: renaming the property
	''' alone leaves the string unchanged, and editing the string alone leaves the property name
	''' unchanged.
	''' </summary>
	Private Shared m_Discount_id As String = "Discount_id"
	Public Shared ReadOnly Property Discount_id() As String
		Get
			Return m_Discount_id
		End Get
	End Property
	Private Shared m_Discount_name As String = "Discount_name"
	Public Shared ReadOnly Property Discount_name() As String
		Get
			Return m_Discount_name
		End Get
	End Property
	''' <summary>
	''' Discount_rate is only a name string; nothing in this class holds, checks or computes a rate
	''' value.
	''' </summary>
	Private Shared m_Discount_rate As String = "Discount_rate"
	Public Shared ReadOnly Property Discount_rate() As String
		Get
			Return m_Discount_rate
		End Get
	End Property
	''' <summary>
	''' Treatment_flag, Course_flag and Goods_flag are three independent strings reached through
	''' three properties; adding another such name means adding another field and property pair in
	''' the same pattern.
	''' </summary>
	Private Shared m_Treatment_flag As String = "Treatment_flag"
	Public Shared ReadOnly Property Treatment_flag() As String
		Get
			Return m_Treatment_flag
		End Get
	End Property
	Private Shared m_Course_flag As String = "Course_flag"
	Public Shared ReadOnly Property Course_flag() As String
		Get
			Return m_Course_flag
		End Get
	End Property
	Private Shared m_Goods_flag As String = "Goods_flag"
	Public Shared ReadOnly Property Goods_flag() As String
		Get
			Return m_Goods_flag
		End Get
	End Property
	Private Shared m_Seq As String = "Seq"
	Public Shared ReadOnly Property Seq() As String
		Get
			Return m_Seq
		End Get
	End Property
	''' <summary>
	''' Expire_date, like every name here, is just text, and no date handling happens in this class.
	''' </summary>
	Private Shared m_Expire_date As String = "Expire_date"
	Public Shared ReadOnly Property Expire_date() As String
		Get
			Return m_Expire_date
		End Get
	End Property
	Private Shared m_Base_id As String = "Base_id"
	Public Shared ReadOnly Property Base_id() As String
		Get
			Return m_Base_id
		End Get
	End Property
	Private Shared m_Create_date As String = "Create_date"
	Public Shared ReadOnly Property Create_date() As String
		Get
			Return m_Create_date
		End Get
	End Property
	Private Shared m_Create_user_id As String = "Create_user_id"
	Public Shared ReadOnly Property Create_user_id() As String
		Get
			Return m_Create_user_id
		End Get
	End Property
	Private Shared m_Update_date As String = "Update_date"
	Public Shared ReadOnly Property Update_date() As String
		Get
			Return m_Update_date
		End Get
	End Property
	Private Shared m_Update_user_id As String = "Update_user_id"
	Public Shared ReadOnly Property Update_user_id() As String
		Get
			Return m_Update_user_id
		End Get
	End Property
	Private Shared m_Data_state As String = "Data_state"
	Public Shared ReadOnly Property Data_state() As String
		Get
			Return m_Data_state
		End Get
	End Property

End Class
End Namespace
