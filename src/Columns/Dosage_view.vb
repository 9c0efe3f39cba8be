' Lists fixed name strings for Dosage_view as shared read-only properties over private shared
' fields initialized to the property name itself. It holds every key that Dosage declares, with
' the same text, plus Kaisu, which is declared first; declaration order changes nothing about the
' values. Kaisu, Medical_code and Name also match Dosage_kaisu_view, so Columns.Dosage_view.Kaisu
' and Columns.Dosage_kaisu_view.Kaisu both yield "Kaisu".
Namespace Columns
Public NotInheritable Class Dosage_view
    ''' <summary>
    ''' Kaisu is the one key here with no Dosage counterpart; a key list built from Dosage alone
    ''' will lack it.
    ''' </summary>
    Public Shared ReadOnly Property Kaisu As String
        Get
            Return m_Kaisu
        End Get
    End Property
    ''' <summary>
    ''' The field is not ReadOnly, but it is Private and the property has no setter, so it can be
    ''' changed only from inside this class, and no statement here assigns it after the initializer.
    ''' </summary>
    Private Shared m_Kaisu As String = "Kaisu" '使用回数
    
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
    
    Public Shared ReadOnly Property Medical_category As String
        Get
            Return m_Medical_category
        End Get
    End Property
    Private Shared m_Medical_category As String = "Medical_category" '医事区分名
    
    Public Shared ReadOnly Property Kanji_digits As String
        Get
            Return m_Kanji_digits
        End Get
    End Property
    Private Shared m_Kanji_digits As String = "Kanji_digits" '漢字桁数
    
    ''' <summary>
    ''' As in Dosage, Name is a Shared member, so within Dosage_view an unqualified Name means this
    ''' property.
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
    ''' Dosage_flag returns the same "Dosage_flag" text as Dosage.Dosage_flag.
    ''' </summary>
    Public Shared ReadOnly Property Dosage_flag As String
        Get
            Return m_Dosage_flag
        End Get
    End Property
    Private Shared m_Dosage_flag As String = "Dosage_flag" '用量フラグ
    
    ''' <summary>
    ''' Private; with all members Shared there is no reason to construct one, and outside code
    ''' cannot.
    ''' </summary>
    Private Sub New()
    End Sub
End Class
End Namespace
