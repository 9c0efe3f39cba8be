' Business-layer Tani pairs a Tani_code string with a Tani_mei and keeps Tani_kansan_keisu as
' text, with audit fields; it is built empty, from nine explicit values, or from a Schema TaniRow,
' copying each value one to one.
Namespace Business

    Public Class Tani

#Region " Declarations "
        Inherits FENDAZA.Models.Tani

#End Region

#Region " Constructors "

        ''' <summary>
        ''' Base defaults only.
        ''' </summary>
        Public Sub New()
           Call InitializeClass
        End Sub

        ''' <summary>
        ''' Tani_kansan_keisu is a String, so any arithmetic use must parse it first; a blank or
        ''' non-numeric value is accepted here unchanged.
        ''' </summary>
        Public Sub New( _
           ByVal tani_code As String, _
           ByVal tani_mei As String, _
           ByVal tani_kansan_keisu As String, _
           ByVal base_id As Integer, _
           ByVal create_date As DateTime, _
           ByVal create_user_id As Integer, _
           ByVal update_date As DateTime, _
           ByVal update_user_id As Integer, _
           ByVal data_state As Common.Enums.DataState)

           Me.Tani_code = tani_code
           Me.Tani_mei = tani_mei
           Me.Tani_kansan_keisu = tani_kansan_keisu
           Me.Base_id = base_id
           Me.Create_date = create_date
           Me.Create_user_id = create_user_id
           Me.Update_date = update_date
           Me.Update_user_id = update_user_id
           Me.Data_state = data_state

        End Sub

        ''' <summary>
        ''' Reads the same nine columns from the row; a Nothing row fails on the first read.
        ''' </summary>
        Public Sub New(ByVal row As FENDAZA.Schema.TaniRow)

           Me.Tani_code = row.Tani_code
           Me.Tani_mei = row.Tani_mei
           Me.Tani_kansan_keisu = row.Tani_kansan_keisu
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
