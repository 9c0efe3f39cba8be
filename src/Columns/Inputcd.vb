' Gives the fifteen column names of an input code table as shared read-only strings, each equal to
' its property name. The class has no instance data, and each property returns its private shared
' field. It shares Input_code, Set_code, Start_date, End_date, Base_id and the audit names with
' Inputset, so the same property on both classes returns equal text. Unlike the other column
' classes, Data_state is not its last entry.
Namespace Columns
Public NotInheritable Class Inputcd
     '入力コード区分
    Private Shared m_Code_category As String = "Code_category"
     '入力コード
    Private Shared m_Input_code As String = "Input_code"
     '診療区分
    Private Shared m_Medical_division As String = "Medical_division"
     'セットコード
    Private Shared m_Set_code As String = "Set_code"
     '表示番号
    Private Shared m_Disp_no As String = "Disp_no"
     '表示名称
    Private Shared m_Disp_name As String = "Disp_name"
     '開始日付
    Private Shared m_Start_date As String = "Start_date"
     '終了日付
    Private Shared m_End_date As String = "End_date"
     '事業所ID
    Private Shared m_Base_id As String = "Base_id"
     '作成日付
    Private Shared m_Create_date As String = "Create_date"
     '作成者ID
    Private Shared m_Create_user_id As String = "Create_user_id"
     '更新日付
    Private Shared m_Update_date As String = "Update_date"
     '更新者ID
    Private Shared m_Update_user_id As String = "Update_user_id"
     'データ状態
    Private Shared m_Data_state As String = "Data_state"
     '用量フラグ
    Private Shared m_Dosage_flag As String = "Dosage_flag"

    ''' <summary>
    ''' Private constructor; the class exists only for its shared properties.
    ''' </summary>
    Private Sub New()
    End Sub
    Public Shared ReadOnly Property Code_category() As String
        Get
            Return m_Code_category
        End Get
    End Property
    Public Shared ReadOnly Property Input_code() As String
        Get
            Return m_Input_code
        End Get
    End Property
    ''' <summary>
    ''' Returns "Medical_division". Inputset has Input_division instead, so the two division names
    ''' are different strings.
    ''' </summary>
    Public Shared ReadOnly Property Medical_division() As String
        Get
            Return m_Medical_division
        End Get
    End Property
    ''' <summary>
    ''' Set_code returns the same string as Inputset.Set_code.
    ''' </summary>
    Public Shared ReadOnly Property Set_code() As String
        Get
            Return m_Set_code
        End Get
    End Property
    ''' <summary>
    ''' Disp_no and Disp_name are separate names and return "Disp_no" and "Disp_name".
    ''' </summary>
    Public Shared ReadOnly Property Disp_no() As String
        Get
            Return m_Disp_no
        End Get
    End Property
    Public Shared ReadOnly Property Disp_name() As String
        Get
            Return m_Disp_name
        End Get
    End Property
    Public Shared ReadOnly Property Start_date() As String
        Get
            Return m_Start_date
        End Get
    End Property
    Public Shared ReadOnly Property End_date() As String
        Get
            Return m_End_date
        End Get
    End Property
    Public Shared ReadOnly Property Base_id() As String
        Get
            Return m_Base_id
        End Get
    End Property
    Public Shared ReadOnly Property Create_date() As String
        Get
            Return m_Create_date
        End Get
    End Property
    Public Shared ReadOnly Property Create_user_id() As String
        Get
            Return m_Create_user_id
        End Get
    End Property
    Public Shared ReadOnly Property Update_date() As String
        Get
            Return m_Update_date
        End Get
    End Property
    Public Shared ReadOnly Property Update_user_id() As String
        Get
            Return m_Update_user_id
        End Get
    End Property
    Public Shared ReadOnly Property Data_state() As String
        Get
            Return m_Data_state
        End Get
    End Property
    ''' <summary>
    ''' Dosage_flag is declared after Data_state, so it is the last field and property rather than
    ''' part of the usual audit tail. This matters when matching these names against an ordered
    ''' column list.
    ''' </summary>
    Public Shared ReadOnly Property Dosage_flag() As String
        Get
            Return m_Dosage_flag
        End Get
    End Property

End Class
End Namespace
