' Business wrapper for a treatment user holding a name, a treatment_unit_code, Seq and Expire_date
' plus the shared audit values. The value and row constructors copy eleven values in the same
' order, and only the empty constructor calls InitializeClass.
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Business
Public Class Treatment_user
    Inherits FENDAZA.Models.Treatment_user

#Region " コンストラクタ "

    Public Sub New()
        MyBase.New()
        Me.InitializeClass()
    End Sub
    Public Sub New(ByVal treatment_user_id As Integer, _
                 ByVal treatment_user_name As [String], _
                 ByVal treatment_unit_code As [String], _
                 ByVal seq As Integer, _
                 ByVal expire_date As Date, _
                 ByVal base_id As Integer, _
                 ByVal create_date As Date, _
                 ByVal create_user_id As Integer, _
                 ByVal update_date As Date, _
                 ByVal update_user_id As Integer, _
                 ByVal data_state As DataState)
        MyBase.New()

        Me.Treatment_user_id = treatment_user_id
        Me.Treatment_user_name = treatment_user_name
        ' Treatment_unit_code is a String copied as it is. Nothing here looks it up among
        ' treatment units, so a code with no matching unit is accepted.
        Me.Treatment_unit_code = treatment_unit_code
        Me.Seq = seq
        Me.Expire_date = expire_date
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub
    Public Sub New(ByVal row As Schema.Treatment_userRow)
        MyBase.New()

        ' A row of Nothing throws NullReferenceException on this first read, before any property
        ' is assigned.
        Me.Treatment_user_id = row.Treatment_user_id
        Me.Treatment_user_name = row.Treatment_user_name
        Me.Treatment_unit_code = row.Treatment_unit_code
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
