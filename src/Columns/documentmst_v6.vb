' Provides fixed name strings for Documentmst_v6 as shared read-only properties, each returning a
' private shared field initialized to text equal to the property name. Visual Basic identifiers
' ignore case, so Columns.documentmst_v6 names this same type. Apart from Base_id and the audit
' keys, its strings share no text with Document, so Document.Document_id and this class's
' Document_type are unrelated keys.
Namespace Columns
Public NotInheritable Class Documentmst_v6
    ''' <summary>
    ''' Document_type and Type_name are separate keys; exact comparison keeps "Document_type" from
    ''' matching "Type_name".
    ''' </summary>
    Public Shared ReadOnly Property Document_type As String
        Get
            Return m_Document_type
        End Get
    End Property
    Private Shared m_Document_type As String = "Document_type" 'ドキュメントタイプ
    
    ''' <summary>
    ''' Document_seq differs from the plain "Seq" key used by Document and Dosage.
    ''' </summary>
    Public Shared ReadOnly Property Document_seq As String
        Get
            Return m_Document_seq
        End Get
    End Property
    Private Shared m_Document_seq As String = "Document_seq" '個別区分
    
    Public Shared ReadOnly Property Document_name As String
        Get
            Return m_Document_name
        End Get
    End Property
    Private Shared m_Document_name As String = "Document_name" 'ドキュメント名
    
    Public Shared ReadOnly Property Insurance_flg As String
        Get
            Return m_Insurance_flg
        End Get
    End Property
    Private Shared m_Insurance_flg As String = "Insurance_flg" '指定保険
    
    Public Shared ReadOnly Property Dentistry_kbn As String
        Get
            Return m_Dentistry_kbn
        End Get
    End Property
    Private Shared m_Dentistry_kbn As String = "Dentistry_kbn" '診療科区分
    
    ''' <summary>
    ''' Remark_only_flg is not the same key as Remark in Drug_name and Drugs_generic.
    ''' </summary>
    Public Shared ReadOnly Property Remark_only_flg As String
        Get
            Return m_Remark_only_flg
        End Get
    End Property
    Private Shared m_Remark_only_flg As String = "Remark_only_flg" '備考のみフラグ
    
    ''' <summary>
    ''' Karte_kbn, Karte_color and Karte_type are three independent keys; Karte_type and Type_name
    ''' are unrelated strings despite the shared word.
    ''' </summary>
    Public Shared ReadOnly Property Karte_kbn As String
        Get
            Return m_Karte_kbn
        End Get
    End Property
    Private Shared m_Karte_kbn As String = "Karte_kbn" 'カルテ区分
    
    Public Shared ReadOnly Property Karte_color As String
        Get
            Return m_Karte_color
        End Get
    End Property
    Private Shared m_Karte_color As String = "Karte_color" 'カルテ色
    
    Public Shared ReadOnly Property Type_name As String
        Get
            Return m_Type_name
        End Get
    End Property
    Private Shared m_Type_name As String = "Type_name" 'タイプ名
    
    Public Shared ReadOnly Property Karte_type As String
        Get
            Return m_Karte_type
        End Get
    End Property
    Private Shared m_Karte_type As String = "Karte_type" 'カルテタイプ区分
    
    Public Shared ReadOnly Property Base_id As String
        Get
            Return m_Base_id
        End Get
    End Property
    Private Shared m_Base_id As String = "Base_id" '紐付
    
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
    ''' Private; with only Shared members there is nothing for an instance to hold, and outside code
    ''' cannot make one.
    ''' </summary>
    Private Sub New()
    End Sub
End Class
End Namespace
