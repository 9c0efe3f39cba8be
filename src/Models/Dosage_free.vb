' Holds one record with an integer key, a string medical code, a name, a count, creation and
' update stamps with user ids, and a row state from the shared DataState enum. Every property only
' reads or writes its own private field, so nothing is checked or derived. The base Model class
' reaches the key through the PrimaryID override, which reads the same field as Dosage_free_id, so
' the two always agree.
Namespace Models
''' <summary>
''' 投与量自由記載モデルクラス
''' </summary>
<System.Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Dosage_free
    Inherits FENDAZA.Common.Model

#Region " コンストラクタ定義 "

    ''' <summary>
    ''' Leaves every field at its type default: 0 for integers, Nothing for strings, Date.MinValue
    ''' for dates and the zero value of the enum for Data_state, so PrimaryID reports 0 until the
    ''' key is set.
    ''' </summary>
    Public Sub New()
    End Sub

    Public Sub New( _
        ByVal dosage_free_id As Integer, _
        ByVal medical_code As String, _
        ByVal name As String, _
        ByVal count As Integer, _
        ByVal create_date As Date, _
        ByVal create_user_id As Integer, _
        ByVal update_date As Date, _
        ByVal update_user_id As Integer, _
        ByVal data_state As FENDAZA.Common.Enums.DataState)
    End Sub

#End Region

#Region " プロパティ定義 "

    Private m_Dosage_free_id As Integer
    ''' <summary>
    ''' Marks this property as primary key and identity, not nullable, for designers and data-source
    ''' controls that read DataObjectField; the attribute does not stop code from assigning any
    ''' integer here, including 0 or a duplicate.
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True, False)> _
    Public Property Dosage_free_id() As Integer
        Get
            Return m_Dosage_free_id
        End Get
        Set(ByVal Value As Integer)
            m_Dosage_free_id = Value
        End Set
    End Property

    Private m_Medical_code As String
    Public Property Medical_code() As String
        Get
            Return m_Medical_code
        End Get
        Set(ByVal Value As String)
            m_Medical_code = Value
        End Set
    End Property

    Private m_Name As String
    Public Property Name() As String
        Get
            Return m_Name
        End Get
        Set(ByVal Value As String)
            m_Name = Value
        End Set
    End Property

    Private m_Count As Integer
    Public Property Count() As Integer
        Get
            Return m_Count
        End Get
        Set(ByVal Value As Integer)
            m_Count = Value
        End Set
    End Property

    Private m_Create_date As Date
    Public Property Create_date() As Date
        Get
            Return m_Create_date
        End Get
        Set(ByVal Value As Date)
            m_Create_date = Value
        End Set
    End Property

    Private m_Create_user_id As Integer
    Public Property Create_user_id() As Integer
        Get
            Return m_Create_user_id
        End Get
        Set(ByVal Value As Integer)
            m_Create_user_id = Value
        End Set
    End Property

    Private m_Update_date As Date
    Public Property Update_date() As Date
        Get
            Return m_Update_date
        End Get
        Set(ByVal Value As Date)
            m_Update_date = Value
        End Set
    End Property

    Private m_Update_user_id As Integer
    Public Property Update_user_id() As Integer
        Get
            Return m_Update_user_id
        End Get
        Set(ByVal Value As Integer)
            m_Update_user_id = Value
        End Set
    End Property

    Private m_Data_state As Common.Enums.DataState
    Public Property Data_state() As Common.Enums.DataState
        Get
            Return m_Data_state
        End Get
        Set(ByVal Value As Common.Enums.DataState)
            m_Data_state = Value
        End Set
    End Property

#End Region

#Region " メソッド定義 "

    ''' <summary>
    ''' Reads the backing field directly, so setting Dosage_free_id to 42 makes PrimaryID return 42
    ''' at once.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return m_Dosage_free_id
        End Get
    End Property

#End Region

End Class
End Namespace
