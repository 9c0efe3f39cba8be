' Holds a glasses prescription record inherited from Models.Prescription_glasses. It holds
' patient, examination date, sequence, limit date and Docter_id, then two numbered sets of
' per-side values with Far and Near flags, tilting, prism and a comment, then base id, audit
' fields and Data_state. It is filled by an empty constructor, a positional value constructor or a
' copy from a Schema.Prescription_glassesRow, with no checks on any value.
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Database
Imports FENDAZA.Models

Namespace Business
''' <summary>
''' Declares no properties, so extending the record means extending the base class and both filling
''' constructors together.
''' </summary>
Public Class Prescription_glasses
    Inherits Models.Prescription_glasses

    Public Sub New()
        MyBase.New
        Me.InitializeClass()
    End Sub

    ''' <summary>
    ''' Apart from the two pairs of Far and Near Booleans, every prescription value is a String, so
    ''' no number is parsed or range-checked and an empty string is stored as is. Far and Near are
    ''' independent flags, so a set can be marked both, either or neither. Adjacent Strings make a
    ''' swapped argument compile silently.
    ''' </summary>
    Public Sub New(ByVal prescription_glasses_id As Integer, ByVal patient_id As Integer, ByVal examination_date As Date, ByVal prescription_glasses_seq As Integer, ByVal limit_date As Date, ByVal docter_id As Integer, ByVal pwr_r_1 As String, ByVal c_r_1 As String, ByVal ax_r_1 As String, ByVal add_r_1 As String, ByVal pwr_l_1 As String, ByVal c_l_1 As String, ByVal ax_l_1 As String, ByVal add_l_1 As String, ByVal pd_1 As String, ByVal far_1 As Boolean, ByVal near_1 As Boolean, ByVal tilting_1 As String, ByVal prism_r_1 As String, ByVal prism_l_1 As String, ByVal comment_1 As String, ByVal pwr_r_2 As String, ByVal c_r_2 As String, ByVal ax_r_2 As String, ByVal add_r_2 As String, ByVal pwr_l_2 As String, ByVal c_l_2 As String, ByVal ax_l_2 As String, ByVal add_l_2 As String, ByVal pd_2 As String, ByVal far_2 As Boolean, ByVal near_2 As Boolean, ByVal tilting_2 As String, ByVal prism_r_2 As String, ByVal prism_l_2 As String, ByVal comment_2 As String, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As DataState)
        Me.Prescription_glasses_id = prescription_glasses_id
        Me.Patient_id = patient_id
        Me.Examination_date = examination_date
        Me.Prescription_glasses_seq = prescription_glasses_seq
        Me.Limit_date = limit_date
        Me.Docter_id = docter_id
        ' Set 1 fields are assigned first, then set 2 mirrors them with the _2 suffix; the row
        ' constructor follows the same order.
        Me.Pwr_r_1 = pwr_r_1
        Me.C_r_1 = c_r_1
        Me.Ax_r_1 = ax_r_1
        Me.Add_r_1 = add_r_1
        Me.Pwr_l_1 = pwr_l_1
        Me.C_l_1 = c_l_1
        Me.Ax_l_1 = ax_l_1
        Me.Add_l_1 = add_l_1
        ' Pd is one String per set, not one per side.
        Me.Pd_1 = pd_1
        Me.Far_1 = far_1
        Me.Near_1 = near_1
        Me.Tilting_1 = tilting_1
        Me.Prism_r_1 = prism_r_1
        Me.Prism_l_1 = prism_l_1
        Me.Comment_1 = comment_1
        Me.Pwr_r_2 = pwr_r_2
        Me.C_r_2 = c_r_2
        Me.Ax_r_2 = ax_r_2
        Me.Add_r_2 = add_r_2
        Me.Pwr_l_2 = pwr_l_2
        Me.C_l_2 = c_l_2
        Me.Ax_l_2 = ax_l_2
        Me.Add_l_2 = add_l_2
        Me.Pd_2 = pd_2
        Me.Far_2 = far_2
        Me.Near_2 = near_2
        Me.Tilting_2 = tilting_2
        Me.Prism_r_2 = prism_r_2
        Me.Prism_l_2 = prism_l_2
        Me.Comment_2 = comment_2
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub

    ''' <summary>
    ''' Copies each column of a stored row; a Nothing row fails on its first read, and a throwing
    ''' column read means no object is returned.
    ''' </summary>
    Public Sub New(ByVal row As Schema.Prescription_glassesRow)
        Me.Prescription_glasses_id = row.Prescription_glasses_id
        Me.Patient_id = row.Patient_id
        Me.Examination_date = row.Examination_date
        Me.Prescription_glasses_seq = row.Prescription_glasses_seq
        Me.Limit_date = row.Limit_date
        Me.Docter_id = row.Docter_id
        Me.Pwr_r_1 = row.Pwr_r_1
        Me.C_r_1 = row.C_r_1
        Me.Ax_r_1 = row.Ax_r_1
        Me.Add_r_1 = row.Add_r_1
        Me.Pwr_l_1 = row.Pwr_l_1
        Me.C_l_1 = row.C_l_1
        Me.Ax_l_1 = row.Ax_l_1
        Me.Add_l_1 = row.Add_l_1
        Me.Pd_1 = row.Pd_1
        Me.Far_1 = row.Far_1
        Me.Near_1 = row.Near_1
        Me.Tilting_1 = row.Tilting_1
        Me.Prism_r_1 = row.Prism_r_1
        Me.Prism_l_1 = row.Prism_l_1
        Me.Comment_1 = row.Comment_1
        Me.Pwr_r_2 = row.Pwr_r_2
        Me.C_r_2 = row.C_r_2
        Me.Ax_r_2 = row.Ax_r_2
        Me.Add_r_2 = row.Add_r_2
        Me.Pwr_l_2 = row.Pwr_l_2
        Me.C_l_2 = row.C_l_2
        Me.Ax_l_2 = row.Ax_l_2
        Me.Add_l_2 = row.Add_l_2
        Me.Pd_2 = row.Pd_2
        Me.Far_2 = row.Far_2
        Me.Near_2 = row.Near_2
        Me.Tilting_2 = row.Tilting_2
        Me.Prism_r_2 = row.Prism_r_2
        Me.Prism_l_2 = row.Prism_l_2
        Me.Comment_2 = row.Comment_2
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
    End Sub

    ''' <summary>
    ''' Runs only for objects made by the parameterless constructor.
    ''' </summary>
    Private Sub InitializeClass()
    End Sub
End Class
End Namespace
