' Holds the numbering record that pairs a patient ID with a medical card number, plus a base-info
' ID, creation and update stamps, and a data state. Here the patient ID itself is the key: it
' carries the primary-key, identity, non-nullable attribute, and PrimaryID returns its field. Each
' property is a plain get and set over a private field, with no validation.
Imports FENDAZA.Common
Imports System.ComponentModel

Namespace Models
    <Serializable(), DataObject()> _
    Public Class Patient_numbering_common : Inherits Model
        '患者ID
        Private m_Patient_id As Integer
        ''' <summary>
        ''' Unlike the other patient models in this folder, where Patient_id is an ordinary column,
        ''' this class uses it as the key. An unset object therefore reports 0 for both Patient_id
        ''' and PrimaryID.
        ''' </summary>
        <DataObjectField(True, True, False)> _
        Public Property Patient_id() As Integer
            Get
                Return Me.m_Patient_id
            End Get
            Set(ByVal value As Integer)
                Me.m_Patient_id = value
            End Set
        End Property
        '診察券No
        Private m_Medical_no As String
        ''' <summary>
        ''' Medical_no is a String, so text such as "00123" keeps its leading zeros. An unset value
        ''' is Nothing, not an empty string.
        ''' </summary>
        Public Property Medical_no() As String
            Get
                Return Me.m_Medical_no
            End Get
            Set(ByVal value As String)
                Me.m_Medical_no = value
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
        ''' Create and update stamps are independent fields. Nothing here fills in Update_date or
        ''' Update_user_id when another property changes.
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

        Public Sub New(ByVal patient_id As Integer, _
        ByVal medical_no As String, _
        ByVal base_id As Integer, _
        ByVal create_date As Date, _
        ByVal create_user_id As Integer, _
        ByVal update_date As Date, _
        ByVal update_user_id As Integer, _
        ByVal data_state As Enums.DataState)

        End Sub

        ''' <summary>
        ''' Returns m_Patient_id, the field behind Patient_id, so the key seen through the Model
        ''' base follows any later assignment to Patient_id.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return Me.m_Patient_id
            End Get
        End Property

    End Class
End Namespace
