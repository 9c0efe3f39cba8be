' Business-layer form of the Models Actions record, which can be built empty, from explicit
' values, or from a Schema ActionsRow. Both filled constructors assign the same properties in the
' same order, so adding a field means editing both. Values are stored as given: Time stays a
' String, and the flags and Price are copied unconverted.
Namespace Business
Public Class Actions
    Inherits FENDAZA.Models.Actions
#Region "コンストラクタ"
    ''' <summary>
    ''' Only this constructor calls InitializeClass; the value and row constructors bypass it.
    ''' </summary>
    Public Sub New()
        InitializeClass()
    End Sub
#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' The Boolean flags share a type, so a positional call that misorders them compiles without
    ''' complaint. Me. is required on each left side because the parameters share the properties'
    ''' names apart from case.
    ''' </summary>
    Public Sub New(ByVal actions_id As Integer, ByVal actions_name As String, ByVal priority_flag As Boolean, ByVal price As Decimal, ByVal time As String, ByVal course_treatment_flag As Boolean, ByVal seq As Integer, ByVal expire_date As Date, ByVal contract_state As FENDAZA.Common.Enums.ContractState, ByVal reserve_remark As String, ByVal reserve_remark_priority_flag As Boolean, ByVal video_chat_flag As Boolean, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
        Me.Actions_id = actions_id
        Me.Actions_name = actions_name
        Me.Priority_flag = priority_flag
        Me.Price = price
        Me.Time = time
        Me.Course_treatment_flag = course_treatment_flag
        Me.Seq = seq
        Me.Expire_date = expire_date
        Me.Contract_state = contract_state
        Me.Reserve_remark = reserve_remark
        Me.Reserve_remark_priority_flag = reserve_remark_priority_flag
        Me.Video_chat_flag = video_chat_flag
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub
#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' A Nothing row throws NullReferenceException at its first read.
    ''' </summary>
    Public Sub New(ByVal row As Schema.ActionsRow)
        Me.Actions_id = row.Actions_id
        Me.Actions_name = row.Actions_name
        Me.Priority_flag = row.Priority_flag
        Me.Price = row.Price
        Me.Time = row.Time
        Me.Course_treatment_flag = row.Course_treatment_flag
        Me.Seq = row.Seq
        Me.Expire_date = row.Expire_date
        Me.Contract_state = row.Contract_state
        Me.Reserve_remark = row.Reserve_remark
        Me.Reserve_remark_priority_flag = row.Reserve_remark_priority_flag
        Me.Video_chat_flag = row.Video_chat_flag
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
    End Sub
#End Region

#Region "クラス初期化"
    Private Sub InitializeClass()
    End Sub
#End Region
End Class
End Namespace
