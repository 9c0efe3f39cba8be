' Holds one Diagnosis entry as plain state. Each property is backed by a private field: the getter
' returns it and the setter stores the argument without any check. PrimaryID passes Diagnosis_id
' to the Model base class as the key. Besides the audit fields Create_date and Update_date, the
' entry carries Created_date and Examination_date. These are separate fields that nothing in the
' class keeps in step.
Imports System.ComponentModel
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Models
#Region " 診断 "
    ''' <summary>
    ''' Serializable makes binary serialization write every private field, Diseasename included, so
    ''' renaming or retyping one breaks reading data serialized before the change.
    ''' </summary>
    <Serializable()> _
    <DataObject()> _
    Public Class Diagnosis
        Inherits Model

#Region " メンバ変数の宣言 "
        '''' <summary>診断ID</summary>
        Private m_Diagnosis_id As Integer
        '''' <summary>患者ID</summary>
        Private m_Patient_id As Integer
        '''' <summary>日付</summary>
        Private m_Created_date As Date
        '''' <summary>診断年月日</summary>
        Private m_Examination_date As Date
        '''' <summary>医師ID</summary>
        Private m_Doctor_id As Integer
        '''' <summary>病名</summary>
        Private m_Diseasename As String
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
        ''' Leaves Diseasename as Nothing rather than an empty string and all dates at
        ''' Date.MinValue, so reading Diseasename.Length on a fresh object throws
        ''' NullReferenceException.
        ''' </summary>
        Public Sub New()
        End Sub
        Public Sub New(ByVal diagnosis_id As Integer, ByVal patient_id As Integer, ByVal created_date As Date, ByVal examination_date As Date, ByVal doctor_id As Integer, ByVal diseasename As String, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As DataState)
        End Sub
#End Region

#Region " Public Property を実装 "
        '''' <summary>診断ID</summary>
        <DataObjectFieldAttribute(True, True, False)> _
        Public Property Diagnosis_id() As Integer
            Get
                Return m_Diagnosis_id
            End Get
            Set(ByVal Value As Integer)
                m_Diagnosis_id = Value
            End Set
        End Property
        '''' <summary>患者ID</summary>
        Public Property Patient_id() As Integer
            Get
                Return m_Patient_id
            End Get
            Set(ByVal Value As Integer)
                m_Patient_id = Value
            End Set
        End Property
        '''' <summary>日付</summary>
        Public Property Created_date() As Date
            Get
                ' Created_date differs from Create_date by one letter and holds its own value;
                ' nothing copies one into the other, so choose the field deliberately when reading
                ' or assigning.
                Return m_Created_date
            End Get
            Set(ByVal Value As Date)
                m_Created_date = Value
            End Set
        End Property
        '''' <summary>診断年月日</summary>
        Public Property Examination_date() As Date
            Get
                Return m_Examination_date
            End Get
            Set(ByVal Value As Date)
                ' A full Date that keeps any time part it is given; comparing two examinations by
                ' day needs .Date on both sides.
                m_Examination_date = Value
            End Set
        End Property
        '''' <summary>医師ID</summary>
        Public Property Doctor_id() As Integer
            Get
                Return m_Doctor_id
            End Get
            Set(ByVal Value As Integer)
                ' A bare Integer: 0 is the default for a new object, and the class does not
                ' distinguish it from an assigned 0.
                m_Doctor_id = Value
            End Set
        End Property
        '''' <summary>病名</summary>
        Public Property Diseasename() As String
            Get
                Return m_Diseasename
            End Get
            Set(ByVal Value As String)
                ' Stored as given, with no length limit, trimming or lookup against Disease, so
                ' any text, an empty string or Nothing passes through.
                m_Diseasename = Value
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
                m_Data_state = Value
            End Set
        End Property
        '''' <summary>主キーを取得します</summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' The key is Diagnosis_id; until it is assigned, every object reports 0, so two
                ' unsaved diagnoses share the same key.
                Return Me.m_Diagnosis_id
            End Get
        End Property
#End Region

    End Class
#End Region
End Namespace
