' Exposes fixed name strings through shared read-only properties on a class that cannot be created
' or inherited, each identical to its property name. Custom_layout_id also appears in
' Cg_custom_detail with the same text. Here it sits with Custom_layout_name, Basis_sheet_id, Seq,
' Base_id and the closing create, update and state names.
Namespace Columns
Public NotInheritable Class Cg_custom_layout
	''' <summary>
	''' The private constructor and NotInheritable mean the names are read as
	''' Cg_custom_layout.Custom_layout_name and similar.
	''' </summary>
	Private Sub New()
	End Sub

	'ユーザ定義レイアウトID
	Public Shared ReadOnly Property Custom_layout_id() As String
        Get
            Return m_Custom_layout_id
        End Get
    End Property
	''' <summary>
	''' "Custom_layout_id" is spelled the same as in Cg_custom_detail, but each class holds its own
	''' copy.
	''' </summary>
	Private Shared m_Custom_layout_id As String = "Custom_layout_id"

	'ユーザ定義レイアウト名
	Public Shared ReadOnly Property Custom_layout_name() As String
        Get
            Return m_Custom_layout_name
        End Get
    End Property
	Private Shared m_Custom_layout_name As String = "Custom_layout_name"

	'基本シートID
	Public Shared ReadOnly Property Basis_sheet_id() As String
        Get
            Return m_Basis_sheet_id
        End Get
    End Property
	''' <summary>
	''' "Basis_sheet_id" is distinct from Cg_custom_detail's "Detail_sheet_id".
	''' </summary>
	Private Shared m_Basis_sheet_id As String = "Basis_sheet_id"

	'表示順
	Public Shared ReadOnly Property Seq() As String
        Get
            Return m_Seq
        End Get
    End Property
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
	''' Fields get their text before the first getter runs and keep it, since the class never
	''' assigns them again.
	''' </summary>
	Private Shared m_Data_state As String = "Data_state"

End Class
End Namespace
