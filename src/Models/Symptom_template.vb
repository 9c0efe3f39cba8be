' Holds one template row as a plain data object. Each property is a direct get/set over its own
' private field, with no checks or derived values. Inheriting FENDAZA.Common.Model and overriding
' PrimaryID lets shared code reach the Symptom_template_id value through the base type.
' Serializable and DataObject make instances copyable by the runtime serializers and visible to
' designer data-source controls. No call order is required; callers fill the properties they need.
Imports FENDAZA.Common.Enums

Namespace Models
    ''' <summary>
    ''' 症状詳記テンプレートマスター用モデル
    ''' </summary>
    <Serializable()> _
    <System.ComponentModel.DataObject()> _
    Public Class Symptom_template
        Inherits FENDAZA.Common.Model

#Region " Private Variables "
        ''' <summary>
        ''' Backing field shared by Symptom_template_id and PrimaryID, so a change through the id
        ''' setter shows up in PrimaryID too.
        ''' </summary>
        Private m_Symptom_template_id As Integer
        Private m_Symptom_template_name As String
        ''' <summary>
        ''' Same names and String type as the pair on Symptoms. Nothing in this class links a
        ''' template to a Symptoms record or copies values between them.
        ''' </summary>
        Private m_Symptom_record_kbn As String
        ''' <summary>
        ''' Free text with no length or content check here. It is Nothing until set.
        ''' </summary>
        Private m_Symptom_record_value As String
        ''' <summary>
        ''' Defaults to 0 when never assigned. Nothing here checks that values are unique or
        ''' contiguous across templates.
        ''' </summary>
        Private m_Seq As Integer
        Private m_Base_id As Integer
        Private m_Create_date As DateTime
        Private m_Create_user_id As Integer
        Private m_Update_date As DateTime
        Private m_Update_user_id As Integer
        ''' <summary>
        ''' Typed with the DataState enum, while Symptoms keeps its Data_state as Integer.
        ''' </summary>
        Private m_Data_state As DataState
#End Region

#Region " Constructors "
        ''' <summary>
        ''' デフォルトコンストラクタ
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' コンストラクタ（項目指定）
        ''' </summary>
        Public Sub New(ByVal symptom_template_id As Integer, ByVal symptom_template_name As String, ByVal symptom_record_kbn As String, ByVal symptom_record_value As String, ByVal seq As Integer, ByVal base_id As Integer, ByVal create_date As DateTime, ByVal create_user_id As Integer, ByVal update_date As DateTime, ByVal update_user_id As Integer, ByVal data_state As DataState)
        End Sub
#End Region

#Region " Public Properties "
        ''' <summary>
        ''' Read-only override that returns the template id held in m_Symptom_template_id.
        ''' </summary>
        Public Overloads Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return m_Symptom_template_id
            End Get
        End Property

        ''' <summary>
        ''' DataObjectField(True, True, False) marks this as the primary key and an identity column,
        ''' not nullable, for data-binding tools.
        ''' </summary>
        <System.ComponentModel.DataObjectField(True, True, False)> _
        Public Property Symptom_template_id() As Integer
            Get
                Return m_Symptom_template_id
            End Get
            Set(ByVal Value As Integer)
                m_Symptom_template_id = Value
            End Set
        End Property

        Public Property Symptom_template_name() As String
            Get
                Return m_Symptom_template_name
            End Get
            Set(ByVal Value As String)
                m_Symptom_template_name = Value
            End Set
        End Property

        Public Property Symptom_record_kbn() As String
            Get
                Return m_Symptom_record_kbn
            End Get
            Set(ByVal Value As String)
                m_Symptom_record_kbn = Value
            End Set
        End Property

        Public Property Symptom_record_value() As String
            Get
                Return m_Symptom_record_value
            End Get
            Set(ByVal Value As String)
                m_Symptom_record_value = Value
            End Set
        End Property

        Public Property Seq() As Integer
            Get
                Return m_Seq
            End Get
            Set(ByVal Value As Integer)
                m_Seq = Value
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
                m_Data_state = Value
            End Set
        End Property
#End Region

    End Class

End Namespace
