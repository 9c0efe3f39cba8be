' Business-layer Staff_use_template links a Staff_id to a Template_id with audit fields and
' Data_state, and is built empty, from eight explicit values, or from a Schema
' Staff_use_templateRow; every path copies values one to one.
Namespace Business

    Public Class Staff_use_template

#Region " Declarations "
        Inherits FENDAZA.Models.Staff_use_template

#End Region

#Region " Constructors "

        ''' <summary>
        ''' Gives base defaults only.
        ''' </summary>
        Public Sub New()
           Call InitializeClass
        End Sub

        ''' <summary>
        ''' Neither id is checked against existing staff or templates, so a pairing is stored
        ''' exactly as passed, duplicates included.
        ''' </summary>
        Public Sub New( _
           ByVal staff_id As Integer, _
           ByVal template_id As Integer, _
           ByVal base_id As Integer, _
           ByVal create_date As DateTime, _
           ByVal create_user_id As Integer, _
           ByVal update_date As DateTime, _
           ByVal update_user_id As Integer, _
           ByVal data_state As Common.Enums.DataState)

           Me.Staff_id = staff_id
           Me.Template_id = template_id
           Me.Base_id = base_id
           Me.Create_date = create_date
           Me.Create_user_id = create_user_id
           Me.Update_date = update_date
           Me.Update_user_id = update_user_id
           Me.Data_state = data_state

        End Sub

        ''' <summary>
        ''' Reads the same eight columns from the row; a Nothing row fails on the first read, and
        ''' InitializeClass is skipped.
        ''' </summary>
        Public Sub New(ByVal row As FENDAZA.Schema.Staff_use_templateRow)

           Me.Staff_id = row.Staff_id
           Me.Template_id = row.Template_id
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
