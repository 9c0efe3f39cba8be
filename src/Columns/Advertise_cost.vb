' Holds the column names of the advertising media cost master as fixed strings, returned by shared
' read-only properties on a class that cannot be created or inherited, so
' Columns.Advertise_cost.Month returns "Month".
Imports System.Data.SqlClient

Namespace Columns
#Region " Advertise_cost "
    ''' <summary>
    ''' 広告媒体コストマスタ
    ''' </summary>
    Public NotInheritable Class Advertise_cost
        Private Shared m_Advertise_cost_id As String = "Advertise_cost_id"
        ''' <summary>
        ''' "Advertise_id" matches the string of the same name in Accountline_pointhistory_view.
        ''' AccountDayly uses "Advertise" instead.
        ''' </summary>
        Private Shared m_Advertise_id As String = "Advertise_id"
        ''' <summary>
        ''' The field holds only the name "Month". No year-month format is applied or checked here.
        ''' </summary>
        Private Shared m_Month As String = "Month"
        Private Shared m_Server_info_id As String = "Server_info_id"
        Private Shared m_Amount As String = "Amount"
        Private Shared m_Base_id As String = "Base_id"
        Private Shared m_Create_date As String = "Create_date"
        Private Shared m_Create_user_id As String = "Create_user_id"
        Private Shared m_Update_date As String = "Update_date"
        Private Shared m_Update_user_id As String = "Update_user_id"
        Private Shared m_Data_state As String = "Data_state"

        ''' <summary>
        ''' Being private and the only constructor, it blocks instances, so callers use the class
        ''' name.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>広告媒体コストID</summary>
        Public Shared ReadOnly Property Advertise_cost_id As String
            Get
                Return m_Advertise_cost_id
            End Get
        End Property
        ''' <summary>広告媒体ID</summary>
        Public Shared ReadOnly Property Advertise_id As String
            Get
                Return m_Advertise_id
            End Get
        End Property
        ''' <summary>年月</summary>
        Public Shared ReadOnly Property Month As String
            Get
                Return m_Month
            End Get
        End Property
        ''' <summary>サーバー情報ID</summary>
        Public Shared ReadOnly Property Server_info_id As String
            Get
                Return m_Server_info_id
            End Get
        End Property
        ''' <summary>金額</summary>
        Public Shared ReadOnly Property Amount As String
            Get
                ' "Amount" is the same text as Accountline_pointhistory_view.Amount, kept in a
                ' separate field.
                Return m_Amount
            End Get
        End Property
        ''' <summary>拠点ID</summary>
        Public Shared ReadOnly Property Base_id As String
            Get
                Return m_Base_id
            End Get
        End Property
        ''' <summary>登録日時</summary>
        Public Shared ReadOnly Property Create_date As String
            Get
                Return m_Create_date
            End Get
        End Property
        ''' <summary>登録ユーザーID</summary>
        Public Shared ReadOnly Property Create_user_id As String
            Get
                Return m_Create_user_id
            End Get
        End Property
        ''' <summary>更新日時</summary>
        Public Shared ReadOnly Property Update_date As String
            Get
                Return m_Update_date
            End Get
        End Property
        ''' <summary>更新ユーザーID</summary>
        Public Shared ReadOnly Property Update_user_id As String
            Get
                Return m_Update_user_id
            End Get
        End Property
        ''' <summary>データ状態</summary>
        Public Shared ReadOnly Property Data_state As String
            Get
                Return m_Data_state
            End Get
        End Property
    End Class
#End Region
End Namespace
