' Returns fixed name strings through shared read-only properties on a class that cannot be
' instantiated or inherited, each equal to its property's name. Option_id is repeated in Cg_value,
' Column_id in Cg_column and Cg_value, and Layout_id in Cg_layout, Cg_column and Cg_value, all
' with the same text. Base_id and the five create, update and state names close it.
Namespace Columns
Public NotInheritable Class Cg_option
	''' <summary>
	''' The private constructor leaves access through the class name, for example
	''' Cg_option.Option_name, which returns "Option_name".
	''' </summary>
	Private Sub New()
	End Sub

	'選択肢ID
	Public Shared ReadOnly Property Option_id() As String
        Get
            Return m_Option_id
        End Get
    End Property
	''' <summary>
	''' "Option_id" is the same text as Cg_value.Option_id and Cg_value_search_view.Option_id,
	''' stored separately in each class.
	''' </summary>
	Private Shared m_Option_id As String = "Option_id"

	'選択肢名
	Public Shared ReadOnly Property Option_name() As String
        Get
            Return m_Option_name
        End Get
    End Property
	Private Shared m_Option_name As String = "Option_name"

	'表示順
	Public Shared ReadOnly Property Seq() As String
        Get
            Return m_Seq
        End Get
    End Property
	Private Shared m_Seq As String = "Seq"

	'項目ID
	Public Shared ReadOnly Property Column_id() As String
        Get
            Return m_Column_id
        End Get
    End Property
	''' <summary>
	''' Column_id and Layout_id repeat names from Cg_column and Cg_layout, letter for letter.
	''' </summary>
	Private Shared m_Column_id As String = "Column_id"

	'入力欄ID
	Public Shared ReadOnly Property Layout_id() As String
        Get
            Return m_Layout_id
        End Get
    End Property
	Private Shared m_Layout_id As String = "Layout_id"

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
	''' Fields are set before the first getter call and never reassigned here, so the returned text
	''' never changes.
	''' </summary>
	Private Shared m_Data_state As String = "Data_state"

End Class
End Namespace
