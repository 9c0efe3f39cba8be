' Returns fixed name strings through shared read-only properties of a class that can be neither
' instantiated nor inherited, and each string equals its property name. Custom_layout_id repeats
' the name in Cg_custom_layout with identical text, and Detail_sheet_id sits beside it. Seq,
' Base_id and the five create, update and state names follow.
Namespace Columns
Public NotInheritable Class Cg_custom_detail
	''' <summary>
	''' No instance or subclass is possible, so access goes through the class, for example
	''' Cg_custom_detail.Seq.
	''' </summary>
	Private Sub New()
	End Sub

	'ユーザ定義詳細ID
	Public Shared ReadOnly Property Custom_detail_id() As String
        Get
            Return m_Custom_detail_id
        End Get
    End Property
	''' <summary>
	''' The text equals the property name, including case, because the getter returns the field and
	''' not the member name.
	''' </summary>
	Private Shared m_Custom_detail_id As String = "Custom_detail_id"

	'ユーザ定義レイアウトID
	Public Shared ReadOnly Property Custom_layout_id() As String
        Get
            Return m_Custom_layout_id
        End Get
    End Property
	''' <summary>
	''' "Custom_layout_id" matches Cg_custom_layout.Custom_layout_id exactly, but it is stored in
	''' this class's own field.
	''' </summary>
	Private Shared m_Custom_layout_id As String = "Custom_layout_id"

	'明細シートID
	Public Shared ReadOnly Property Detail_sheet_id() As String
        Get
            Return m_Detail_sheet_id
        End Get
    End Property
	''' <summary>
	''' Detail_sheet_id differs from Basis_sheet_id in Cg_custom_layout, so the two strings must not
	''' be swapped.
	''' </summary>
	Private Shared m_Detail_sheet_id As String = "Detail_sheet_id"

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
	''' Shared fields are initialized before any getter reads them, and nothing here reassigns them.
	''' </summary>
	Private Shared m_Data_state As String = "Data_state"

End Class
End Namespace
