' Exposes fixed name strings through shared read-only properties, each returning a private shared
' field whose text is identical to the property's own name. The class cannot be instantiated or
' inherited, so callers read the strings through the class name; for example,
' Calculate_limit.Master_code returns "Master_code". No member takes input or keeps any state
' beyond these initialized fields, and the properties can be read in any order.
Namespace Columns
Public NotInheritable Class Calculate_limit
	''' <summary>
	''' A private constructor together with NotInheritable means no instance or subclass can exist,
	''' so the shared properties are the only way to use the class.
	''' </summary>
	Private Sub New()
	End Sub

    '変更区分
	Public Shared ReadOnly Property Henkou_kbn() As String
        Get
            ' Each getter only returns its field. The runtime initializes shared fields before any
            ' getter reads them, so even the first call returns the text.
            Return m_Henkou_kbn
        End Get
    End Property
	''' <summary>
	''' The text matches the property name exactly, including case. Callers receive this string, not
	''' the property name, so renaming one without the other makes them differ.
	''' </summary>
	Private Shared m_Henkou_kbn As String = "Henkou_kbn"

	'マスタコード
	Public Shared ReadOnly Property Master_code() As String
        Get
            Return m_Master_code
        End Get
    End Property
	Private Shared m_Master_code As String = "Master_code"

	'マスタ名称
	Public Shared ReadOnly Property Master_name() As String
        Get
            Return m_Master_name
        End Get
    End Property
	Private Shared m_Master_name As String = "Master_name"

	'算定コード
	Public Shared ReadOnly Property Calculate_code() As String
        Get
            Return m_Calculate_code
        End Get
    End Property
	Private Shared m_Calculate_code As String = "Calculate_code"

	'算定名称
	Public Shared ReadOnly Property Calculate_name() As String
        Get
            Return m_Calculate_name
        End Get
    End Property
	Private Shared m_Calculate_name As String = "Calculate_name"

	'算定回数上限
	Public Shared ReadOnly Property Calculate_limit() As String
        Get
            ' This property has the same name as its class, so outside code writes
            ' Calculate_limit.Calculate_limit to get "Calculate_limit", which is the same text as
            ' the class name.
            Return m_Calculate_limit
        End Get
    End Property
	Private Shared m_Calculate_limit As String = "Calculate_limit"

	'特別な場合
	Public Shared ReadOnly Property Special_case() As String
        Get
            Return m_Special_case
        End Get
    End Property
	Private Shared m_Special_case As String = "Special_case"

	'その他①
	Public Shared ReadOnly Property Other1() As String
        Get
            Return m_Other1
        End Get
    End Property
	''' <summary>
	''' Other1 to Other5 have no underscore before the digit. Text built as "Other" &amp; 2 gives
	''' "Other2" and matches, while "Other_" &amp; 2 does not.
	''' </summary>
	Private Shared m_Other1 As String = "Other1"

	'その他②
	Public Shared ReadOnly Property Other2() As String
        Get
            Return m_Other2
        End Get
    End Property
	Private Shared m_Other2 As String = "Other2"

	'その他③
	Public Shared ReadOnly Property Other3() As String
        Get
            Return m_Other3
        End Get
    End Property
	Private Shared m_Other3 As String = "Other3"

	'その他④
	Public Shared ReadOnly Property Other4() As String
        Get
            Return m_Other4
        End Get
    End Property
	Private Shared m_Other4 As String = "Other4"

	'その他⑤
	Public Shared ReadOnly Property Other5() As String
        Get
            Return m_Other5
        End Get
    End Property
	Private Shared m_Other5 As String = "Other5"

	'変更日
	Public Shared ReadOnly Property Henkou_date() As String
        Get
            Return m_Henkou_date
        End Get
    End Property
	Private Shared m_Henkou_date As String = "Henkou_date"

	'廃止日
	Public Shared ReadOnly Property Haishi_date() As String
        Get
            Return m_Haishi_date
        End Get
    End Property
	Private Shared m_Haishi_date As String = "Haishi_date"

	'運用開始年月日
	Public Shared ReadOnly Property Start_date() As String
        Get
            ' The string "Start_date" has the same text as the Start_date names in
            ' Calculate_limit_user and Calculate_mst. Each class keeps its own field, though, so
            ' changing one leaves the others as they are.
            Return m_Start_date
        End Get
    End Property
	Private Shared m_Start_date As String = "Start_date"

	'運用終了年月日
	Public Shared ReadOnly Property End_date() As String
        Get
            Return m_End_date
        End Get
    End Property
	Private Shared m_End_date As String = "End_date"

	'作成日
	Public Shared ReadOnly Property Create_date() As String
        Get
            Return m_Create_date
        End Get
    End Property
	''' <summary>
	''' Create_date, Create_user_id, Update_date, Update_user_id and Data_state close this class in
	''' this order, as they close its sibling classes in Columns.
	''' </summary>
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
	''' Data_state is the last name. Like Calculate_limit_user, this class has no Base_id property,
	''' which the other Columns classes here do have.
	''' </summary>
	Private Shared m_Data_state As String = "Data_state"

End Class
End Namespace
