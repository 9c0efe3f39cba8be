' Builds a Sentmail entity empty, from eighteen explicit values, or from a Schema.SentmailRow, and
' copies each value into the property of the same name on Models.Sentmail. Message text,
' addresses, schedule, send result and audit values are stored as supplied. Nothing here sends
' mail, formats addresses or moves State on.
Imports System.ComponentModel
Imports System.Linq.Expressions

Namespace Business
    ''' <summary>
    ''' メール送信履歴Business Entityクラス
    ''' </summary>
    <Serializable()> _
    Public Class Sentmail
        Inherits Models.Sentmail

#Region "コンストラクタ(標準)"

        ''' <summary>
        ''' Returns an object with the base-class defaults only.
        ''' </summary>
        Public Sub New()
            InitializeClass()
        End Sub

        ''' <summary>
        ''' コンストラクタ(基本) 
        ''' </summary>
        ''' <remarks>全てのメンバを設定する</remarks>
        Public Sub New( _
                       ByVal sentmail_id As Integer _
                       , ByVal patient_id As Integer _
                       , ByVal reservation_date As Date _
                       , ByVal category As Integer _
                       , ByVal subject As String _
                       , ByVal body_mail As String _
                       , ByVal to_address As String _
                       , ByVal from_address As String _
                       , ByVal scheduled_date As Date _
                       , ByVal sent_date As Date _
                       , ByVal state As Integer _
                       , ByVal error_text As String _
                       , ByVal base_id As Integer _
                       , ByVal create_date As Date _
                       , ByVal create_user_id As Integer _
                       , ByVal update_date As Date _
                       , ByVal update_user_id As Integer _
                       , ByVal data_state As Common.Enums.DataState)

            ' Me. is required because each parameter matches its property apart from letter case.
            Me.Sentmail_id = sentmail_id
            Me.Patient_id = patient_id
            Me.Reservation_date = reservation_date
            Me.Category = category
            ' Subject, Body_mail, To_address and From_address are four adjacent Strings, so
            ' swapping, say, the two addresses compiles and reverses sender and recipient in the
            ' stored record.
            Me.Subject = subject
            Me.Body_mail = body_mail
            Me.To_address = to_address
            Me.From_address = from_address
            ' Scheduled_date and Sent_date are both Dates with no ordering check. A Nothing for
            ' either arrives as Date.MinValue.
            Me.Scheduled_date = scheduled_date
            Me.Sent_date = sent_date
            ' State is a plain Integer, and Error_text is free text; both are stored without
            ' interpretation.
            Me.State = state
            Me.Error_text = error_text
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state
        End Sub


        Public Sub New( _
                        ByVal row As Schema.SentmailRow)
            ' Copies the eighteen row values in the same order and skips InitializeClass.
            Me.Sentmail_id = row.Sentmail_id
            Me.Patient_id = row.Patient_id
            Me.Reservation_date = row.Reservation_date
            Me.Category = row.Category
            Me.Subject = row.Subject
            Me.Body_mail = row.Body_mail
            Me.To_address = row.To_address
            Me.From_address = row.From_address
            Me.Scheduled_date = row.Scheduled_date
            Me.Sent_date = row.Sent_date
            Me.State = row.State
            Me.Error_text = row.Error_text
            Me.Base_id = row.Base_id
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id
            Me.Data_state = row.Data_state
        End Sub

        ''' <summary>
        ''' Called only by the parameterless constructor.
        ''' </summary>
        Private Sub InitializeClass()
        End Sub

#End Region

    End Class
End Namespace
