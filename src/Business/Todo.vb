Namespace Business

    Public Class Todo

#Region " Declarations "
        Inherits FENDAZA.Models.Todo

#End Region

#Region " Constructors "

        ''' <summary>
        ''' Base defaults only.
        ''' </summary>
        Public Sub New()
           Call InitializeClass
        End Sub

        ''' <summary>
        ''' Content and Content_text are two independent strings; nothing here derives one from the
        ''' other, so setting one leaves the other as it was.
        ''' </summary>
        Public Sub New( _
           ByVal todo_id As Integer, _
           ByVal patient_id As Integer, _
           ByVal todo_date As DateTime, _
           ByVal staff_id As Integer, _
           ByVal content As String, _
           ByVal content_text As String, _
           ByVal priority_kbn As Common.Enums.Priority, _
           ByVal completion_flag As Boolean, _
           ByVal base_id As Integer, _
           ByVal create_date As DateTime, _
           ByVal create_user_id As Integer, _
           ByVal update_date As DateTime, _
           ByVal update_user_id As Integer, _
           ByVal data_state As Common.Enums.DataState)

           Me.Todo_id = todo_id
           Me.Patient_id = patient_id
           Me.Todo_date = todo_date
           Me.Staff_id = staff_id
           Me.Content = content
           Me.Content_text = content_text
           Me.Priority_kbn = priority_kbn
           Me.Completion_flag = completion_flag
           Me.Base_id = base_id
           Me.Create_date = create_date
           Me.Create_user_id = create_user_id
           Me.Update_date = update_date
           Me.Update_user_id = update_user_id
           Me.Data_state = data_state

        End Sub

        ''' <summary>
        ''' Reads the same fourteen columns from the row; a Nothing row fails on the first read, and
        ''' InitializeClass is not called.
        ''' </summary>
        Public Sub New(ByVal row As FENDAZA.Schema.TodoRow)

           Me.Todo_id = row.Todo_id
           Me.Patient_id = row.Patient_id
           Me.Todo_date = row.Todo_date
           Me.Staff_id = row.Staff_id
           Me.Content = row.Content
           Me.Content_text = row.Content_text
           Me.Priority_kbn = row.Priority_kbn
           Me.Completion_flag = row.Completion_flag
           Me.Base_id = row.Base_id
           Me.Create_date = row.Create_date
           Me.Create_user_id = row.Create_user_id
           Me.Update_date = row.Update_date
           Me.Update_user_id = row.Update_user_id
           Me.Data_state = row.Data_state

        End Sub


        '-----------------------------------------------------------------------------
        ' 集約クラス初期化
        '-----------------------------------------------------------------------------
        Private Sub InitializeClass()

        End Sub

#End Region

#Region " Methods "
#Region " Public Methods "

#End Region

#Region " Private Methods "

#End Region

#End Region

    End Class

End Namespace
