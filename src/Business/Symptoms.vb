' Business-layer Symptoms stores a Symptom_record_kbn and Symptom_record_value for a Patient_id,
' an Examination_month text and a Treatment_user_id, with audit fields. It is built empty, from
' twelve explicit values, or from a Schema SymptomsRow, each copying values one to one.
Namespace Business

    Public Class Symptoms

#Region " Declarations "
        Inherits FENDAZA.Models.Symptoms

#End Region

#Region " Constructors "

        Public Sub New()
           Call InitializeClass
        End Sub

        ''' <summary>
        ''' Unlike the other constructors in this folder, this one takes data_state as a plain
        ''' Integer and assigns it directly to Data_state, so callers pass the numeric state rather
        ''' than a Common.Enums.DataState value.
        ''' </summary>
        Public Sub New( _
           ByVal symptoms_id As Integer, _
           ByVal patient_id As Integer, _
           ByVal examination_month As String, _
           ByVal treatment_user_id As Integer, _
           ByVal symptom_record_kbn As String, _
           ByVal symptom_record_value As String, _
           ByVal base_id As Integer, _
           ByVal create_date As DateTime, _
           ByVal create_user_id As Integer, _
           ByVal update_date As DateTime, _
           ByVal update_user_id As Integer, _
           ByVal data_state As Integer)

           Me.Symptoms_id = symptoms_id
           Me.Patient_id = patient_id
           ' Examination_month is text and is stored without parsing, so its format is whatever
           ' the caller supplies.
           Me.Examination_month = examination_month
           Me.Treatment_user_id = treatment_user_id
           Me.Symptom_record_kbn = symptom_record_kbn
           Me.Symptom_record_value = symptom_record_value
           Me.Base_id = base_id
           Me.Create_date = create_date
           Me.Create_user_id = create_user_id
           Me.Update_date = update_date
           Me.Update_user_id = update_user_id
           Me.Data_state = data_state

        End Sub

        ''' <summary>
        ''' Reads the same twelve columns from the row; a Nothing row fails on the first read, and
        ''' InitializeClass is not run.
        ''' </summary>
        Public Sub New(ByVal row As FENDAZA.Schema.SymptomsRow)

           Me.Symptoms_id = row.Symptoms_id
           Me.Patient_id = row.Patient_id
           Me.Examination_month = row.Examination_month
           Me.Treatment_user_id = row.Treatment_user_id
           Me.Symptom_record_kbn = row.Symptom_record_kbn
           Me.Symptom_record_value = row.Symptom_record_value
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
