' Models one row that pairs a Treatment_id with an integer Count. The row has its own integer key,
' plus the base ID, the audit columns and a DataState value. Each property reads and writes its m_
' field directly, so the treatment it refers to is neither checked nor loaded here. PrimaryID
' returns Treatment_course_id, the member tagged as key and identity, not the Treatment_id it
' links to.
Imports System.ComponentModel

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Models

    ''' <summary>
    ''' Serializable writes out every m_ field, and DataObject exposes the class to data-source
    ''' designers.
    ''' </summary>
    <Serializable()> _
    <DataObject()> _
    Public Class Treatment_course
        Inherits FENDAZA.Common.Model


        ''' <summary>
        ''' DataObjectField(True, True) on the property below flags Treatment_course_id as primary
        ''' key and identity for binding tools. A new instance reports 0 until an ID is assigned.
        ''' </summary>
        Private m_Treatment_course_id As Integer
        ''' <summary>
        ''' 診療説明コースID
        ''' </summary>
        <DataObjectField(True, True)> _
        Public Property Treatment_course_id() As Integer
            Get
                Return m_Treatment_course_id
            End Get
            Set(ByVal value As Integer)
                m_Treatment_course_id = value
            End Set
        End Property
        ''' <summary>
        ''' Treatment_id has the same name and type as Treatment's key property. Several rows may
        ''' carry the same value, because nothing here enforces uniqueness.
        ''' </summary>
        Private m_Treatment_id As Integer
        ''' <summary>
        ''' 診療説明ID
        ''' </summary>
        Public Property Treatment_id() As Integer
            Get
                Return m_Treatment_id
            End Get
            Set(ByVal value As Integer)
                m_Treatment_id = value
            End Set
        End Property
        ''' <summary>
        ''' Count is an Integer, while Treatment.Course_count is a Decimal. Count has no range
        ''' check, so 0 or a negative value is stored as given.
        ''' </summary>
        Private m_Count As Integer
        ''' <summary>
        ''' 回数
        ''' </summary>
        Public Property Count() As Integer
            Get
                Return m_Count
            End Get
            Set(ByVal value As Integer)
                m_Count = value
            End Set
        End Property
        ''' <summary>
        ''' Base_id defaults to 0 when it is not assigned.
        ''' </summary>
        Private m_Base_id As Integer
        ''' <summary>
        ''' 拠点ID
        ''' </summary>
        Public Property Base_id() As Integer
            Get
                Return m_Base_id
            End Get
            Set(ByVal value As Integer)
                m_Base_id = value
            End Set
        End Property
        Private m_Create_date As DateTime
        ''' <summary>
        ''' 作成日時
        ''' </summary>
        Public Property Create_date() As DateTime
            Get
                Return m_Create_date
            End Get
            Set(ByVal value As DateTime)
                m_Create_date = value
            End Set
        End Property
        Private m_Create_user_id As Integer
        ''' <summary>
        ''' 作成者ID
        ''' </summary>
        Public Property Create_user_id() As Integer
            Get
                Return m_Create_user_id
            End Get
            Set(ByVal value As Integer)
                m_Create_user_id = value
            End Set
        End Property
        Private m_Update_date As DateTime
        ''' <summary>
        ''' 更新日時
        ''' </summary>
        Public Property Update_date() As DateTime
            Get
                Return m_Update_date
            End Get
            Set(ByVal value As DateTime)
                m_Update_date = value
            End Set
        End Property
        Private m_Update_user_id As Integer
        ''' <summary>
        ''' 更新者ID
        ''' </summary>
        Public Property Update_user_id() As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(ByVal value As Integer)
                m_Update_user_id = value
            End Set
        End Property
        ''' <summary>
        ''' An unset Data_state holds the zero-valued DataState member.
        ''' </summary>
        Private m_Data_state As DataState
        ''' <summary>
        ''' データ状態区分
        ''' </summary>
        Public Property Data_state() As DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal value As DataState)
                m_Data_state = value
            End Set
        End Property
        ''' <summary>
        ''' All fields keep their defaults here, and callers set them through the setters.
        ''' </summary>
        Public Sub New()
        End Sub
        Public Sub New(ByVal treatment_course_id As Integer,
                      ByVal treatment_id As Integer,
                      ByVal count As Integer,
                      ByVal base_id As Integer,
                      ByVal create_date As DateTime,
                      ByVal create_user_id As Integer,
                      ByVal update_date As DateTime,
                      ByVal update_user_id As Integer,
                      ByVal data_state As DataState)
        End Sub
        ''' <summary>
        ''' プライマリキーを取得する(クラス内で単一のキーの場合)
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' The getter returns the row's own ID, not the Treatment_id it links to.
                Return Me.Treatment_course_id
            End Get
        End Property
    End Class

End Namespace
