' Gives the Cg_layout model a Business-layer type that uses its Layout_name as its text form and
' can be cloned. Objects come from the empty, positional or row constructor, which copy values
' straight into the inherited properties.
Namespace Business
Public Class Cg_layout
  Inherits FENDAZA.Models.Cg_layout
  Implements ICloneable

#Region " コンストラクタ "

  Public Sub New()

    MyBase.New()

    Me.InitializeClass()

  End Sub

  Public Sub New(ByVal layout_id As Integer, _
                   ByVal layout_name As String, _
                   ByVal seq As Integer, _
                   ByVal base_id As Integer, _
                   ByVal create_date As Date, _
                   ByVal create_user_id As Integer, _
                   ByVal update_date As Date, _
                   ByVal update_user_id As Integer, _
                   ByVal data_state As FENDAZA.Common.Enums.DataState)

    MyBase.New()

    Me.Layout_id = layout_id
    Me.Layout_name = layout_name
    Me.Seq = seq
    Me.Base_id = base_id
    Me.Create_date = create_date
    Me.Create_user_id = create_user_id
    Me.Update_date = update_date
    Me.Update_user_id = update_user_id
    Me.Data_state = data_state

  End Sub


  Public Sub New(ByVal row As Schema.Cg_layoutRow)

    MyBase.New()

    Me.Layout_id = row.Layout_id
    Me.Layout_name = row.Layout_name
    Me.Seq = row.Seq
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
  ''' Returns Layout_name, so controls and string formatting that call ToString show the layout by
  ''' name; a Nothing name yields Nothing.
  ''' </summary>
  Public Overrides Function ToString() As String
    Return Me.Layout_name
  End Function

  ''' <summary>
  ''' Copies Layout_id, Layout_name, Seq, Base_id and the audit fields, but sets Data_state to Fixed
  ''' whatever the source's state, unlike Cg_custom_layout.Clone, which copies it. The result is
  ''' Object and needs a cast.
  ''' </summary>
  Public Function Clone() As Object Implements System.ICloneable.Clone
    Return New FENDAZA.Business.Cg_layout(Me.Layout_id, _
                                         Me.Layout_name, _
                                         Me.Seq, _
                                         Me.Base_id, _
                                         Me.Create_date, _
                                         Me.Create_user_id, _
                                         Me.Update_date, _
                                         Me.Update_user_id, _
                                         FENDAZA.Common.Enums.DataState.Fixed)
  End Function
End Class
End Namespace
