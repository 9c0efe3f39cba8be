' Exposes fixed name strings through shared read-only properties of a class that cannot be
' instantiated or inherited, each equal to its property name. It groups three App names,
' Patient_id, nine numbered Check names, two Updatepatient names, Medical_no and Base_id before
' the five closing create, update and state names. The numbered Check strings follow one pattern,
' so their text can also be built from a number.
Namespace Columns
Public NotInheritable Class Check_view
	''' <summary>
	''' No instance or subclass can exist, so the names are read as Check_view.Check_1 and similar.
	''' </summary>
	Private Sub New()
	End Sub

	'アプリログID
	Public Shared ReadOnly Property App_log_id() As String
        Get
            Return m_App_log_id
        End Get
    End Property
	''' <summary>
	''' The text matches the property name exactly, including case, because the getter returns this
	''' field.
	''' </summary>
	Private Shared m_App_log_id As String = "App_log_id"

	'アプリ区分
	Public Shared ReadOnly Property App_kbn() As String
        Get
            Return m_App_kbn
        End Get
    End Property
	Private Shared m_App_kbn As String = "App_kbn"

	'アプリ機能区分
	Public Shared ReadOnly Property App_function_kbn() As String
        Get
            Return m_App_function_kbn
        End Get
    End Property
	Private Shared m_App_function_kbn As String = "App_function_kbn"

	'患者ID
	Public Shared ReadOnly Property Patient_id() As String
        Get
            Return m_Patient_id
        End Get
    End Property
	''' <summary>
	''' "Patient_id" is the same text as the Patient_id names in Cg_value and Cg_value_search_view.
	''' </summary>
	Private Shared m_Patient_id As String = "Patient_id"

	'チェック1
	Public Shared ReadOnly Property Check_1() As String
        Get
            Return m_Check_1
        End Get
    End Property
	''' <summary>
	''' Check_1 to Check_9 put an underscore before the digit. "Check_" &amp; 4 gives "Check_4" and
	''' matches, while "Check" &amp; 4 gives "Check4" and does not. Only the numbers 1 to 9 exist,
	''' so "Check_" &amp; 10 matches no property.
	''' </summary>
	Private Shared m_Check_1 As String = "Check_1"

	'チェック2
	Public Shared ReadOnly Property Check_2() As String
        Get
            Return m_Check_2
        End Get
    End Property
	Private Shared m_Check_2 As String = "Check_2"

	'チェック3
	Public Shared ReadOnly Property Check_3() As String
        Get
            Return m_Check_3
        End Get
    End Property
	Private Shared m_Check_3 As String = "Check_3"

	'チェック4
	Public Shared ReadOnly Property Check_4() As String
        Get
            Return m_Check_4
        End Get
    End Property
	Private Shared m_Check_4 As String = "Check_4"

	'チェック5
	Public Shared ReadOnly Property Check_5() As String
        Get
            Return m_Check_5
        End Get
    End Property
	Private Shared m_Check_5 As String = "Check_5"

	'チェック6
	Public Shared ReadOnly Property Check_6() As String
        Get
            Return m_Check_6
        End Get
    End Property
	Private Shared m_Check_6 As String = "Check_6"

	'チェック7
	Public Shared ReadOnly Property Check_7() As String
        Get
            Return m_Check_7
        End Get
    End Property
	Private Shared m_Check_7 As String = "Check_7"

	'チェック8
	Public Shared ReadOnly Property Check_8() As String
        Get
            Return m_Check_8
        End Get
    End Property
	Private Shared m_Check_8 As String = "Check_8"

	'チェック9
	Public Shared ReadOnly Property Check_9() As String
        Get
            Return m_Check_9
        End Get
    End Property
	''' <summary>
	''' Check_9 is the highest number here.
	''' </summary>
	Private Shared m_Check_9 As String = "Check_9"

	'患者情報更新日時
	Public Shared ReadOnly Property Updatepatient_date() As String
        Get
            Return m_Updatepatient_date
        End Get
    End Property
	''' <summary>
	''' "Updatepatient_date" is a separate string from "Update_date" further down, and the same
	''' holds for the two user id names.
	''' </summary>
	Private Shared m_Updatepatient_date As String = "Updatepatient_date"

	'患者情報更新者
	Public Shared ReadOnly Property Updatepatient_user_id() As String
        Get
            Return m_Updatepatient_user_id
        End Get
    End Property
	Private Shared m_Updatepatient_user_id As String = "Updatepatient_user_id"

	'患者ID略称
	Public Shared ReadOnly Property Medical_no() As String
        Get
            Return m_Medical_no
        End Get
    End Property
	''' <summary>
	''' "Medical_no" matches Cg_value_search_view.Medical_no in text but lives in this class's own
	''' field.
	''' </summary>
	Private Shared m_Medical_no As String = "Medical_no"

	'事業所ID
	Public Shared ReadOnly Property Base_id() As String
        Get
            Return m_Base_id
        End Get
    End Property
	Private Shared m_Base_id As String = "Base_id"

	'作成日
	Public Shared ReadOnly Property Create_date() As String
        Get
            Return m_Create_date
        End Get
    End Property
	Private Shared m_Create_date As String = "Create_date"

	'作成者ID
	Public Shared ReadOnly Property Create_user_id() As String
        Get
            Return m_Create_user_id
        End Get
    End Property
	Private Shared m_Create_user_id As String = "Create_user_id"

	'更新日
	Public Shared ReadOnly Property Update_date() As String
        Get
            Return m_Update_date
        End Get
    End Property
	Private Shared m_Update_date As String = "Update_date"

	'更新者ID
	Public Shared ReadOnly Property Update_user_id() As String
        Get
            Return m_Update_user_id
        End Get
    End Property
	Private Shared m_Update_user_id As String = "Update_user_id"

	'データ状態
	Public Shared ReadOnly Property Data_state() As String
        Get
            Return m_Data_state
        End Get
    End Property
	''' <summary>
	''' Shared fields are initialized before any getter reads them and are never reassigned here.
	''' </summary>
	Private Shared m_Data_state As String = "Data_state"

End Class
End Namespace
