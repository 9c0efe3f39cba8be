' Holds one Diagnosis_template row as plain state: a template name, Doctor_id, Diseasename and
' display order. Each sits behind a read/write property whose setter stores the value unchecked,
' and PrimaryID returns Diagnosis_template_id. The row shares the Doctor_id and Diseasename field
' names with Diagnosis, but this class holds no link to Diagnosis and copies nothing into one.
Imports System.ComponentModel
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Models
#Region " 診断テンプレート "
    ''' <summary>
    ''' DataObject only lets design-time data-source tools offer the class as bindable; it changes
    ''' nothing at run time.
    ''' </summary>
    <Serializable()> _
    <DataObject()> _
    Public Class Diagnosis_template
        Inherits Model

#Region " メンバ変数の宣言 "
        '''' <summary>テンプレートID</summary>
        Private m_Diagnosis_template_id As Integer
        '''' <summary>テンプレート名</summary>
        Private m_Diagnosis_template_name As String
        '''' <summary>医師ID</summary>
        Private m_Doctor_id As Integer
        '''' <summary>病名</summary>
        Private m_Diseasename As String
        '''' <summary>表示順</summary>
        Private m_Seq As Integer
        '''' <summary>拠点ID</summary>
        Private m_Base_id As Integer
        '''' <summary>作成日時</summary>
        Private m_Create_date As Date
        '''' <summary>作成スタッフID</summary>
        Private m_Create_user_id As Integer
        '''' <summary>更新日時</summary>
        Private m_Update_date As Date
        '''' <summary>更新スタッフID</summary>
        Private m_Update_user_id As Integer
        '''' <summary>データ状態区分</summary>
        Private m_Data_state As DataState
#End Region

#Region " コンストラクタ "
        ''' <summary>
        ''' Seq starts at 0, both strings at Nothing and the dates at Date.MinValue, so several
        ''' unsaved templates all sort at position 0.
        ''' </summary>
        Public Sub New()
        End Sub
        Public Sub New(ByVal diagnosis_template_id As Integer, ByVal diagnosis_template_name As String, ByVal doctor_id As Integer, ByVal diseasename As String, ByVal seq As Integer, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As DataState)
        End Sub
#End Region

#Region " Public Property を実装 "
        '''' <summary>テンプレートID</summary>
        <DataObjectFieldAttribute(True, True, False)> _
        Public Property Diagnosis_template_id() As Integer
            Get
                Return m_Diagnosis_template_id
            End Get
            Set(ByVal Value As Integer)
                m_Diagnosis_template_id = Value
            End Set
        End Property
        '''' <summary>テンプレート名</summary>
        Public Property Diagnosis_template_name() As String
            Get
                ' Free text with no uniqueness or length rule here; two templates may carry the
                ' same name and are told apart only by Diagnosis_template_id.
                Return m_Diagnosis_template_name
            End Get
            Set(ByVal Value As String)
                m_Diagnosis_template_name = Value
            End Set
        End Property
        '''' <summary>医師ID</summary>
        Public Property Doctor_id() As Integer
            Get
                Return m_Doctor_id
            End Get
            Set(ByVal Value As Integer)
                ' Stays 0 unless set; 0 is only the type default and carries no meaning defined by
                ' this class.
                m_Doctor_id = Value
            End Set
        End Property
        '''' <summary>病名</summary>
        Public Property Diseasename() As String
            Get
                Return m_Diseasename
            End Get
            Set(ByVal Value As String)
                m_Diseasename = Value
            End Set
        End Property
        '''' <summary>表示順</summary>
        Public Property Seq() As Integer
            Get
                ' Only stored: gaps and ties are allowed, so two templates both at Seq 3 keep
                ' whatever relative order the caller's sort leaves them in.
                Return m_Seq
            End Get
            Set(ByVal Value As Integer)
                m_Seq = Value
            End Set
        End Property
        '''' <summary>拠点ID</summary>
        Public Property Base_id() As Integer
            Get
                Return m_Base_id
            End Get
            Set(ByVal Value As Integer)
                m_Base_id = Value
            End Set
        End Property
        '''' <summary>作成日時</summary>
        Public Property Create_date() As Date
            Get
                Return m_Create_date
            End Get
            Set(ByVal Value As Date)
                m_Create_date = Value
            End Set
        End Property
        '''' <summary>作成スタッフID</summary>
        Public Property Create_user_id() As Integer
            Get
                Return m_Create_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Create_user_id = Value
            End Set
        End Property
        '''' <summary>更新日時</summary>
        Public Property Update_date() As Date
            Get
                Return m_Update_date
            End Get
            Set(ByVal Value As Date)
                m_Update_date = Value
            End Set
        End Property
        '''' <summary>更新スタッフID</summary>
        Public Property Update_user_id() As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Update_user_id = Value
            End Set
        End Property
        '''' <summary>データ状態区分</summary>
        Public Property Data_state() As DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal Value As DataState)
                ' Held as assigned; the other setters never update it, so the caller must mark
                ' changes itself.
                m_Data_state = Value
            End Set
        End Property
        '''' <summary>主キーを取得します</summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' Diagnosis_template_id is a separate number from Diagnosis_id, so a template and
                ' a diagnosis may report equal keys.
                Return Me.m_Diagnosis_template_id
            End Get
        End Property
#End Region

    End Class
#End Region
End Namespace
