Imports System
Imports FENDAZA.Common.Enums

Namespace Models

    ''' <summary>
    ''' 外部施設：テンプレートマスター
    ''' </summary>
    <Serializable()> _
    <System.ComponentModel.DataObject()> _
    Public Class Templatemst_v6
        Inherits FENDAZA.Common.Model

#Region " Private Variables "
        ''' <summary>
        ''' Only Template_code takes part in PrimaryID and carries the key attribute. Template_seq
        ''' is a separate Integer.
        ''' </summary>
        Private m_Template_code As Integer
        ''' <summary>
        ''' Template_seq is not part of PrimaryID. Code that keys a dictionary on PrimaryID keeps
        ''' one entry per Template_code. For example, code 5 with seq 1 and code 5 with seq 2 both
        ''' map to key 5.
        ''' </summary>
        Private m_Template_seq As Integer
        ''' <summary>
        ''' Template_name is stored as given and stays Nothing until set.
        ''' </summary>
        Private m_Template_name As String
        ''' <summary>
        ''' Jpg_image_no and Pnp_image_no read 0 when unset, with no separate marker for a record
        ''' without an image number.
        ''' </summary>
        Private m_Jpg_image_no As Integer
        ''' <summary>
        ''' Pnp_image_no is independent of Jpg_image_no. Either one can be set while the other stays
        ''' 0.
        ''' </summary>
        Private m_Pnp_image_no As Integer
        ''' <summary>
        ''' Clinic_kb is a String. This class checks it against no set of allowed values.
        ''' </summary>
        Private m_Clinic_kb As String
        ''' <summary>
        ''' Base_id is a plain Integer that reads 0 until set. Nothing here links it to another
        ''' record.
        ''' </summary>
        Private m_Base_id As Integer
        ''' <summary>
        ''' The audit fields read DateTime.MinValue and 0 until set. Nothing in this class stamps
        ''' them.
        ''' </summary>
        Private m_Create_date As DateTime
        Private m_Create_user_id As Integer
        Private m_Update_date As DateTime
        Private m_Update_user_id As Integer
        ''' <summary>
        ''' Data_state reads as the DataState value backed by 0 until set.
        ''' </summary>
        Private m_Data_state As DataState
#End Region

#Region " Constructors "
        ''' <summary>
        ''' The parameterless constructor leaves each field at its type default, so a new instance
        ''' reports a PrimaryID of 0.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' The parameters follow the field declaration order, split across lines with leading
        ''' commas.
        ''' </summary>
        Public Sub New(ByVal template_code As Integer, ByVal template_seq As Integer, ByVal template_name As String _
                   , ByVal jpg_image_no As Integer, ByVal pnp_image_no As Integer, ByVal clinic_kb As String _
                   , ByVal base_id As Integer, ByVal create_date As DateTime, ByVal create_user_id As Integer _
                   , ByVal update_date As DateTime, ByVal update_user_id As Integer, ByVal data_state As DataState)
        End Sub

#End Region

#Region " Public Properties "
        ''' <summary>
        ''' This returns Template_code alone. Two records that share Template_code but differ in
        ''' Template_seq report the same PrimaryID.
        ''' </summary>
        Public Overloads Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' The getter reads the field on every call, so changing Template_code through its
                ' setter changes PrimaryID at once.
                Return m_Template_code
            End Get
        End Property

        ''' <summary>
        ''' The key, identity and non-nullable flags sit on Template_code only; Template_seq has
        ''' none.
        ''' </summary>
        <System.ComponentModel.DataObjectField(True, True, False)> _
        Public Property Template_code() As Integer
            Get
                Return m_Template_code
            End Get
            Set(ByVal Value As Integer)
                m_Template_code = Value
            End Set
        End Property
        Public Property Template_seq() As Integer
            Get
                Return m_Template_seq
            End Get
            Set(ByVal Value As Integer)
                ' Template_seq accepts any Integer, including 0 and negatives. No ordering or
                ' uniqueness within a Template_code is enforced here.
                m_Template_seq = Value
            End Set
        End Property

        Public Property Template_name() As String
            Get
                Return m_Template_name
            End Get
            Set(ByVal Value As String)
                m_Template_name = Value
            End Set
        End Property
        Public Property Jpg_image_no() As Integer
            Get
                Return m_Jpg_image_no
            End Get
            Set(ByVal Value As Integer)
                ' Setting Jpg_image_no leaves Pnp_image_no unchanged. The two numbers have no link
                ' in this class.
                m_Jpg_image_no = Value
            End Set
        End Property
        Public Property Pnp_image_no() As Integer
            Get
                Return m_Pnp_image_no
            End Get
            Set(ByVal Value As Integer)
                m_Pnp_image_no = Value
            End Set
        End Property

        Public Property Clinic_kb() As String
            Get
                Return m_Clinic_kb
            End Get
            Set(ByVal Value As String)
                ' The setter stores the value without checking it against any list of allowed
                ' codes.
                m_Clinic_kb = Value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return m_Base_id
            End Get
            Set(ByVal Value As Integer)
                m_Base_id = Value
            End Set
        End Property

        Public Property Create_date() As DateTime
            Get
                Return m_Create_date
            End Get
            Set(ByVal Value As DateTime)
                m_Create_date = Value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return m_Create_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Create_user_id = Value
            End Set
        End Property

        Public Property Update_date() As DateTime
            Get
                Return m_Update_date
            End Get
            Set(ByVal Value As DateTime)
                m_Update_date = Value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Update_user_id = Value
            End Set
        End Property

        Public Property Data_state() As DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal Value As DataState)
                ' Data_state can be changed by any caller. No rule here restricts which state
                ' follows which.
                m_Data_state = Value
            End Set
        End Property
#End Region

    End Class
End Namespace
