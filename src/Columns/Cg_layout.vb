' Provides fixed name strings through shared read-only properties of a non-instantiable,
' non-inheritable class, each returning text equal to the property name. Layout_id here has the
' same text as the Layout_id names in Cg_column, Cg_option and Cg_value, and it comes with
' Layout_name, Seq, Base_id and the five closing create, update and state names.
Namespace Columns
Public NotInheritable Class Cg_layout
	''' <summary>
	''' No instance or subclass can exist, so callers write Cg_layout.Layout_name and similar.
	''' </summary>
	Private Sub New()
	End Sub

	'入力欄ID
	Public Shared ReadOnly Property Layout_id() As String
        Get
            Return m_Layout_id
        End Get
    End Property
	''' <summary>
	''' "Layout_id" matches the Layout_id strings of Cg_column, Cg_option and Cg_value, each of
	''' which keeps its own field.
	''' </summary>
	Private Shared m_Layout_id As String = "Layout_id"

	'入力欄名
	Public Shared ReadOnly Property Layout_name() As String
        Get
            Return m_Layout_name
        End Get
    End Property
	Private Shared m_Layout_name As String = "Layout_name"

	'表示順
	Public Shared ReadOnly Property Seq() As String
        Get
            Return m_Seq
        End Get
    End Property
	''' <summary>
	''' "Seq" has the same text as the Seq names of the other Columns classes that carry one.
	''' </summary>
	Private Shared m_Seq As String = "Seq"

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
	''' Shared fields are initialized before any getter is called and are not reassigned in this
	''' class.
	''' </summary>
	Private Shared m_Data_state As String = "Data_state"

End Class
End Namespace
