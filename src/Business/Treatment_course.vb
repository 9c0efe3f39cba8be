' Business wrapper that ties a treatment_course_id to a treatment_id and a Count, plus the shared
' audit values. It is built empty, from nine values, or from a Schema.Treatment_courseRow.
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Business
Public Class Treatment_course
    Inherits FENDAZA.Models.Treatment_course

#Region " コンストラクタ "

    Public Sub New()
        MyBase.New()
        Me.InitializeClass()
    End Sub
    Public Sub New(ByVal treatment_course_id As Integer, _
                 ByVal treatment_id As Integer, _
                 ByVal count As Integer, _
                 ByVal base_id As Integer, _
                 ByVal create_date As Date, _
                 ByVal create_user_id As Integer, _
                 ByVal update_date As Date, _
                 ByVal update_user_id As Integer, _
                 ByVal data_state As DataState)
        MyBase.New()

        Me.Treatment_course_id = treatment_course_id
        Me.Treatment_id = treatment_id
        ' Count is an Integer copied as it is. Zero or a negative number is accepted, and Nothing
        ' from a caller arrives as 0.
        Me.Count = count
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub
    Public Sub New(ByVal row As Schema.Treatment_courseRow)
        MyBase.New()

        Me.Treatment_course_id = row.Treatment_course_id
        Me.Treatment_id = row.Treatment_id
        Me.Count = row.Count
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
