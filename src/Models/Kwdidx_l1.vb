' Holds one record of seven String Kwd_ fields plus Base_id, creation and update stamps and
' Data_state, each behind a plain get/set property. Kwd_prm_code also appears as a String in
' Kwdidx_l1_17 and KinkiReceLink_view, and Kwd_wrd_code in Kwdidx_l1_17 and Kwdidx_j1_123, so
' values pass between those classes without conversion. No single field identifies a record, so
' PrimaryID is a constant.
Imports FENDAZA.Common

Namespace Models
    ''' <summary>
    ''' Serializable makes each of the thirteen private fields part of the serialized form, keyed by
    ''' field name, so renaming one changes that form; DataObject lets designers offer the class as
    ''' a data source.
    ''' </summary>
    <Serializable(), System.ComponentModel.DataObject()> _
    Public Class Kwdidx_l1

        Inherits Common.Model

#Region " Variables "
        'Structureが変わった場合は必ずここを確認してください
        Private m_Kwd_bunsho_no As String
        ''' <summary>
        ''' Every Kwd_ field is a String, including the ones whose names end in _no, so sorting and
        ''' comparing them is textual: "2" comes after "10" unless the text is zero-padded.
        ''' </summary>
        Private m_Kwd_kubun_code As String
        Private m_Kwd_bunsetu_no As String
        Private m_Kwd_occurs_no As String
        ''' <summary>
        ''' Same name and type as the Kwd_prm_code of Kwdidx_l1_17 and KinkiReceLink_view, so a
        ''' value can be copied across unchanged.
        ''' </summary>
        Private m_Kwd_prm_code As String
        ''' <summary>
        ''' Same name and type as the Kwd_wrd_code of Kwdidx_l1_17 and Kwdidx_j1_123.
        ''' </summary>
        Private m_Kwd_wrd_code As String
        ''' <summary>
        ''' A free String with no length or content limit applied here; whatever the caller sets is
        ''' returned unchanged.
        ''' </summary>
        Private m_Kwd_data As String
        ''' <summary>
        ''' Integer with no range check; 0 is also the unset default, so a stored 0 and a value
        ''' never set look the same.
        ''' </summary>
        Private m_Base_id As Integer
        ''' <summary>
        ''' An unset stamp holds Date.MinValue, because Date is a value type and cannot be Nothing.
        ''' </summary>
        Private m_Create_date As Date
        Private m_Create_user_id As Integer
        Private m_Update_date As Date
        Private m_Update_user_id As Integer
        ''' <summary>
        ''' Typed as Enums.DataState; it holds that type's default value until a caller sets it.
        ''' </summary>
        Private m_Data_state As Enums.DataState

#End Region

#Region " Constructors "
        ''' <summary>
        ''' Leaves the seven strings at Nothing, the integers at 0, the dates at Date.MinValue and
        ''' Data_state at its default.
        ''' </summary>
        Public Sub New()

        End Sub

        Public Sub New(ByVal kwd_bunsho_no As String, _
                       ByVal kwd_kubun_code As String, _
                       ByVal kwd_bunsetu_no As String, _
                       ByVal kwd_occurs_no As String, _
                       ByVal kwd_prm_code As String, _
                       ByVal kwd_wrd_code As String, _
                       ByVal kwd_data As String, _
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
        Public Property Kwd_bunsho_no() As String
            Get
                Return m_Kwd_bunsho_no
            End Get
            Set(ByVal value As String)
                m_Kwd_bunsho_no = value
            End Set
        End Property

        Public Property Kwd_kubun_code() As String
            Get
                Return m_Kwd_kubun_code
            End Get
            Set(ByVal value As String)
                m_Kwd_kubun_code = value
            End Set
        End Property

        Public Property Kwd_bunsetu_no() As String
            Get
                Return m_Kwd_bunsetu_no
            End Get
            Set(ByVal value As String)
                m_Kwd_bunsetu_no = value
            End Set
        End Property

        Public Property Kwd_occurs_no() As String
            Get
                Return m_Kwd_occurs_no
            End Get
            Set(ByVal value As String)
                m_Kwd_occurs_no = value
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

        Public Property Kwd_wrd_code() As String
            Get
                Return m_Kwd_wrd_code
            End Get
            Set(ByVal value As String)
                m_Kwd_wrd_code = value
            End Set
        End Property

        Public Property Kwd_data() As String
            Get
                Return m_Kwd_data
            End Get
            Set(ByVal value As String)
                ' Stored without copying or trimming; like every setter here it accepts Nothing.
                m_Kwd_data = value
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
        ''' Returns 0 for every record, since none of the Kwd_ fields alone identifies one; code
        ''' keyed on PrimaryID sees all records as equal.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return 0
            End Get
        End Property

#End Region

    End Class
End Namespace
