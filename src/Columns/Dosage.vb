' Holds fixed name strings for Dosage as shared read-only properties, each getter returning a
' private shared field initialized to text identical to the property name. Dosage_view repeats
' every key here with the same text and adds Kaisu, while Dosage_free and Dosage_kaisu_view share
' Medical_code and Name, so the same literal can come from several classes. A caller gets
' Columns.Dosage.Medical_code as "Medical_code" without creating anything.
Namespace Columns
Public NotInheritable Class Dosage
    Public Shared ReadOnly Property Medical_code As String
        Get
            Return m_Medical_code
        End Get
    End Property
    Private Shared m_Medical_code As String = "Medical_code" '医事コード
    
    Public Shared ReadOnly Property Medical_division As String
        Get
            Return m_Medical_division
        End Get
    End Property
    Private Shared m_Medical_division As String = "Medical_division" '医事区分
    
    ''' <summary>
    ''' Medical_category and Medical_division are separate strings, so swapping the two properties
    ''' gives a key that still exists but names the other value.
    ''' </summary>
    Public Shared ReadOnly Property Medical_category As String
        Get
            Return m_Medical_category
        End Get
    End Property
    Private Shared m_Medical_category As String = "Medical_category" '医事区分名
    
    ''' <summary>
    ''' Kanji_digits sits beside Name and Kana_digits beside Kana, but nothing in the code links
    ''' them; each is an independent key.
    ''' </summary>
    Public Shared ReadOnly Property Kanji_digits As String
        Get
            Return m_Kanji_digits
        End Get
    End Property
    Private Shared m_Kanji_digits As String = "Kanji_digits" '漢字桁数
    
    ''' <summary>
    ''' Name is a Shared member of this class, so inside Dosage an unqualified Name resolves to this
    ''' property before any outer symbol.
    ''' </summary>
    Public Shared ReadOnly Property Name As String
        Get
            Return m_Name
        End Get
    End Property
    Private Shared m_Name As String = "Name" '用量名
    
    Public Shared ReadOnly Property Kana_digits As String
        Get
            Return m_Kana_digits
        End Get
    End Property
    Private Shared m_Kana_digits As String = "Kana_digits" 'カナ桁数
    
    Public Shared ReadOnly Property Kana As String
        Get
            Return m_Kana
        End Get
    End Property
    Private Shared m_Kana As String = "Kana" 'カナ
    
    Public Shared ReadOnly Property Start_date As String
        Get
            Return m_Start_date
        End Get
    End Property
    Private Shared m_Start_date As String = "Start_date" '適用開始日
    
    Public Shared ReadOnly Property End_date As String
        Get
            Return m_End_date
        End Get
    End Property
    Private Shared m_End_date As String = "End_date" '終了日
    
    Public Shared ReadOnly Property Hidden_flag As String
        Get
            Return m_Hidden_flag
        End Get
    End Property
    Private Shared m_Hidden_flag As String = "Hidden_flag" '非表示フラグ
    
    Public Shared ReadOnly Property Seq As String
        Get
            Return m_Seq
        End Get
    End Property
    Private Shared m_Seq As String = "Seq" '順番
    
    Public Shared ReadOnly Property Create_date As String
        Get
            Return m_Create_date
        End Get
    End Property
    Private Shared m_Create_date As String = "Create_date" '作成日時
    
    Public Shared ReadOnly Property Create_user_id As String
        Get
            Return m_Create_user_id
        End Get
    End Property
    Private Shared m_Create_user_id As String = "Create_user_id" '作成者ID
    
    Public Shared ReadOnly Property Update_date As String
        Get
            Return m_Update_date
        End Get
    End Property
    Private Shared m_Update_date As String = "Update_date" '更新日時
    
    Public Shared ReadOnly Property Update_user_id As String
        Get
            Return m_Update_user_id
        End Get
    End Property
    Private Shared m_Update_user_id As String = "Update_user_id" '更新者ID
    
    Public Shared ReadOnly Property Data_state As String
        Get
            Return m_Data_state
        End Get
    End Property
    Private Shared m_Data_state As String = "Data_state" 'データステータス
    
    ''' <summary>
    ''' Dosage_flag is declared after Data_state, away from Hidden_flag; its place in the class has
    ''' no effect on lookups by the returned text.
    ''' </summary>
    Public Shared ReadOnly Property Dosage_flag As String
        Get
            Return m_Dosage_flag
        End Get
    End Property
    Private Shared m_Dosage_flag As String = "Dosage_flag" '用量フラグ
    
    Private Sub New()
    End Sub
End Class
End Namespace
