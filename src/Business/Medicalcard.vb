' Wraps FENDAZA.Models.Medicalcard for the Business layer, with three constructors: empty,
' positional, or copied from a MedicalcardRow. The positional and row constructors assign the same
' 24 properties in the same order. Each value is stored exactly as supplied, without validation.
' The record carries both Patient_no and Medicalrecord_id as plain Integer values, and nothing
' here checks that they refer to each other.
Imports FENDAZA.Common.Enums
Imports FENDAZA.Common
Imports FENDAZA.Models
Imports FENDAZA.Schema

Namespace Business
    Public Class Medicalcard
        Inherits FENDAZA.Models.Medicalcard

#Region "Constructors"
        Public Sub New()
            Call InitializeClass()
        End Sub
        ''' <summary>
        ''' Arguments are positional and all required. Long runs share a type, such as Ope_code
        ''' through Nurse_code2 as Integer and the three leading Date values, so an ordering mistake
        ''' at a call site compiles silently.
        ''' </summary>
        Public Sub New( _
            ByVal medicalcard_id As Integer, _
            ByVal patient_no As Integer, _
            ByVal document_type As Integer, _
            ByVal seq As Integer, _
            ByVal addupdate_date As Date, _
            ByVal first_date As Date, _
            ByVal examination_date As Date, _
            ByVal ope_code As Integer, _
            ByVal doctor As Integer, _
            ByVal nurse_code1 As Integer, _
            ByVal nurse_code2 As Integer, _
            ByVal remark As String, _
            ByVal image_no As Integer, _
            ByVal page_no As Integer, _
            ByVal request_inspection As Boolean, _
            ByVal end_inspection As Boolean, _
            ByVal staff_code As Integer, _
            ByVal medicalrecord_id As Integer, _
            ByVal base_id As Integer, _
            ByVal create_date As Date, _
            ByVal create_user_id As Integer, _
            ByVal update_date As Date, _
            ByVal update_user_id As Integer, _
            ByVal data_state As DataState)

            Me.Medicalcard_id = medicalcard_id
            Me.Patient_no = patient_no
            Me.Document_type = document_type
            Me.Seq = seq
            Me.Addupdate_date = addupdate_date
            Me.First_date = first_date
            Me.Examination_date = examination_date
            Me.Ope_code = ope_code
            Me.Doctor = doctor
            ' Nurse_code1 and Nurse_code2 are independent slots. Nothing prevents both from
            ' holding the same value.
            Me.Nurse_code1 = nurse_code1
            Me.Nurse_code2 = nurse_code2
            Me.Remark = remark
            Me.Image_no = image_no
            Me.Page_no = page_no
            ' Request_inspection and End_inspection are separate Booleans stored as given. No
            ' combination, including End_inspection True with Request_inspection False, is
            ' rejected here.
            Me.Request_inspection = request_inspection
            Me.End_inspection = end_inspection
            Me.Staff_code = staff_code
            Me.Medicalrecord_id = medicalrecord_id
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state
        End Sub
        ''' <summary>
        ''' Copies the 24 row values in the same order as the positional constructor, with no null
        ''' handling added and no InitializeClass call.
        ''' </summary>
        Public Sub New(ByVal row As FENDAZA.Schema.MedicalcardRow)
            Me.Medicalcard_id = row.Medicalcard_id
            Me.Patient_no = row.Patient_no
            Me.Document_type = row.Document_type
            Me.Seq = row.Seq
            Me.Addupdate_date = row.Addupdate_date
            Me.First_date = row.First_date
            Me.Examination_date = row.Examination_date
            Me.Ope_code = row.Ope_code
            Me.Doctor = row.Doctor
            Me.Nurse_code1 = row.Nurse_code1
            Me.Nurse_code2 = row.Nurse_code2
            Me.Remark = row.Remark
            Me.Image_no = row.Image_no
            Me.Page_no = row.Page_no
            Me.Request_inspection = row.Request_inspection
            Me.End_inspection = row.End_inspection
            Me.Staff_code = row.Staff_code
            Me.Medicalrecord_id = row.Medicalrecord_id
            Me.Base_id = row.Base_id
            Me.Create_date = row.Create_date
            Me.Create_user_id = row.Create_user_id
            Me.Update_date = row.Update_date
            Me.Update_user_id = row.Update_user_id
            Me.Data_state = row.Data_state
        End Sub
        Private Sub InitializeClass()

        End Sub
#End Region


    End Class
End Namespace
