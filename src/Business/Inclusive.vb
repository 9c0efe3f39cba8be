' Wraps the Models.Inclusive record so it can be filled either from explicit values or from a
' Schema.InclusiveRow. Both filling constructors copy the same fourteen properties in the same
' order, so a property added to the base class needs an assignment in each.
Namespace Business
Public Class Inclusive
    Inherits Models.Inclusive


    '-----------------------------------
    'コンストラクタ
    '-----------------------------------
    Public Sub New()
        InitializeClass()
    End Sub

    ''' <summary>
    ''' Arguments are positional and seven of them are Strings, so swapping two still compiles.
    ''' Henkou_date and Haishi_date arrive as Strings, unlike the Date-typed Start_date and
    ''' End_date, and are stored without parsing.
    ''' </summary>
    Public Sub New(ByVal henkou_kbn As String, ByVal group_no As String, ByVal master_code As String, ByVal master_name As String, ByVal other1 As String, ByVal henkou_date As String, ByVal haishi_date As String, ByVal start_date As Date, ByVal end_date As Date, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As Common.Enums.DataState)
        ' Me. is required here because Visual Basic ignores case, so without it each parameter
        ' would simply be assigned to itself.
        Me.Henkou_kbn = henkou_kbn
        Me.Group_no = group_no
        Me.Master_code = master_code
        Me.Master_name = master_name
        Me.Other1 = other1
        Me.Henkou_date = henkou_date
        Me.Haishi_date = haishi_date
        Me.Start_date = start_date
        Me.End_date = end_date
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub

    Public Sub New(ByVal row As Schema.InclusiveRow)
        Me.Henkou_kbn = row.Henkou_kbn
        Me.Group_no = row.Group_no
        Me.Master_code = row.Master_code
        Me.Master_name = row.Master_name
        Me.Other1 = row.Other1
        Me.Henkou_date = row.Henkou_date
        Me.Haishi_date = row.Haishi_date
        Me.Start_date = row.Start_date
        Me.End_date = row.End_date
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
