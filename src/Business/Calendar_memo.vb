' Gives the Calendar_memo model a Business-layer type built empty, from positional values or from
' a Schema.Calendar_memoRow, with ICloneable support. Clone produces a memo with the same date,
' text, Seq, Back_color, Base_id and Data_state, but with Memo_id 0 and cleared audit fields.
Namespace Business
Public Class Calendar_memo
    Inherits FENDAZA.Models.Calendar_memo
    Implements ICloneable

#Region " コンストラクタ "

    Public Sub New()

        MyBase.New()

        Me.InitializeClass()

    End Sub

    ''' <summary>
    ''' Copies each argument into its property unchanged. Seq and Back_color are plain Integers, and
    ''' nothing checks Memo_date or the audit values.
    ''' </summary>
    Public Sub New(ByVal memo_id As Integer, _
                     ByVal memo_date As Date, _
                     ByVal memo_text As String, _
                     ByVal seq As Integer, _
                     ByVal back_color As Integer, _
                     ByVal base_id As Integer, _
                     ByVal create_date As Date, _
                     ByVal create_user_id As Integer, _
                     ByVal update_date As Date, _
                     ByVal update_user_id As Integer, _
                     ByVal data_state As FENDAZA.Common.Enums.DataState)

        MyBase.New()

        Me.Memo_id = memo_id
        Me.Memo_date = memo_date
        Me.Memo_text = memo_text
        Me.Seq = seq
        Me.Back_color = back_color
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state

    End Sub


    ''' <summary>
    ''' Reads each typed column into the property of the same name, including Back_color and
    ''' Data_state.
    ''' </summary>
    Public Sub New(ByVal row As Schema.Calendar_memoRow)

        MyBase.New()

        Me.Memo_id = row.Memo_id
        Me.Memo_date = row.Memo_date
        Me.Memo_text = row.Memo_text
        Me.Seq = row.Seq
        Me.Back_color = row.Back_color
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

    ''' <summary>
    ''' The result is typed Object and needs a cast. Memo_id is set to 0, Create_date and
    ''' Update_date to Date.MinValue, and both user ids to 0, while Data_state keeps the source's
    ''' value rather than being reset.
    ''' </summary>
    Public Function Clone() As Object Implements System.ICloneable.Clone
        Return New FENDAZA.Business.Calendar_memo(0, _
                                                 Me.Memo_date, _
                                                 Me.Memo_text, _
                                                 Me.Seq, _
                                                 Me.Back_color, _
                                                 Me.Base_id, _
                                                 Date.MinValue, _
                                                 0, _
                                                 Date.MinValue, _
                                                 0, _
                                                 Me.Data_state)
    End Function
End Class
End Namespace
