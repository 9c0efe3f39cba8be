' Holds a contact prescription record inherited from Models.Prescription_contact. It holds
' patient, examination date, sequence, limit date, Docter_id and comment, followed by two numbered
' sets of goods names and _r_ and _l_ lens values, then the base id, audit fields and Data_state.
' Three constructors fill it (empty, from positional values, or from a
' Schema.Prescription_contactRow), copying values without checks.
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Database
Imports FENDAZA.Models

Namespace Business
''' <summary>
''' Adds no properties, only constructors over the inherited ones.
''' </summary>
Public Class Prescription_contact
    Inherits Models.Prescription_contact

    ''' <summary>
    ''' The only constructor that calls InitializeClass.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me.InitializeClass()
    End Sub

    ''' <summary>
    ''' Prescription_contact_seq is stored as given, so nothing here keeps sequences unique per
    ''' patient and examination date. The lens values are Strings, so a number, an empty string or
    ''' free text is stored unchanged. Because the twenty-four lens and goods-name Strings sit side
    ''' by side, a swapped _r_/_l_ value compiles silently.
    ''' </summary>
    Public Sub New(ByVal prescription_contact_id As Integer, ByVal patient_id As Integer, ByVal examination_date As Date, ByVal prescription_contact_seq As Integer, ByVal limit_date As Date, ByVal docter_id As Integer, ByVal comment As String, ByVal goods_name_r_1 As String, ByVal goods_name_l_1 As String, ByVal bc_r_1 As String, ByVal pwr_r_1 As String, ByVal size_r_1 As String, ByVal add_c_r_1 As String, ByVal ax_r_1 As String, ByVal bc_l_1 As String, ByVal pwr_l_1 As String, ByVal size_l_1 As String, ByVal add_c_l_1 As String, ByVal ax_l_1 As String, ByVal goods_name_r_2 As String, ByVal goods_name_l_2 As String, ByVal bc_r_2 As String, ByVal pwr_r_2 As String, ByVal size_r_2 As String, ByVal add_c_r_2 As String, ByVal ax_r_2 As String, ByVal bc_l_2 As String, ByVal pwr_l_2 As String, ByVal size_l_2 As String, ByVal add_c_l_2 As String, ByVal ax_l_2 As String, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As DataState)
        Me.Prescription_contact_id = prescription_contact_id
        Me.Patient_id = patient_id
        Me.Examination_date = examination_date
        Me.Prescription_contact_seq = prescription_contact_seq
        Me.Limit_date = limit_date
        Me.Docter_id = docter_id
        Me.Comment = comment
        ' Set 1 carries a goods name per side and the same five values per side; set 2 repeats
        ' that layout with the _2 suffix.
        Me.Goods_name_r_1 = goods_name_r_1
        Me.Goods_name_l_1 = goods_name_l_1
        Me.Bc_r_1 = bc_r_1
        Me.Pwr_r_1 = pwr_r_1
        Me.Size_r_1 = size_r_1
        Me.Add_c_r_1 = add_c_r_1
        Me.Ax_r_1 = ax_r_1
        Me.Bc_l_1 = bc_l_1
        Me.Pwr_l_1 = pwr_l_1
        Me.Size_l_1 = size_l_1
        Me.Add_c_l_1 = add_c_l_1
        Me.Ax_l_1 = ax_l_1
        Me.Goods_name_r_2 = goods_name_r_2
        Me.Goods_name_l_2 = goods_name_l_2
        Me.Bc_r_2 = bc_r_2
        Me.Pwr_r_2 = pwr_r_2
        Me.Size_r_2 = size_r_2
        Me.Add_c_r_2 = add_c_r_2
        Me.Ax_r_2 = ax_r_2
        Me.Bc_l_2 = bc_l_2
        Me.Pwr_l_2 = pwr_l_2
        Me.Size_l_2 = size_l_2
        Me.Add_c_l_2 = add_c_l_2
        Me.Ax_l_2 = ax_l_2
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub

    ''' <summary>
    ''' Copies the same properties from a stored row in the same order; a Nothing row or a throwing
    ''' column read stops construction.
    ''' </summary>
    Public Sub New(ByVal row As Schema.Prescription_contactRow)
        Me.Prescription_contact_id = row.Prescription_contact_id
        Me.Patient_id = row.Patient_id
        Me.Examination_date = row.Examination_date
        Me.Prescription_contact_seq = row.Prescription_contact_seq
        Me.Limit_date = row.Limit_date
        Me.Docter_id = row.Docter_id
        Me.Comment = row.Comment
        Me.Goods_name_r_1 = row.Goods_name_r_1
        Me.Goods_name_l_1 = row.Goods_name_l_1
        Me.Bc_r_1 = row.Bc_r_1
        Me.Pwr_r_1 = row.Pwr_r_1
        Me.Size_r_1 = row.Size_r_1
        Me.Add_c_r_1 = row.Add_c_r_1
        Me.Ax_r_1 = row.Ax_r_1
        Me.Bc_l_1 = row.Bc_l_1
        Me.Pwr_l_1 = row.Pwr_l_1
        Me.Size_l_1 = row.Size_l_1
        Me.Add_c_l_1 = row.Add_c_l_1
        Me.Ax_l_1 = row.Ax_l_1
        Me.Goods_name_r_2 = row.Goods_name_r_2
        Me.Goods_name_l_2 = row.Goods_name_l_2
        Me.Bc_r_2 = row.Bc_r_2
        Me.Pwr_r_2 = row.Pwr_r_2
        Me.Size_r_2 = row.Size_r_2
        Me.Add_c_r_2 = row.Add_c_r_2
        Me.Ax_r_2 = row.Ax_r_2
        Me.Bc_l_2 = row.Bc_l_2
        Me.Pwr_l_2 = row.Pwr_l_2
        Me.Size_l_2 = row.Size_l_2
        Me.Add_c_l_2 = row.Add_c_l_2
        Me.Ax_l_2 = row.Ax_l_2
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
    End Sub

    ''' <summary>
    ''' Runs only from the parameterless constructor.
    ''' </summary>
    Private Sub InitializeClass()
    End Sub
End Class
End Namespace
