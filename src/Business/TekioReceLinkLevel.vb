' Business-layer TekioReceLinkLevel holds a Wrd_wrd_code with its Wrd_name, Wrd_rece_code,
' Wrd_rece_matching and a Link_level string, plus audit fields. It is built empty, from eleven
' explicit values, or from a Schema TekioReceLinkLevelRow, copying each value one to one.
Namespace Business

    Public Class TekioReceLinkLevel

#Region " Declarations "
        Inherits FENDAZA.Models.TekioReceLinkLevel

#End Region

#Region " Constructors "

        ''' <summary>
        ''' Base defaults only; InitializeClass is empty.
        ''' </summary>
        Public Sub New()
           Call InitializeClass
        End Sub

        ''' <summary>
        ''' Link_level is a String rather than a number, so comparisons on it are textual unless the
        ''' caller converts it; no value is checked here.
        ''' </summary>
        Public Sub New( _
           ByVal wrd_wrd_code As String, _
           ByVal wrd_name As String, _
           ByVal wrd_rece_code As String, _
           ByVal wrd_rece_matching As String, _
           ByVal link_level As String, _
           ByVal base_id As Integer, _
           ByVal create_date As DateTime, _
           ByVal create_user_id As Integer, _
           ByVal update_date As DateTime, _
           ByVal update_user_id As Integer, _
           ByVal data_state As Common.Enums.DataState)

           Me.Wrd_wrd_code = wrd_wrd_code
           Me.Wrd_name = wrd_name
           Me.Wrd_rece_code = wrd_rece_code
           Me.Wrd_rece_matching = wrd_rece_matching
           Me.Link_level = link_level
           Me.Base_id = base_id
           Me.Create_date = create_date
           Me.Create_user_id = create_user_id
           Me.Update_date = update_date
           Me.Update_user_id = update_user_id
           Me.Data_state = data_state

        End Sub

        ''' <summary>
        ''' Reads the same eleven columns from the row; a Nothing row fails on the first read.
        ''' </summary>
        Public Sub New(ByVal row As FENDAZA.Schema.TekioReceLinkLevelRow)

           Me.Wrd_wrd_code = row.Wrd_wrd_code
           Me.Wrd_name = row.Wrd_name
           Me.Wrd_rece_code = row.Wrd_rece_code
           Me.Wrd_rece_matching = row.Wrd_rece_matching
           Me.Link_level = row.Link_level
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
