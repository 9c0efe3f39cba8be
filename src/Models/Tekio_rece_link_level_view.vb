' Holds one read-side row that pairs a drug code with two rece code and matching values, one
' suffixed _shu and one suffixed _jyu. Unlike the table models, it has no Base_id, audit fields or
' Data_state, so nothing here records who created or changed a row. Each property is a direct
' get/set over its own private field. PrimaryID returns 0 for every instance, so rows cannot be
' told apart through it.
Imports FENDAZA.Common.Enums

Namespace Models
    ''' <summary>
    ''' 適応レセコードマスタ：レセコード紐付レベル指定用モデル
    ''' </summary>
    <Serializable()> _
    <System.ComponentModel.DataObject()> _
    Public Class Tekio_rece_link_level_view
        Inherits FENDAZA.Common.Model

#Region " Private Variables "
        ''' <summary>
        ''' String key shared with Tekio_rece_shu_view, where the same three _shu fields also
        ''' appear.
        ''' </summary>
        Private m_Drug_code As String
        ''' <summary>
        ''' The _shu and _jyu fields are independent strings. Nothing here requires both to be set
        ''' or keeps them consistent.
        ''' </summary>
        Private m_Wrd_rece_code_shu As String
        Private m_Wrd_rece_code_jyu As String
        Private m_Wrd_rece_matching_shu As String
        Private m_Wrd_rece_matching_jyu As String
#End Region

#Region " Constructors "
        Public Sub New()
        End Sub
        Public Sub New(ByVal drug_code As String, ByVal wrd_rece_code_shu As String, ByVal wrd_rece_code_jyu As String, ByVal wrd_rece_matching_shu As String, ByVal wrd_rece_matching_jyu As String)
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
        Public Property Wrd_rece_code_jyu() As String
            Get
                Return m_Wrd_rece_code_jyu
            End Get
            Set(ByVal Value As String)
                m_Wrd_rece_code_jyu = Value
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
        Public Property Wrd_rece_matching_jyu() As String
            Get
                Return m_Wrd_rece_matching_jyu
            End Get
            Set(ByVal Value As String)
                m_Wrd_rece_matching_jyu = Value
            End Set
        End Property

        ''' <summary>
        ''' Every instance returns 0, so any identity check through the base class has to use the
        ''' string fields instead.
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
