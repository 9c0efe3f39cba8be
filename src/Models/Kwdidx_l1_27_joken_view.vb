' Holds one row of seven values: a Drug_code and Drug_name beside the Kwd_prm_code1,
' Kwd_prm_code2, Kwd_bunsho_no, Jokenflag and Bunsho fields of Kwdidx_l1_27_joken. Unlike that
' class it has no Base_id, no creation or update stamps and no Data_state. With no id field,
' PrimaryID is a constant.
Imports FENDAZA.Common

Namespace Models
    ''' <summary>
    ''' Serializable serializes the seven private fields by name; DataObject lets data-source
    ''' designers offer the class.
    ''' </summary>
    <Serializable(), System.ComponentModel.DataObject()> _
    Public Class Kwdidx_l1_27_joken_view

        Inherits Common.Model

#Region " Variables "
        'Structureが変わった場合は必ずここを確認してください
        Private m_Drug_code As String
        ''' <summary>
        ''' Drug_code and Drug_name are separate Strings; nothing here checks that they belong
        ''' together.
        ''' </summary>
        Private m_Drug_name As String
        Private m_Kwd_prm_code1 As String
        Private m_Kwd_prm_code2 As String
        Private m_Kwd_bunsho_no As String
        ''' <summary>
        ''' Integer as in Kwdidx_l1_27_joken, so values copy across without conversion; any Integer
        ''' is accepted and 0 is the unset default.
        ''' </summary>
        Private m_Jokenflag As Integer
        ''' <summary>
        ''' An unbounded String that holds Nothing until set.
        ''' </summary>
        Private m_Bunsho As String

#End Region

#Region " Constructors "
        ''' <summary>
        ''' Leaves the six strings at Nothing and Jokenflag at 0.
        ''' </summary>
        Public Sub New()

        End Sub

        Public Sub New(ByVal drug_code As String, _
                       ByVal drug_name As String, _
                       ByVal kwd_prm_code1 As String, _
                       ByVal kwd_prm_code2 As String, _
                       ByVal kwd_bunsho_no As String, _
                       ByVal jokenflag As Integer, _
                       ByVal bunsho As String)

        End Sub
#End Region

#Region " Properties "
        'Structureが変わった場合は必ずここを確認してください
        Public Property Drug_code() As String
            Get
                Return m_Drug_code
            End Get
            Set(ByVal value As String)
                ' Stored as given; no setter in this class validates or trims.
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

        Public Property Kwd_prm_code1() As String
            Get
                Return m_Kwd_prm_code1
            End Get
            Set(ByVal value As String)
                m_Kwd_prm_code1 = value
            End Set
        End Property

        Public Property Kwd_prm_code2() As String
            Get
                Return m_Kwd_prm_code2
            End Get
            Set(ByVal value As String)
                m_Kwd_prm_code2 = value
            End Set
        End Property

        Public Property Kwd_bunsho_no() As String
            Get
                Return m_Kwd_bunsho_no
            End Get
            Set(ByVal value As String)
                m_Kwd_bunsho_no = value
            End Set
        End Property

        Public Property Jokenflag() As Integer
            Get
                Return m_Jokenflag
            End Get
            Set(ByVal value As Integer)
                m_Jokenflag = value
            End Set
        End Property

        Public Property Bunsho() As String
            Get
                Return m_Bunsho
            End Get
            Set(ByVal value As String)
                m_Bunsho = value
            End Set
        End Property

        ''' <summary>
        ''' Returns 0 for every row, so two rows for different drugs report the same PrimaryID.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return 0
            End Get
        End Property

#End Region

    End Class
End Namespace
