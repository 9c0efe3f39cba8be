' Builds a Room entity either empty or from ten explicit values, and makes a room display as its
' name. There is no constructor that takes a schema row.
Namespace Business
    ''' <summary>
    ''' 部屋マスタクラス
    ''' </summary>
    <Serializable()> _
    Public Class Room
        Inherits Models.Room

#Region " Constructors "
        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub New()
            ' Relies on InitializeClass, which is empty, so every property keeps its base default.
            InitializeClass()
        End Sub

        ''' <summary>
        ''' コンストラクタ(基本) 
        ''' </summary>
        ''' <remarks>全てのメンバを設定する</remarks>
        Public Sub New( _
                        ByVal id As Integer, _
                        ByVal name As String, _
                        ByVal seq As Integer, _
                        ByVal expire_date As Date, _
                        ByVal base_id As Integer, _
                        ByVal create_date As Date, _
                        ByVal create_user_id As Integer, _
                        ByVal update_date As Date, _
                        ByVal update_user_id As Integer, _
                        ByVal data_state As Common.Enums.DataState)

            ' ID is written from id, which Visual Basic treats as the same identifier, so Me.
            ' keeps the assignment aimed at the property.
            Me.ID = id
            Me.Name = name
            Me.Seq = seq
            Me.Expire_date = expire_date
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state

        End Sub

        ''' <summary>
        ''' クラス初期設定
        ''' </summary>
        ''' <remarks></remarks>
        Private Sub InitializeClass()
        End Sub

        ''' <summary>
        ''' With Name "East" the result is "East". An empty or Nothing Name falls back to the
        ''' inherited ToString, so the text is never empty because of a missing name.
        ''' </summary>
        Public Overrides Function ToString() As String
            If String.IsNullOrEmpty(Me.Name) Then
                Return MyBase.ToString()
            Else
                Return Me.Name
            End If
        End Function
#End Region

    End Class
End Namespace
