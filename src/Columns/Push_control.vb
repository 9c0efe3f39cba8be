' Supplies the field names for the table described in the class summary as shared constants, each
' property returning a string equal to its own name. No instance can be made and no name can be
' reassigned from outside, so every caller reading Push_control.Subject gets the same "Subject"
' text.
Option Strict On

Namespace Columns
''' <summary>
''' 一斉配信制御テーブル
''' </summary>
Public NotInheritable Class Push_control
    ''' <summary>
    ''' The Push_control_id string is the same text as Push_list.Push_control_id in this namespace,
    ''' so code that matches the two by name gets equal keys from either class.
    ''' </summary>
    Private Shared m_Push_control_id As String = "Push_control_id"
    Private Shared m_Subject As String = "Subject"
    Private Shared m_Body As String = "Body"
    Private Shared m_Send_date As String = "Send_date"
    Private Shared m_Pconnect_msg_id As String = "Pconnect_msg_id"
    Private Shared m_Base_id As String = "Base_id"
    Private Shared m_Create_date As String = "Create_date"
    Private Shared m_Create_user_id As String = "Create_user_id"
    Private Shared m_Update_date As String = "Update_date"
    Private Shared m_Update_user_id As String = "Update_user_id"
    Private Shared m_Data_state As String = "Data_state"

    ''' <summary>
    ''' Blocks construction; together with NotInheritable it leaves the shared properties as the
    ''' only usable members.
    ''' </summary>
    Private Sub New()
    End Sub

    Public Shared ReadOnly Property Push_control_id() As String
        Get
            Return m_Push_control_id
        End Get
    End Property

    Public Shared ReadOnly Property Subject() As String
        Get
            Return m_Subject
        End Get
    End Property

    Public Shared ReadOnly Property Body() As String
        Get
            Return m_Body
        End Get
    End Property

    Public Shared ReadOnly Property Send_date() As String
        Get
            Return m_Send_date
        End Get
    End Property

    ''' <summary>
    ''' Pconnect_msg_id is kept with its exact casing; a case-sensitive comparison against any other
    ''' spelling will not match.
    ''' </summary>
    Public Shared ReadOnly Property Pconnect_msg_id() As String
        Get
            Return m_Pconnect_msg_id
        End Get
    End Property

    Public Shared ReadOnly Property Base_id() As String
        Get
            Return m_Base_id
        End Get
    End Property

    Public Shared ReadOnly Property Create_date() As String
        Get
            Return m_Create_date
        End Get
    End Property

    Public Shared ReadOnly Property Create_user_id() As String
        Get
            Return m_Create_user_id
        End Get
    End Property

    Public Shared ReadOnly Property Update_date() As String
        Get
            Return m_Update_date
        End Get
    End Property

    Public Shared ReadOnly Property Update_user_id() As String
        Get
            Return m_Update_user_id
        End Get
    End Property

    Public Shared ReadOnly Property Data_state() As String
        Get
            Return m_Data_state
        End Get
    End Property
End Class
End Namespace
