' Gives the Cg_custom_layout model a Business-layer type with a full-copy Clone, and adds
' Cg_custom_layoutComparer to order layouts by Seq. Objects come from the empty, positional or row
' constructor. The comparer fits any sort that accepts a non-generic IComparer, such as
' ArrayList.Sort.
Namespace Business
Public Class Cg_custom_layout
  Inherits FENDAZA.Models.Cg_custom_layout
  Implements ICloneable

#Region " コンストラクタ "

  Public Sub New()

    MyBase.New()

    Me.InitializeClass()

  End Sub

  Public Sub New(ByVal custom_layout_id As Integer, _
                   ByVal custom_layout_name As String, _
                   ByVal basis_sheet_id As Integer, _
                   ByVal seq As Integer, _
                   ByVal base_id As Integer, _
                   ByVal create_date As Date, _
                   ByVal create_user_id As Integer, _
                   ByVal update_date As Date, _
                   ByVal update_user_id As Integer, _
                   ByVal data_state As FENDAZA.Common.Enums.DataState)

    MyBase.New()

    Me.Custom_layout_id = custom_layout_id
    Me.Custom_layout_name = custom_layout_name
    Me.Basis_sheet_id = basis_sheet_id
    Me.Seq = seq
    Me.Base_id = base_id
    Me.Create_date = create_date
    Me.Create_user_id = create_user_id
    Me.Update_date = update_date
    Me.Update_user_id = update_user_id
    Me.Data_state = data_state

  End Sub


  Public Sub New(ByVal row As Schema.Cg_custom_layoutRow)

    MyBase.New()

    Me.Custom_layout_id = row.Custom_layout_id
    Me.Custom_layout_name = row.Custom_layout_name
    Me.Basis_sheet_id = row.Basis_sheet_id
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
  ''' Copies every property, including Custom_layout_id, the audit fields and Data_state, so the
  ''' clone matches the source value for value. It returns Object and needs a cast.
  ''' </summary>
  Public Function Clone() As Object Implements System.ICloneable.Clone
    Return New FENDAZA.Business.Cg_custom_layout(Me.Custom_layout_id, _
                                                Me.Custom_layout_name, _
                                                Me.Basis_sheet_id, _
                                                Me.Seq, _
                                                Me.Base_id, _
                                                Me.Create_date, _
                                                Me.Create_user_id, _
                                                Me.Update_date, _
                                                Me.Update_user_id, _
                                                Me.Data_state)
  End Function
End Class

''' <summary>
''' Orders Cg_custom_layout objects by ascending Seq, placing Nothing before any object.
''' </summary>
Public Class Cg_custom_layoutComparer
  Implements System.Collections.IComparer

  ''' <summary>
  ''' Two Nothing arguments are equal; otherwise Nothing sorts first, and arguments of any other
  ''' type raise InvalidOperationException. For Seq 3 against Seq 5 the result is -1, and for 5
  ''' against 3 it is 1. Equal Seq values give 0, so this comparer sets no order between layouts
  ''' sharing a Seq.
  ''' </summary>
  Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
    If x Is Nothing AndAlso y Is Nothing Then
      Return 0
    End If

    If x Is Nothing Then
      Return -1
    End If

    If y Is Nothing Then
      Return 1
    End If

    Dim cg_custom_layout_1 As FENDAZA.Business.Cg_custom_layout = _
        TryCast(x, FENDAZA.Business.Cg_custom_layout)
    If cg_custom_layout_1 Is Nothing Then
      Throw New System.InvalidOperationException( _
          "xはCg_layout型でなければならない")
    End If

    Dim cg_custom_layout_2 As FENDAZA.Business.Cg_custom_layout = _
        TryCast(y, FENDAZA.Business.Cg_custom_layout)
    If cg_custom_layout_2 Is Nothing Then
      Throw New System.InvalidOperationException( _
          "yはCg_layout型でなければならない")
    End If

    ' Compares with = and < instead of subtracting, so no Integer overflow can occur for extreme
    ' Seq values.
    If cg_custom_layout_1.Seq = cg_custom_layout_2.Seq Then
      Return 0
    End If
    If cg_custom_layout_1.Seq < cg_custom_layout_2.Seq Then
      Return -1
    End If

    Return 1
  End Function
End Class
End Namespace
