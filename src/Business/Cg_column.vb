' Gives the Cg_column model a Business-layer type carrying a column name, width, a
' CgColumnTypeEnum type, a format string, a Must flag, a Seq and a Layout_id. It is built empty,
' from positional values or from a Schema.Cg_columnRow, with values copied straight in.
Namespace Business
Public Class Cg_column
  Inherits FENDAZA.Models.Cg_column

#Region " コンストラクタ "

  Public Sub New()

    MyBase.New()

    Me.InitializeClass()

  End Sub

  ''' <summary>
  ''' Column_width and Seq are Integers and Column_format is free text. None of them is
  ''' range-checked, so a zero or negative width is stored as passed.
  ''' </summary>
  Public Sub New(ByVal column_id As Integer, _
                   ByVal column_name As String, _
                   ByVal column_width As Integer, _
                   ByVal column_type As FENDAZA.Common.Enums.CgColumnTypeEnum, _
                   ByVal column_format As String, _
                   ByVal must As Boolean, _
                   ByVal seq As Integer, _
                   ByVal layout_id As Integer, _
                   ByVal base_id As Integer, _
                   ByVal create_date As Date, _
                   ByVal create_user_id As Integer, _
                   ByVal update_date As Date, _
                   ByVal update_user_id As Integer, _
                   ByVal data_state As FENDAZA.Common.Enums.DataState)

    MyBase.New()

    Me.Column_id = column_id
    Me.Column_name = column_name
    Me.Column_width = column_width
    Me.Column_type = column_type
    Me.Column_format = column_format
    Me.Must = must
    Me.Seq = seq
    Me.Layout_id = layout_id
    Me.Base_id = base_id
    Me.Create_date = create_date
    Me.Create_user_id = create_user_id
    Me.Update_date = update_date
    Me.Update_user_id = update_user_id
    Me.Data_state = data_state

  End Sub


  ''' <summary>
  ''' Reads each typed column into the property of the same name, including Column_type and
  ''' Data_state.
  ''' </summary>
  Public Sub New(ByVal row As Schema.Cg_columnRow)

    MyBase.New()

    Me.Column_id = row.Column_id
    Me.Column_name = row.Column_name
    Me.Column_width = row.Column_width
    Me.Column_type = row.Column_type
    Me.Column_format = row.Column_format
    Me.Must = row.Must
    Me.Seq = row.Seq
    Me.Layout_id = row.Layout_id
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
