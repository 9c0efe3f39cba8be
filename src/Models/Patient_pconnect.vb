' Holds a record linking a patient ID to a member number and a Bpass_id string, plus a base-info
' ID, creation and update stamps, and a data state. Patient_pconnect_id is tagged as the primary
' key, identity and not nullable, and PrimaryID returns that same field. Every property stores and
' returns its own private field, with no checks or side effects. A new object holds the language
' defaults until each property is set.
Imports FENDAZA.Common
Imports System.ComponentModel

Namespace Models
    <Serializable(), DataObject()> _
    Public Class Patient_pconnect : Inherits Model
        '患者Pコネクト連携ID
        Private m_Patient_pconnect_id As Integer
        ''' <summary>
        ''' The key attribute is for binding tools that read DataObjectField. The setter accepts any
        ''' Integer, and 0 is the value before assignment.
        ''' </summary>
        <DataObjectField(True, True, False)> _
        Public Property Patient_pconnect_id() As Integer
            Get
                Return Me.m_Patient_pconnect_id
            End Get
            Set(ByVal value As Integer)
                Me.m_Patient_pconnect_id = value
            End Set
        End Property
        '患者ID
        Private m_Patient_id As Integer
        Public Property Patient_id() As Integer
            Get
                Return Me.m_Patient_id
            End Get
            Set(ByVal value As Integer)
                Me.m_Patient_id = value
            End Set
        End Property
        '会員番号
        Private m_Member_id As Integer
        ''' <summary>
        ''' Member_id is an Integer, so a number such as 00123 is held as 123, and an unset member
        ''' number reads as 0. Bpass_id is a String that keeps its text as given and reads as
        ''' Nothing when unset.
        ''' </summary>
        Public Property Member_id() As Integer
            Get
                Return Me.m_Member_id
            End Get
            Set(ByVal value As Integer)
                Me.m_Member_id = value
            End Set
        End Property
        'Bパス番号
        Private m_Bpass_id As String
        Public Property Bpass_id() As String
            Get
                Return Me.m_Bpass_id
            End Get
            Set(ByVal value As String)
                Me.m_Bpass_id = value
            End Set
        End Property
        '基本情報ID
        Private m_Base_id As Integer
        Public Property Base_id() As Integer
            Get
                Return Me.m_Base_id
            End Get
            Set(ByVal value As Integer)
                Me.m_Base_id = value
            End Set
        End Property
        '新規
        Private m_Create_date As Date
        Public Property Create_date() As Date
            Get
                Return Me.m_Create_date
            End Get
            Set(ByVal value As Date)
                Me.m_Create_date = value
            End Set
        End Property
        '新規ユーザーID
        Private m_Create_user_id As Integer
        Public Property Create_user_id() As Integer
            Get
                Return Me.m_Create_user_id
            End Get
            Set(ByVal value As Integer)
                Me.m_Create_user_id = value
            End Set
        End Property
        '更新
        Private m_Update_date As Date
        Public Property Update_date() As Date
            Get
                Return Me.m_Update_date
            End Get
            Set(ByVal value As Date)
                Me.m_Update_date = value
            End Set
        End Property
        '更新ユーザーID
        Private m_Update_user_id As Integer
        ''' <summary>
        ''' The update stamps are set only by callers. Changing Member_id or Bpass_id does not touch
        ''' Update_date or Update_user_id.
        ''' </summary>
        Public Property Update_user_id() As Integer
            Get
                Return Me.m_Update_user_id
            End Get
            Set(ByVal value As Integer)
                Me.m_Update_user_id = value
            End Set
        End Property
        'データステータス
        Private m_Data_state As Enums.DataState
        ''' <summary>
        ''' Before assignment Data_state holds the enum's underlying value 0.
        ''' </summary>
        Public Property Data_state() As Enums.DataState
            Get
                Return Me.m_Data_state
            End Get
            Set(ByVal value As Enums.DataState)
                Me.m_Data_state = value
            End Set
        End Property

        Public Sub New()

        End Sub

        Public Sub New(ByVal patient_pconnect_id As Integer, _
        ByVal patient_id As Integer, _
        ByVal member_id As Integer, _
        ByVal bpass_id As String, _
        ByVal base_id As Integer, _
        ByVal create_date As Date, _
        ByVal create_user_id As Integer, _
        ByVal update_date As Date, _
        ByVal update_user_id As Integer, _
        ByVal data_state As Enums.DataState)

        End Sub

        ''' <summary>
        ''' Overrides the PrimaryID member of Model with m_Patient_pconnect_id, the same field as
        ''' Patient_pconnect_id. Setting that property is therefore the only way to change the key.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return Me.m_Patient_pconnect_id
            End Get
        End Property

    End Class
End Namespace
