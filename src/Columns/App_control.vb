' Exposes the column names of the application control master as fixed strings through shared
' read-only properties on a class that can be neither created nor inherited, so
' Columns.App_control.Use_flag returns "Use_flag".
Imports System.Data.SqlClient

Namespace Columns
#Region " App_control "
    ''' <summary>
    ''' アプリケーション制御マスタ
    ''' </summary>
    Public NotInheritable Class App_control
        Private Shared m_App_control_id As String = "App_control_id"
        Private Shared m_App_category_kbn As String = "App_category_kbn"
        Private Shared m_App_kbn As String = "App_kbn"
        ''' <summary>
        ''' The literal keeps the spelling "App_detailes_kbn". Altering it would change the name
        ''' every caller receives.
        ''' </summary>
        Private Shared m_App_detailes_kbn As String = "App_detailes_kbn"
        Private Shared m_Power_id As String = "Power_id"
        Private Shared m_Use_flag As String = "Use_flag"
        Private Shared m_Base_id As String = "Base_id"
        Private Shared m_Create_date As String = "Create_date"
        Private Shared m_Create_user_id As String = "Create_user_id"
        Private Shared m_Update_date As String = "Update_date"
        Private Shared m_Update_user_id As String = "Update_user_id"
        Private Shared m_Data_state As String = "Data_state"

        ''' <summary>
        ''' The private, sole constructor blocks instances, so members are read through the class
        ''' name.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>アプリケーション制御ID</summary>
        Public Shared ReadOnly Property App_control_id As String
            Get
                Return m_App_control_id
            End Get
        End Property
        ''' <summary>アプリケーションカテゴリ区分</summary>
        Public Shared ReadOnly Property App_category_kbn As String
            Get
                Return m_App_category_kbn
            End Get
        End Property
        ''' <summary>アプリケーション区分</summary>
        Public Shared ReadOnly Property App_kbn As String
            Get
                Return m_App_kbn
            End Get
        End Property
        ''' <summary>アプリケーション明細区分</summary>
        Public Shared ReadOnly Property App_detailes_kbn As String
            Get
                Return m_App_detailes_kbn
            End Get
        End Property
        ''' <summary>権限ID(1~)</summary>
        Public Shared ReadOnly Property Power_id As String
            Get
                ' The getter returns "Power_id" only. The range in the summary is not enforced
                ' here.
                Return m_Power_id
            End Get
        End Property
        ''' <summary>使用フラグ(0:使用不可   1:使用可)</summary>
        Public Shared ReadOnly Property Use_flag As String
            Get
                ' The 0 and 1 codes in the summary describe the column's contents. This class
                ' neither checks nor converts them.
                Return m_Use_flag
            End Get
        End Property
        ''' <summary>拠点ID</summary>
        Public Shared ReadOnly Property Base_id As String
            Get
                Return m_Base_id
            End Get
        End Property
        ''' <summary>登録日時(yyyy/MM/dd HH:mm:ss.SSS)</summary>
        Public Shared ReadOnly Property Create_date As String
            Get
                ' The date format in the summary describes stored values. The property itself
                ' returns just "Create_date".
                Return m_Create_date
            End Get
        End Property
        ''' <summary>登録ユーザーID</summary>
        Public Shared ReadOnly Property Create_user_id As String
            Get
                Return m_Create_user_id
            End Get
        End Property
        ''' <summary>更新日時(yyyy/MM/dd HH:mm:ss.SSS)</summary>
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
        ''' <summary>データ状態(exist:存在する, deleted:削除されている, backupped:バックアップされている)</summary>
        Public Shared ReadOnly Property Data_state As String
            Get
                ' The three data states listed in the summary are not defined as constants here.
                ' Only the column name "Data_state" is returned.
                Return m_Data_state
            End Get
        End Property
    End Class
#End Region
End Namespace
