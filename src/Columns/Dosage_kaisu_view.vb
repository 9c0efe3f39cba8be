' Gives three fixed name strings, Medical_code, Name and Kaisu, each returned by a shared getter
' and matching the same-named properties of Dosage_view, so one key set reads either shape.
Namespace Columns
Public NotInheritable Class Dosage_kaisu_view
    Public Shared ReadOnly Property Medical_code As String
        Get
            Return m_Medical_code
        End Get
    End Property
    Private Shared m_Medical_code As String = "Medical_code" '医事コード
    
    Public Shared ReadOnly Property Name As String
        Get
            Return m_Name
        End Get
    End Property
    Private Shared m_Name As String = "Name" '用量名
    
    Public Shared ReadOnly Property Kaisu As String
        Get
            Return m_Kaisu
        End Get
    End Property
    Private Shared m_Kaisu As String = "Kaisu" '使用回数
    
    Private Sub New()
    End Sub
End Class
End Namespace
