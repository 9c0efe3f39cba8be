' Wraps the shared Special_note model in a business-layer class that can be built empty, from
' thirteen explicit values, or from a Schema Special_noteRow, copying every field one to one
' without conversion or checks. Only the empty constructor runs InitializeClass, which has no
' body, so setup placed there would be skipped by the other two constructors.
Namespace Business

    Public Class Special_note

#Region " Declarations "
        Inherits FENDAZA.Models.Special_note

#End Region

#Region " Constructors "

        ''' <summary>
        ''' Produces an object whose inherited properties hold the base class defaults, because
        ''' InitializeClass has no body; callers fill the properties afterwards.
        ''' </summary>
        Public Sub New()
           Call InitializeClass
        End Sub

        ''' <summary>
        ''' Copies each argument straight into the inherited property of the same name with no
        ''' validation, so an Expire_date or Back_color is stored exactly as passed; InitializeClass
        ''' is not called here.
        ''' </summary>
        Public Sub New( _
           ByVal special_note_id As Integer, _
           ByVal special_note_name As String, _
           ByVal symbol As String, _
           ByVal reservation_show_flag As Boolean, _
           ByVal seq As Integer, _
           ByVal expire_date As DateTime, _
           ByVal back_color As Integer, _
           ByVal base_id As Integer, _
           ByVal create_date As DateTime, _
           ByVal create_user_id As Integer, _
           ByVal update_date As DateTime, _
           ByVal update_user_id As Integer, _
           ByVal data_state As Common.Enums.DataState)

           Me.Special_note_id = special_note_id
           Me.Special_note_name = special_note_name
           Me.Symbol = symbol
           Me.Reservation_show_flag = reservation_show_flag
           Me.Seq = seq
           Me.Expire_date = expire_date
           Me.Back_color = back_color
           Me.Base_id = base_id
           Me.Create_date = create_date
           Me.Create_user_id = create_user_id
           Me.Update_date = update_date
           Me.Update_user_id = update_user_id
           Me.Data_state = data_state

        End Sub

        ''' <summary>
        ''' Mirrors the value constructor but reads each column from the Schema row; the row must
        ''' not be Nothing, because the first member access would raise a NullReferenceException.
        ''' </summary>
        Public Sub New(ByVal row As FENDAZA.Schema.Special_noteRow)

           Me.Special_note_id = row.Special_note_id
           Me.Special_note_name = row.Special_note_name
           Me.Symbol = row.Symbol
           Me.Reservation_show_flag = row.Reservation_show_flag
           Me.Seq = row.Seq
           Me.Expire_date = row.Expire_date
           Me.Back_color = row.Back_color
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

#End Region

#Region " Private Structures "

#End Region

#Region " Private Methods "

#End Region

    End Class

End Namespace
