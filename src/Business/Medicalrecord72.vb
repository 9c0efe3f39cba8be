' Wraps FENDAZA.Models.Medicalrecord72 for the Business layer, with three constructors: empty,
' positional, or copied from a Medicalrecord72Row. Each filled constructor assigns the same 22
' properties in the same order. These include Version and Root_id, four Copied_flag_ values,
' Not_editable_flag, Hide_flag and three timestamps. No value is checked or derived, so version
' numbering and flag meaning are left to other code.
Imports FENDAZA.Common.Enums
Imports FENDAZA.Common
Imports FENDAZA.Models
Imports FENDAZA.Schema

Namespace Business
    Public Class Medicalrecord72
        Inherits FENDAZA.Models.Medicalrecord72

#Region "Constructors"
        Public Sub New()
            Call InitializeClass()
        End Sub
        Public Sub New( _
            ByVal medicalrecord72_id As Integer, _
            ByVal patient_id As Integer, _
            ByVal medicalrecord_category_id As Integer, _
            ByVal examination_date As Date, _
            ByVal version As Integer, _
            ByVal doctor As Integer, _
            ByVal root_id As Integer, _
            ByVal copied_flag_nagoya As Integer, _
            ByVal copied_flag_osaka As Integer, _
            ByVal copied_flag_ginza As Integer, _
            ByVal copied_flag_shinjuku As Integer, _
            ByVal not_editable_flag As Integer, _
            ByVal hide_flag As Integer, _
            ByVal visit_time As Date, _
            ByVal start_time As Date, _
            ByVal end_time As Date, _
            ByVal base_id As Integer, _
            ByVal create_date As Date, _
            ByVal create_user_id As Integer, _
            ByVal update_date As Date, _
            ByVal update_user_id As Integer, _
            ByVal data_state As DataState)

            Me.Medicalrecord72_id = medicalrecord72_id
            Me.Patient_id = patient_id
            Me.Medicalrecord_category_id = medicalrecord_category_id
            Me.Examination_date = examination_date
            Me.Version = version
            Me.Doctor = doctor
            Me.Root_id = root_id
            ' The four Copied_flag_ values, Not_editable_flag and Hide_flag are Integer rather
            ' than Boolean. Any integer is accepted and stored, not just zero or one.
            Me.Copied_flag_nagoya = copied_flag_nagoya
            Me.Copied_flag_osaka = copied_flag_osaka
            Me.Copied_flag_ginza = copied_flag_ginza
            Me.Copied_flag_shinjuku = copied_flag_shinjuku
            Me.Not_editable_flag = not_editable_flag
            Me.Hide_flag = hide_flag
            ' Visit_time, Start_time and End_time are stored independently. An End_time earlier
            ' than Start_time, or a visit after the start, is not rejected here.
            Me.Visit_time = visit_time
            Me.Start_time = start_time
            Me.End_time = end_time
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state
        End Sub
        ''' <summary>
        ''' Copies the 22 row values in the positional constructor's order, without extra null
        ''' checks or an InitializeClass call. Keep both constructors in step when a column changes.
        ''' </summary>
        Public Sub New(ByVal row As FENDAZA.Schema.Medicalrecord72Row)
            Me.Medicalrecord72_id = row.Medicalrecord72_id
            Me.Patient_id = row.Patient_id
            Me.Medicalrecord_category_id = row.Medicalrecord_category_id
            Me.Examination_date = row.Examination_date
            Me.Version = row.Version
            Me.Doctor = row.Doctor
            Me.Root_id = row.Root_id
            Me.Copied_flag_nagoya = row.Copied_flag_nagoya
            Me.Copied_flag_osaka = row.Copied_flag_osaka
            Me.Copied_flag_ginza = row.Copied_flag_ginza
            Me.Copied_flag_shinjuku = row.Copied_flag_shinjuku
            Me.Not_editable_flag = row.Not_editable_flag
            Me.Hide_flag = row.Hide_flag
            Me.Visit_time = row.Visit_time
            Me.Start_time = row.Start_time
            Me.End_time = row.End_time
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
