' Builds a letter category with a name and a seq value, plus audit and Data_state fields. It can
' be made empty, from nine arguments, or from a typed schema row. It overrides ToString to return
' the category name when there is one.
Namespace Business
Public Class Letter_category
    Inherits FENDAZA.Models.Letter_category

    Public Sub New()
        MyBase.New()
        Me.InitializeClass()
    End Sub
    
    ''' <summary>
    ''' Seq is stored as given. Nothing here sorts instances or checks for duplicate seq values.
    ''' </summary>
    Public Sub New(letter_category_id As Integer, letter_category_name As String, seq As Integer, base_id As Integer, create_date As DateTime, create_user_id As Integer, update_date As DateTime, update_user_id As Integer, data_state As FENDAZA.Common.Enums.DataState)
        MyBase.New()

        Me.Letter_category_id = letter_category_id
        Me.Letter_category_name = letter_category_name
        Me.Seq = seq
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub
    
    Public Sub New(row As FENDAZA.Schema.Letter_categoryRow)
        MyBase.New()

        Me.Letter_category_id = row.Letter_category_id
        Me.Letter_category_name = row.Letter_category_name
        Me.Seq = row.Seq
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
    End Sub
    
    Private Sub InitializeClass()

    End Sub

    'コンボボックス表示用ToStringオーバーライド
    Public Overrides Function ToString() As String

        ' IsNullOrEmpty catches both a Nothing name and a zero-length one, and either case falls
        ' back to whatever the base class's ToString returns. A named category, for example
        ' "Referral", returns exactly that string.
        If String.IsNullOrEmpty(Me.Letter_category_name) Then
            Return MyBase.ToString()
        Else
            Return Me.Letter_category_name
        End If

    End Function
End Class
End Namespace
