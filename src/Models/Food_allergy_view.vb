' Carries one flat row of food and drug information for a patient: a food code and names, a drug
' code and name, and Kwd_prm_code. Unlike most models here it has no base or audit fields, no
' Data_state and no property marked as key. PrimaryID is a fixed constant, so it carries no
' identity.
Namespace Models
<System.Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Food_allergy_view
    Inherits Common.Model
    ''' <summary>
    ''' Patient_id is the only numeric field. The food and drug codes are strings, so leading zeros
    ''' and non-digit characters are kept exactly as supplied.
    ''' </summary>
    Private m_Patient_id As Integer
    Private m_Food_code As String
    Private m_Name As String
    ''' <summary>
    ''' FoodName and Name are separate strings. Nothing here ties either one to Food_code or keeps
    ''' them consistent.
    ''' </summary>
    Private m_FoodName As String
    ''' <summary>
    ''' Drug_code and Drug_name may be set independently, so either may be Nothing while the other
    ''' holds text.
    ''' </summary>
    Private m_Drug_code As String
    Private m_Drug_name As String
    Private m_Kwd_prm_code As String

    Public Sub New()

    End Sub

    Public Sub New(ByVal patient_id As Integer, ByVal food_code As String, ByVal name As String, ByVal FoodName As String, ByVal drug_code As String, ByVal drug_name As String, ByVal kwd_prm_code As String)

    End Sub

    Public Property Patient_id() As Integer
        Get
            Return m_Patient_id
        End Get
        Set(ByVal value As Integer)
            m_Patient_id = value
        End Set
    End Property

    Public Property Food_code() As String
        Get
            Return m_Food_code
        End Get
        Set(ByVal value As String)
            m_Food_code = value
        End Set
    End Property

    Public Property Name() As String
        Get
            Return m_Name
        End Get
        Set(ByVal value As String)
            m_Name = value
        End Set
    End Property

    Public Property FoodName() As String
        Get
            Return m_FoodName
        End Get
        Set(ByVal value As String)
            m_FoodName = value
        End Set
    End Property

    Public Property Drug_code() As String
        Get
            Return m_Drug_code
        End Get
        Set(ByVal value As String)
            m_Drug_code = value
        End Set
    End Property

    Public Property Drug_name() As String
        Get
            Return m_Drug_name
        End Get
        Set(ByVal value As String)
            m_Drug_name = value
        End Set
    End Property

    Public Property Kwd_prm_code() As String
        Get
            Return m_Kwd_prm_code
        End Get
        Set(ByVal value As String)
            m_Kwd_prm_code = value
        End Set
    End Property

    ''' <summary>
    ''' Returns 0 for every instance, so PrimaryID cannot distinguish two rows of this view.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID As Integer
        Get
            Return 0
        End Get
    End Property

End Class
End Namespace
