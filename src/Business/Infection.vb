' Wraps Models.Infection, filling its twelve properties from explicit values or from a
' Schema.InfectionRow; the parameterless constructor sets none of them in this class.
Namespace Business
Public Class Infection
    Inherits Models.Infection


    '-----------------------------------
    'コンストラクタ
    '-----------------------------------
    Public Sub New()
        InitializeClass()
    End Sub

    ''' <summary>
    ''' Infection_category is typed as Common.Enums.InfectionCategory and Back_color as a plain
    ''' Integer, and both are stored as passed with no range check here.
    ''' </summary>
    Public Sub New(ByVal infection_id As Integer, ByVal infection_name As String, ByVal infection_category As Common.Enums.InfectionCategory, ByVal back_color As Integer, ByVal seq As Integer, ByVal expire_date As Date, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As Common.Enums.DataState)
        Me.Infection_id = infection_id
        Me.Infection_name = infection_name
        Me.Infection_category = infection_category
        Me.Back_color = back_color
        Me.Seq = seq
        Me.Expire_date = expire_date
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub

    ''' <summary>
    ''' Copies each row property straight across with no check or conversion, so the row's own
    ''' getters decide what happens when a column holds no value.
    ''' </summary>
    Public Sub New(ByVal row As Schema.InfectionRow)
        Me.Infection_id = row.Infection_id
        Me.Infection_name = row.Infection_name
        Me.Infection_category = row.Infection_category
        Me.Back_color = row.Back_color
        Me.Seq = row.Seq
        Me.Expire_date = row.Expire_date
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
    End Sub

    Private Sub InitializeClass()
    End Sub
End Class
End Namespace
