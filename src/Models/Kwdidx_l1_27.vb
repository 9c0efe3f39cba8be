' Holds one record pairing two String codes, Kwd_prm_code1 and Kwd_prm_code2, with a
' Kwd_bunsho_no, plus the Base_id, creation and update stamps and Data_state. Kwdidx_l1_27_joken
' repeats these fields and adds Jokenflag and Bunsho, so values move between the two classes field
' for field. Properties are plain get/set pairs and PrimaryID is a constant, since no single field
' identifies a record.
Imports FENDAZA.Common

Namespace Models
    ''' <summary>
    ''' Serializable serializes the nine private fields by name; DataObject lets data-source
    ''' designers list the class.
    ''' </summary>
    <Serializable(), System.ComponentModel.DataObject()> _
    Public Class Kwdidx_l1_27

        Inherits Common.Model

#Region " Variables "
        'Structureが変わった場合は必ずここを確認してください
        Private m_Kwd_prm_code1 As String
        ''' <summary>
        ''' Nothing in this class orders or compares the two codes, so a record holding (A, B) and
        ''' one holding (B, A) differ to any code that compares fields.
        ''' </summary>
        Private m_Kwd_prm_code2 As String
        ''' <summary>
        ''' Kept as a String, so comparisons are textual: "10" sorts before "9" unless the text is
        ''' zero-padded.
        ''' </summary>
        Private m_Kwd_bunsho_no As String
        ''' <summary>
        ''' Integer with no range check; 0 is both a possible value and the unset default.
        ''' </summary>
        Private m_Base_id As Integer
        ''' <summary>
        ''' Date is a value type, so an unset stamp is Date.MinValue rather than Nothing.
        ''' </summary>
        Private m_Create_date As Date
        Private m_Create_user_id As Integer
        Private m_Update_date As Date
        Private m_Update_user_id As Integer
        ''' <summary>
        ''' Typed as Enums.DataState; until set it holds that type's default.
        ''' </summary>
        Private m_Data_state As Enums.DataState

#End Region

#Region " Constructors "
        ''' <summary>
        ''' Leaves the three strings at Nothing, the integers at 0, the dates at Date.MinValue and
        ''' Data_state at its default.
        ''' </summary>
        Public Sub New()

        End Sub

        Public Sub New(ByVal kwd_prm_code1 As String, _
                       ByVal kwd_prm_code2 As String, _
                       ByVal kwd_bunsho_no As String, _
                       ByVal base_id As Integer, _
                       ByVal create_date As Date, _
                       ByVal create_user_id As Integer, _
                       ByVal update_date As Date, _
                       ByVal update_user_id As Integer, _
                       ByVal data_state As Enums.DataState)

        End Sub
#End Region

#Region " Properties "
        'Structureが変わった場合は必ずここを確認してください
        Public Property Kwd_prm_code1() As String
            Get
                Return m_Kwd_prm_code1
            End Get
            Set(ByVal value As String)
                ' Stored as given, with no check that it differs from Kwd_prm_code2.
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

        Public Property Base_id() As Integer
            Get
                Return m_Base_id
            End Get
            Set(ByVal value As Integer)
                m_Base_id = value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return m_Create_date
            End Get
            Set(ByVal value As Date)
                m_Create_date = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return m_Create_user_id
            End Get
            Set(ByVal value As Integer)
                m_Create_user_id = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return m_Update_date
            End Get
            Set(ByVal value As Date)
                m_Update_date = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(ByVal value As Integer)
                m_Update_user_id = value
            End Set
        End Property

        Public Property Data_state() As Enums.DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal value As Enums.DataState)
                m_Data_state = value
            End Set
        End Property

        ''' <summary>
        ''' Returns 0 for every instance; the code pair and Kwd_bunsho_no do not feed into it.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return 0
            End Get
        End Property

#End Region

    End Class
End Namespace
