' Returns fixed name strings through shared read-only properties of a non-instantiable,
' non-inheritable class, each equal to its property name. It contains every name in Cg_value with
' the same text. Medical_no and Patient_name are inserted after Patient_id, and Dm_home_flag,
' Dm_other_flag, the two mail flags and Patient_pconnect_id come after Medicalrecord_id. Base_id
' and the five create, update and state names follow. All strings live in this class's own fields,
' separate from Cg_value's.
Namespace Columns
Public NotInheritable Class Cg_value_search_view
	''' <summary>
	''' The private constructor and NotInheritable mean callers read the names as
	''' Cg_value_search_view.Patient_name and similar.
	''' </summary>
	Private Sub New()
	End Sub

	'値ID
	Public Shared ReadOnly Property Value_id() As String
        Get
            Return m_Value_id
        End Get
    End Property
	''' <summary>
	''' The first six names repeat Cg_value's Value_id through Patient_id in the same order and
	''' text.
	''' </summary>
	Private Shared m_Value_id As String = "Value_id"

	'値
	Public Shared ReadOnly Property Value() As String
        Get
            Return m_Value
        End Get
    End Property
	Private Shared m_Value As String = "Value"

	'選択肢ID
	Public Shared ReadOnly Property Option_id() As String
        Get
            Return m_Option_id
        End Get
    End Property
	Private Shared m_Option_id As String = "Option_id"

	'項目ID
	Public Shared ReadOnly Property Column_id() As String
        Get
            Return m_Column_id
        End Get
    End Property
	Private Shared m_Column_id As String = "Column_id"

	'入力欄ID
	Public Shared ReadOnly Property Layout_id() As String
        Get
            Return m_Layout_id
        End Get
    End Property
	Private Shared m_Layout_id As String = "Layout_id"

	'患者ID
	Public Shared ReadOnly Property Patient_id() As String
        Get
            Return m_Patient_id
        End Get
    End Property
	Private Shared m_Patient_id As String = "Patient_id"

	'患者ID略称
	Public Shared ReadOnly Property Medical_no() As String
        Get
            Return m_Medical_no
        End Get
    End Property
	''' <summary>
	''' "Medical_no" is also the text of Check_view.Medical_no. Each class stores its own copy.
	''' </summary>
	Private Shared m_Medical_no As String = "Medical_no"

	'患者氏名
	Public Shared ReadOnly Property Patient_name() As String
        Get
            Return m_Patient_name
        End Get
    End Property
	Private Shared m_Patient_name As String = "Patient_name"

	'行番号
	Public Shared ReadOnly Property Row_no() As String
        Get
            Return m_Row_no
        End Get
    End Property
	''' <summary>
	''' Row_no and Medicalrecord_id resume Cg_value's order after the two inserted patient names.
	''' </summary>
	Private Shared m_Row_no As String = "Row_no"

	'診療記録ID
	Public Shared ReadOnly Property Medicalrecord_id() As String
        Get
            Return m_Medicalrecord_id
        End Get
    End Property
	Private Shared m_Medicalrecord_id As String = "Medicalrecord_id"

	'在宅訪問フラグ
	Public Shared ReadOnly Property Dm_home_flag() As String
        Get
            Return m_Dm_home_flag
        End Get
    End Property
	''' <summary>
	''' Dm_home_flag and Dm_other_flag are separate strings, and nothing here links their values.
	''' </summary>
	Private Shared m_Dm_home_flag As String = "Dm_home_flag"

	'他施設訪問フラグ
	Public Shared ReadOnly Property Dm_other_flag() As String
        Get
            Return m_Dm_other_flag
        End Get
    End Property
	Private Shared m_Dm_other_flag As String = "Dm_other_flag"

	'メール（個人）
	Public Shared ReadOnly Property Mail_personal_allowed_flag() As String
        Get
            Return m_Mail_personal_allowed_flag
        End Get
    End Property
	''' <summary>
	''' The two mail names differ only in "personal" and "mobile", for example
	''' "Mail_personal_allowed_flag" versus "Mail_mobile_allowed_flag".
	''' </summary>
	Private Shared m_Mail_personal_allowed_flag As String = "Mail_personal_allowed_flag"

	'メール（モバイル）
	Public Shared ReadOnly Property Mail_mobile_allowed_flag() As String
        Get
            Return m_Mail_mobile_allowed_flag
        End Get
    End Property
	Private Shared m_Mail_mobile_allowed_flag As String = "Mail_mobile_allowed_flag"

	'PConnectID
	Public Shared ReadOnly Property Patient_pconnect_id() As String
        Get
            Return m_Patient_pconnect_id
        End Get
    End Property
	''' <summary>
	''' "Patient_pconnect_id" is written in lower case after Patient_, unlike the mixed-case label
	''' above, and callers receive this lower-case text.
	''' </summary>
	Private Shared m_Patient_pconnect_id As String = "Patient_pconnect_id"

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
	''' Fields are initialized before the first getter call and never reassigned in the class, so
	''' each read returns the same text.
	''' </summary>
	Private Shared m_Data_state As String = "Data_state"

End Class
End Namespace
