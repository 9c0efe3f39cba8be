' Business wrapper for a tooth-state record. The empty constructor runs InitializeClass, while the
' other two constructors copy the same twelve values, from arguments or from a
' Schema.Tooth_stateRow, in one fixed order through the inherited setters with no checks.
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Business
Public Class Tooth_state
    Inherits FENDAZA.Models.Tooth_state

#Region " コンストラクタ "

    Public Sub New()
        MyBase.New()
        Me.InitializeClass()
    End Sub
    ''' <summary>
    ''' Tooth_state_kbn is stored as given with no range check. Because expire_date is a Date, it
    ''' becomes Date.MinValue if a caller passes Nothing.
    ''' </summary>
    Public Sub New(ByVal tooth_state_id As Integer, _
                 ByVal tooth_state_kbn As Enums.ToothStateKbn, _
                 ByVal tooth_state_code As [String], _
                 ByVal tooth_state_name As [String], _
                 ByVal seq As Integer, _
                 ByVal expire_date As Date, _
                 ByVal base_id As Integer, _
                 ByVal create_date As Date, _
                 ByVal create_user_id As Integer, _
                 ByVal update_date As Date, _
                 ByVal update_user_id As Integer, _
                 ByVal data_state As DataState)
        MyBase.New()

        Me.Tooth_state_id = tooth_state_id
        Me.Tooth_state_kbn = tooth_state_kbn
        Me.Tooth_state_code = tooth_state_code
        Me.Tooth_state_name = tooth_state_name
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
    ''' Passing Nothing as row throws NullReferenceException at the first member access, before any
    ''' property is set.
    ''' </summary>
    Public Sub New(ByVal row As Schema.Tooth_stateRow)
        MyBase.New()

        Me.Tooth_state_id = row.Tooth_state_id
        Me.Tooth_state_kbn = row.Tooth_state_kbn
        Me.Tooth_state_code = row.Tooth_state_code
        Me.Tooth_state_name = row.Tooth_state_name
        Me.Seq = row.Seq
        Me.Expire_date = row.Expire_date
        Me.Base_id = row.Base_id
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
