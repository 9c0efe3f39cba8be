' Business-layer Symptom_template holds a named template with a Symptom_record_kbn and
' Symptom_record_value pair, a Seq and audit fields, and is built empty, from eleven explicit
' values, or from a Schema Symptom_templateRow. Each path copies values one to one; the kbn and
' value stay plain strings, so nothing here checks that they match.
Namespace Business

    Public Class Symptom_template

#Region " Declarations "
        Inherits FENDAZA.Models.Symptom_template

#End Region

#Region " Constructors "

        ''' <summary>
        ''' Base defaults only; InitializeClass is empty.
        ''' </summary>
        Public Sub New()
           Call InitializeClass
        End Sub

        ''' <summary>
        ''' Symptom_record_kbn and Symptom_record_value have the same names and String type as in
        ''' the Symptoms class, so a template's pair can be copied into a Symptoms record without
        ''' conversion.
        ''' </summary>
        Public Sub New( _
           ByVal symptom_template_id As Integer, _
           ByVal symptom_template_name As String, _
           ByVal symptom_record_kbn As String, _
           ByVal symptom_record_value As String, _
           ByVal seq As Integer, _
           ByVal base_id As Integer, _
           ByVal create_date As DateTime, _
           ByVal create_user_id As Integer, _
           ByVal update_date As DateTime, _
           ByVal update_user_id As Integer, _
           ByVal data_state As Common.Enums.DataState)

           Me.Symptom_template_id = symptom_template_id
           Me.Symptom_template_name = symptom_template_name
           Me.Symptom_record_kbn = symptom_record_kbn
           Me.Symptom_record_value = symptom_record_value
           Me.Seq = seq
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
        Public Sub New(ByVal row As FENDAZA.Schema.Symptom_templateRow)

           Me.Symptom_template_id = row.Symptom_template_id
           Me.Symptom_template_name = row.Symptom_template_name
           Me.Symptom_record_kbn = row.Symptom_record_kbn
           Me.Symptom_record_value = row.Symptom_record_value
           Me.Seq = row.Seq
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
