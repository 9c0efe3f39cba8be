' Holds one row of six String values that pairs a Drug_code and Drug_name with a Kwd_prm_code and
' three Wrd_ values, for use with data binding. It has no Base_id, no creation or update stamps
' and no Data_state, unlike Kwdidx_l1 and most other classes here. No single field identifies a
' row, so PrimaryID is a constant.
Imports FENDAZA.Common

Namespace Models
    ''' <summary>
    ''' Serializable makes the runtime serialize the private m_ fields by name, so renaming or
    ''' retyping one would break reading anything serialized before the change; DataObject lists the
    ''' class as a source type in data-source designers such as ObjectDataSource.
    ''' </summary>
    <Serializable(), System.ComponentModel.DataObject()> _
    Public Class KinkiReceLink_view

        Inherits Common.Model

#Region " Variables "
        'Structureが変わった場合は必ずここを確認してください
        Private m_Drug_code As String
        ''' <summary>
        ''' Every field here is a String, so codes keep their exact text, including any leading
        ''' zeros, and compare as text rather than as numbers.
        ''' </summary>
        Private m_Drug_name As String
        Private m_Kwd_prm_code As String
        Private m_Wrd_name As String
        Private m_Wrd_rece_code As String
        Private m_Wrd_rece_matching As String

#End Region

#Region " Constructors "
        ''' <summary>
        ''' Leaves all six fields at Nothing until the properties are set.
        ''' </summary>
        Public Sub New()

        End Sub

        Public Sub New(ByVal drug_code As String, _
                       ByVal drug_name As String, _
                       ByVal kwd_prm_code As String, _
                       ByVal wrd_name As String, _
                       ByVal wrd_rece_code As String, _
                       ByVal wrd_rece_matching As String)

        End Sub
#End Region

#Region " Properties "
        'Structureが変わった場合は必ずここを確認してください
        Public Property Drug_code() As String
            Get
                Return m_Drug_code
            End Get
            Set(ByVal value As String)
                ' The value is stored as given, Nothing and empty text included; no setter in this
                ' class validates or trims its input.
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

        Public Property Wrd_name() As String
            Get
                Return m_Wrd_name
            End Get
            Set(ByVal value As String)
                m_Wrd_name = value
            End Set
        End Property

        Public Property Wrd_rece_code() As String
            Get
                Return m_Wrd_rece_code
            End Get
            Set(ByVal value As String)
                m_Wrd_rece_code = value
            End Set
        End Property

        Public Property Wrd_rece_matching() As String
            Get
                Return m_Wrd_rece_matching
            End Get
            Set(ByVal value As String)
                m_Wrd_rece_matching = value
            End Set
        End Property

        ''' <summary>
        ''' With no key field, the override returns 0 for every instance, so two rows with different
        ''' drugs still report the same PrimaryID.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return 0
            End Get
        End Property

#End Region

    End Class
End Namespace
