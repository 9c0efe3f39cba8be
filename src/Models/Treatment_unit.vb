' Models one row keyed by a string code, with a name, a start date and an end date, the audit
' columns and a DataState value. It has no base ID property, unlike the other classes in this
' folder. The string code carries the DataObjectField key attribute. PrimaryID cannot return a
' string, so reading it throws, and code must use Treatment_unit_code as the key. Treatment_user
' has a Treatment_unit_code property of the same name and type.
Imports System.ComponentModel

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Models

    ''' <summary>
    ''' Serializable writes every m_ field, and DataObject exposes the class to data-source
    ''' designers.
    ''' </summary>
    <Serializable()> _
    <DataObject()> _
    Public Class Treatment_unit
        Inherits FENDAZA.Common.Model

        ''' <summary>
        ''' DataObjectField(True, True) on the property below flags this String as primary key and
        ''' identity for binding tools. It stays Nothing until it is set.
        ''' </summary>
        Private m_Treatment_unit_code As String
        ''' <summary>
        ''' 診療単位区分
        ''' </summary>
        <DataObjectField(True, True)> _
        Public Property Treatment_unit_code() As String
            Get
                Return m_Treatment_unit_code
            End Get
            Set(ByVal value As String)
                m_Treatment_unit_code = value
            End Set
        End Property
        ''' <summary>
        ''' The name is stored as given, with no trimming.
        ''' </summary>
        Private m_Treatment_unit_name As String
        ''' <summary>
        ''' 診療単位名称
        ''' </summary>
        Public Property Treatment_unit_name() As String
            Get
                Return m_Treatment_unit_name
            End Get
            Set(ByVal value As String)
                m_Treatment_unit_name = value
            End Set
        End Property
        ''' <summary>
        ''' The start and end dates are independent, and nothing keeps the start on or before the
        ''' end. Both default to DateTime.MinValue, so an unset pair covers a single instant.
        ''' </summary>
        Private m_Start_date As DateTime
        ''' <summary>
        ''' 開始日付
        ''' </summary>
        Public Property Start_date() As DateTime
            Get
                Return m_Start_date
            End Get
            Set(ByVal value As DateTime)
                m_Start_date = value
            End Set
        End Property
        Private m_End_date As DateTime
        ''' <summary>
        ''' 終了日付
        ''' </summary>
        Public Property End_date() As DateTime
            Get
                Return m_End_date
            End Get
            Set(ByVal value As DateTime)
                m_End_date = value
            End Set
        End Property
        ''' <summary>
        ''' The audit dates stay DateTime.MinValue until they are assigned.
        ''' </summary>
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
        Public Sub New(ByVal treatment_unit_code As String,
                      ByVal treatment_unit_name As String,
                      ByVal start_date As DateTime,
                      ByVal end_date As DateTime,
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
                ' Every read of PrimaryID throws, so code that asks the base Model class for an
                ' integer key fails on this type and must use Treatment_unit_code instead.
                Throw New System.Exception("このクラスでは、このメソッドは無効です。")
            End Get
        End Property
    End Class

End Namespace
