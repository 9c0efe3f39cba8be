' Gives the Calendar_line_memo model a Business-layer type that can be built empty, from
' positional values or from a Schema.Calendar_line_memoRow, and can be copied through ICloneable.
' Clone keeps the memo's date, room span, time span, text, Back_color, Parent_memo_id, Base_id and
' Data_state. It resets Memo_id and the audit fields, so the copy carries the content without the
' source's identity.
Namespace Business
Public Class Calendar_line_memo
  Inherits FENDAZA.Models.Calendar_line_memo
  Implements ICloneable
#Region " コンストラクタ "

  Public Sub New()

    MyBase.New()

    Me.InitializeClass()

  End Sub

  ''' <summary>
  ''' Start_room_id and End_room_id, and Start_time and End_time, are stored as given, and nothing
  ''' orders them. Back_color and Parent_memo_id are plain Integers.
  ''' </summary>
  Public Sub New(ByVal memo_id As Integer, _
                   ByVal memo_date As Date, _
                   ByVal start_room_id As Integer, _
                   ByVal end_room_id As Integer, _
                   ByVal start_time As Date, _
                   ByVal end_time As Date, _
                   ByVal memo_text As String, _
                   ByVal back_color As Integer, _
                   ByVal parent_memo_id As Integer, _
                   ByVal base_id As Integer, _
                   ByVal create_date As Date, _
                   ByVal create_user_id As Integer, _
                   ByVal update_date As Date, _
                   ByVal update_user_id As Integer, _
                   ByVal data_state As FENDAZA.Common.Enums.DataState)

    MyBase.New()

    Me.Memo_id = memo_id
    Me.Memo_date = memo_date
    Me.Start_room_id = start_room_id
    Me.End_room_id = end_room_id
    Me.Start_time = start_time
    Me.End_time = end_time
    Me.Memo_text = memo_text
    Me.Back_color = back_color
    Me.Parent_memo_id = parent_memo_id
    Me.Base_id = base_id
    Me.Create_date = create_date
    Me.Create_user_id = create_user_id
    Me.Update_date = update_date
    Me.Update_user_id = update_user_id
    Me.Data_state = data_state

  End Sub


  Public Sub New(ByVal row As Schema.Calendar_line_memoRow)

    MyBase.New()

    Me.Memo_id = row.Memo_id
    Me.Memo_date = row.Memo_date
    Me.Start_room_id = row.Start_room_id
    Me.End_room_id = row.End_room_id
    Me.Start_time = row.Start_time
    Me.End_time = row.End_time
    Me.Memo_text = row.Memo_text
    Me.Parent_memo_id = row.Parent_memo_id
    Me.Base_id = row.Base_id
    Me.Create_date = row.Create_date
    Me.Create_user_id = row.Create_user_id
    Me.Update_date = row.Update_date
    Me.Update_user_id = row.Update_user_id
    Me.Data_state = row.Data_state

  End Sub

#End Region

  ''' <summary>
  ''' Empty body; only the parameterless constructor calls it.
  ''' </summary>
  Private Sub InitializeClass()

  End Sub

  ''' <summary>
  ''' Returns Object, so callers cast the result back to Calendar_line_memo. Memo_id becomes 0,
  ''' Create_date and Update_date become Date.MinValue, and both user ids become 0. Data_state is
  ''' carried over unchanged from the source, so the copy reports the same state as the original.
  ''' </summary>
  Public Function Clone() As Object Implements System.ICloneable.Clone
    Return New FENDAZA.Business.Calendar_line_memo(0, _
                                                  Me.Memo_date, _
                                                  Me.Start_room_id, _
                                                  Me.End_room_id, _
                                                  Me.Start_time, _
                                                  Me.End_time, _
                                                  Me.Memo_text, _
                                                  Me.Back_color, _
                                                  Me.Parent_memo_id, _
                                                  Me.Base_id, _
                                                  Date.MinValue, _
                                                  0, _
                                                  Date.MinValue, _
                                                  0, _
                                                  Me.Data_state)
  End Function
End Class
End Namespace
