' Provides fixed name strings through shared read-only properties on a class that cannot be
' instantiated or inherited, each equal to its property's name. Column_id recurs in Cg_option and
' Cg_value, and Layout_id recurs in Cg_layout, Cg_option and Cg_value, all with the same text but
' separate fields. The five create, update and state names close it.
Namespace Columns
Public NotInheritable Class Cg_column
	''' <summary>
	''' The private constructor means callers use the class name, for example Cg_column.Must, which
	''' returns "Must".
	''' </summary>
	Private Sub New()
	End Sub

	'項目ID
	Public Shared ReadOnly Property Column_id() As String
        Get
            Return m_Column_id
        End Get
    End Property
	''' <summary>
	''' "Column_id" here has the same text as in Cg_option and Cg_value. Changing one class's string
	''' leaves the others unchanged.
	''' </summary>
	Private Shared m_Column_id As String = "Column_id"

	'項目名
	Public Shared ReadOnly Property Column_name() As String
        Get
            Return m_Column_name
        End Get
    End Property
	Private Shared m_Column_name As String = "Column_name"

	'項目幅
	Public Shared ReadOnly Property Column_width() As String
        Get
            Return m_Column_width
        End Get
    End Property
	Private Shared m_Column_width As String = "Column_width"

	'項目型
	Public Shared ReadOnly Property Column_type() As String
        Get
            Return m_Column_type
        End Get
    End Property
	''' <summary>
	''' Column_type and Column_format are distinct strings, and the class attaches no type or format
	''' rule to either one.
	''' </summary>
	Private Shared m_Column_type As String = "Column_type"

	'入力形式
	Public Shared ReadOnly Property Column_format() As String
        Get
            Return m_Column_format
        End Get
    End Property
	Private Shared m_Column_format As String = "Column_format"

	'必須
	Public Shared ReadOnly Property Must() As String
        Get
            Return m_Must
        End Get
    End Property
	''' <summary>
	''' "Must" is only a name string. The class neither enforces nor checks anything about required
	''' input.
	''' </summary>
	Private Shared m_Must As String = "Must"

	'表示順
	Public Shared ReadOnly Property Seq() As String
        Get
            Return m_Seq
        End Get
    End Property
	Private Shared m_Seq As String = "Seq"

	'入力欄ID
	Public Shared ReadOnly Property Layout_id() As String
        Get
            Return m_Layout_id
        End Get
    End Property
	''' <summary>
	''' "Layout_id" matches Cg_layout.Layout_id and the Layout_id names in Cg_option and Cg_value.
	''' </summary>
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
	''' Fields are initialized before the first getter call and never reassigned here, so each read
	''' returns the same text.
	''' </summary>
	Private Shared m_Data_state As String = "Data_state"

End Class
End Namespace
