' Carries one row of a drug code and drug name beside an allergy number and allergy name, with no
' audit fields or row state; each property just stores and returns its own field.
Namespace Models
''' <summary>
''' Drugallergy_yakutbl_viewモデルクラス
''' </summary>
<System.Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Drugallergy_yakutbl_view
    Inherits FENDAZA.Common.Model

#Region " コンストラクタ定義 "

    Public Sub New()
    End Sub


    Public Sub New(ByVal drug_code As String, ByVal drug_name As String, ByVal allergy_num As Integer, ByVal allergy_name As String)
    End Sub

#End Region

#Region " プロパティ定義 "

    Private m_Drug_code As String
    Public Property Drug_code() As String
        Get
            Return m_Drug_code
        End Get
        Set(ByVal Value As String)
            m_Drug_code = Value
        End Set
    End Property

    Private m_Drug_name As String
    Public Property Drug_name() As String
        Get
            Return m_Drug_name
        End Get
        Set(ByVal Value As String)
            m_Drug_name = Value
        End Set
    End Property

    ''' <summary>
    ''' Allergy_num has the same Integer type as the same-named field on Drugallergy_smst and
    ''' Drugallergy_yakutbl, so values compare directly.
    ''' </summary>
    Private m_Allergy_num As Integer
    Public Property Allergy_num() As Integer
        Get
            Return m_Allergy_num
        End Get
        Set(ByVal Value As Integer)
            m_Allergy_num = Value
        End Set
    End Property

    Private m_Allergy_name As String
    Public Property Allergy_name() As String
        Get
            Return m_Allergy_name
        End Get
        Set(ByVal Value As String)
            m_Allergy_name = Value
        End Set
    End Property

#End Region

#Region " メソッド定義 "

    ''' <summary>
    ''' Fixed at 0, since the row has no integer id of its own.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return 0
        End Get
    End Property

#End Region

End Class
End Namespace
