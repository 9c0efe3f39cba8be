' Builds a Schedule_web entity empty, from ten explicit values, or from a Schema.Schedule_webRow,
' and copies each value unchanged into the property of the same name on Models.Schedule_web.
Imports System.Linq.Expressions

Namespace Business
    ''' <summary>
    ''' 空き時間予定Business Entityクラス
    ''' </summary>
    <Serializable()> _
    Public Class Schedule_web
        Inherits Models.Schedule_web

#Region "コンストラクタ(標準)"

        ''' <summary>
        ''' Returns base-class defaults only, because InitializeClass is empty.
        ''' </summary>
        Public Sub New()
            InitializeClass()
        End Sub

        ''' <summary>
        ''' コンストラクタ(基本) 
        ''' </summary>
        ''' <remarks>全てのメンバを設定する</remarks>
        Public Sub New( _
                       ByVal staff_id As Integer _
                       , ByVal schedule_date As Date _
                       , ByVal status_text As String _
                       , ByVal remarks As String _
                       , ByVal base_id As Integer _
                       , ByVal create_date As Date _
                       , ByVal create_user_id As Integer _
                       , ByVal update_date As Date _
                       , ByVal update_user_id As Integer _
                       , ByVal data_state As Common.Enums.DataState)

            ' Values are stored exactly as given. Me. separates each property from its parameter,
            ' which Visual Basic treats as the same name.
            Me.Staff_id = staff_id
            ' Schedule_date keeps any time-of-day part the caller supplied; nothing truncates it
            ' to a date.
            Me.Schedule_date = schedule_date
            Me.Status_text = status_text
            ' Status_text and Remarks are adjacent Strings, so swapping them in a positional call
            ' still compiles.
            Me.Remarks = remarks
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state
        End Sub


        Public Sub New( _
                        ByVal row As Schema.Schedule_webRow)
            ' Applies the same mapping from the row, without calling InitializeClass.
            Me.Staff_id = row.Staff_id
            Me.Schedule_date = row.Schedule_date
            Me.Status_text = row.Status_text
            Me.Remarks = row.Remarks
            Me.Base_id = row.Base_id
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id
            Me.Data_state = row.Data_state
        End Sub

        ''' <summary>
        ''' Runs only from the parameterless constructor.
        ''' </summary>
        Private Sub InitializeClass()
        End Sub

#End Region

    End Class
End Namespace
