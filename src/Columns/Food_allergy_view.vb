' Lists the column names of a food allergy view as shared read-only strings, each identical to its
' property name. The seven names are the same strings, in the same order, as in Food_arerugi_view,
' so either class yields the same text for a given property. There are no audit names such as
' Create_date or Data_state here.
Namespace Columns
Public NotInheritable Class Food_allergy_view
     '患者ID
    Private Shared m_Patient_id As String = "Patient_id"
     '食物アレルギー（食物）コード
    Private Shared m_Food_code As String = "Food_code"
     '食物アレルギー（食物）名前
    Private Shared m_Name As String = "Name"
     '食物アレルギー（食物）食物（未報告を含む）
    Private Shared m_FoodName As String = "FoodName"
     '食物アレルギー（薬剤）医薬品コード
    Private Shared m_Drug_code As String = "Drug_code"
     '食物アレルギー（薬剤）品名及び規格
    Private Shared m_Drug_name As String = "Drug_name"
     '食物アレルギー（薬剤）主な効果効能コード
    Private Shared m_Kwd_prm_code As String = "Kwd_prm_code"

    ''' <summary>
    ''' Prevents instances; the shared properties are the only access.
    ''' </summary>
    Private Sub New()
    End Sub
    Public Shared ReadOnly Property Patient_id() As String
        Get
            Return m_Patient_id
        End Get
    End Property
    Public Shared ReadOnly Property Food_code() As String
        Get
            Return m_Food_code
        End Get
    End Property
    ''' <summary>
    ''' Name and FoodName differ only by the "Food" prefix, and each returns its own string.
    ''' </summary>
    Public Shared ReadOnly Property Name() As String
        Get
            Return m_Name
        End Get
    End Property
    Public Shared ReadOnly Property FoodName() As String
        Get
            Return m_FoodName
        End Get
    End Property
    Public Shared ReadOnly Property Drug_code() As String
        Get
            Return m_Drug_code
        End Get
    End Property
    Public Shared ReadOnly Property Drug_name() As String
        Get
            Return m_Drug_name
        End Get
    End Property
    Public Shared ReadOnly Property Kwd_prm_code() As String
        Get
            Return m_Kwd_prm_code
        End Get
    End Property


End Class
End Namespace
