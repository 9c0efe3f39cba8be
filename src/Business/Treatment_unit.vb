' Business wrapper for a treatment unit keyed by a String code, with a name and a start and end
' date. Unlike the sibling classes, its constructors take and copy no base_id, so neither
' constructor assigns a Base_id.
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Business
Public Class Treatment_unit
    Inherits FENDAZA.Models.Treatment_unit

#Region " コンストラクタ "

    Public Sub New()
        MyBase.New()
        Me.InitializeClass()
    End Sub
    Public Sub New(ByVal treatment_unit_code As [String], _
                 ByVal treatment_unit_name As [String], _
                 ByVal start_date As Date, _
                 ByVal end_date As Date, _
                 ByVal create_date As Date, _
                 ByVal create_user_id As Integer, _
                 ByVal update_date As Date, _
                 ByVal update_user_id As Integer, _
                 ByVal data_state As DataState)
        MyBase.New()

        Me.Treatment_unit_code = treatment_unit_code
        Me.Treatment_unit_name = treatment_unit_name
        ' Start_date and End_date are copied without being compared, so an end before the start is
        ' stored unchanged. Nothing for either gives Date.MinValue.
        Me.Start_date = start_date
        Me.End_date = end_date
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub
    Public Sub New(ByVal row As Schema.Treatment_unitRow)
        MyBase.New()

        Me.Treatment_unit_code = row.Treatment_unit_code
        Me.Treatment_unit_name = row.Treatment_unit_name
        Me.Start_date = row.Start_date
        Me.End_date = row.End_date
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state

    End Sub
#End Region


    Private Sub InitializeClass()

    End Sub

End Class
End Namespace
