' Holds one display row with a drug code and only the _shu rece code and matching value. It is the
' same shape as Tekio_rece_link_level_view without the _jyu pair. It has no audit fields or
' Data_state, and each property is a direct get/set over its own private field.
Imports FENDAZA.Common.Enums

Namespace Models
    ''' <summary>
    ''' 適応レセコードマスタ／レセコード一覧表示用
    ''' </summary>
    <Serializable()> _
    <System.ComponentModel.DataObject()> _
    Public Class Tekio_rece_shu_view
        Inherits FENDAZA.Common.Model

#Region " Private Variables "
        Private m_Drug_code As String
        Private m_Wrd_rece_code_shu As String
        Private m_Wrd_rece_matching_shu As String
#End Region

#Region " Constructors "
        Public Sub New()
        End Sub
        Public Sub New( _
              ByVal drug_code As String, _
              ByVal wrd_rece_code_shu As String, _
              ByVal wrd_rece_matching_shu As String)
        End Sub
#End Region

#Region " Public Properties "
        Public Property Drug_code() As String
            Get
                Return m_Drug_code
            End Get
            Set(ByVal Value As String)
                m_Drug_code = Value
            End Set
        End Property
        Public Property Wrd_rece_code_shu() As String
            Get
                Return m_Wrd_rece_code_shu
            End Get
            Set(ByVal Value As String)
                m_Wrd_rece_code_shu = Value
            End Set
        End Property
        Public Property Wrd_rece_matching_shu() As String
            Get
                Return m_Wrd_rece_matching_shu
            End Get
            Set(ByVal Value As String)
                m_Wrd_rece_matching_shu = Value
            End Set
        End Property

        ''' <summary>
        ''' Returns 0 for every row, so rows can only be told apart by their string fields, not by
        ''' PrimaryID.
        ''' </summary>
        Public Overloads Overrides ReadOnly Property PrimaryID() As Integer
            Get
                '複合主キーであるため、この戻り値は無効です
                Return 0
            End Get
        End Property
#End Region
    End Class
End Namespace
