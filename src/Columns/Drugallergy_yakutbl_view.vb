' Exposes four fixed name strings whose text matches Drugs.Drug_code, Drugs.Drug_name and the
' Allergy_num and Allergy_name of Drugallergy_smst, each returned by a shared getter over a
' private shared field.
Namespace Columns
Public NotInheritable Class Drugallergy_yakutbl_view
    Public Shared ReadOnly Property Drug_code As String
        Get
            Return m_Drug_code
        End Get
    End Property
    Private Shared m_Drug_code As String = "Drug_code" '薬品コード
    
    ''' <summary>
    ''' Inside this class the simple name Drug_name means this property, not the Columns.Drug_name
    ''' class.
    ''' </summary>
    Public Shared ReadOnly Property Drug_name As String
        Get
            Return m_Drug_name
        End Get
    End Property
    Private Shared m_Drug_name As String = "Drug_name" '薬品名
    
    Public Shared ReadOnly Property Allergy_num As String
        Get
            Return m_Allergy_num
        End Get
    End Property
    Private Shared m_Allergy_num As String = "Allergy_num" 'アレルギーList No
    
    Public Shared ReadOnly Property Allergy_name As String
        Get
            Return m_Allergy_name
        End Get
    End Property
    Private Shared m_Allergy_name As String = "Allergy_name" 'アレルギー名
    
    Private Sub New()
    End Sub
End Class
End Namespace
