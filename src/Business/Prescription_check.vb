' Holds a prescription check record inherited from Models.Prescription_check. The record holds a
' staff id, thirty Boolean flags in five categories of six levels each, five further flags, the
' base id, audit fields and Data_state. Three constructors fill it (empty, from positional values,
' or from a Schema.Prescription_checkRow), and both filling constructors assign the properties in
' the same order. The class adds no behaviour beyond copying values and keeps no shared state.
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Database
Imports FENDAZA.Models

Namespace Business
''' <summary>
''' Declares no properties of its own; a new flag added to the base class stays at its base default
''' unless both filling constructors copy it.
''' </summary>
Public Class Prescription_check
    Inherits Models.Prescription_check

    ''' <summary>
    ''' Only this constructor runs InitializeClass, right after MyBase.New.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me.InitializeClass()
    End Sub

    ''' <summary>
    ''' Takes thirty-five Boolean flags in a row, so the compiler cannot catch a flag passed one
    ''' slot early or late. A shifted argument would silently change which level or category is
    ''' switched on. Visual Basic calls the parameterless base constructor first here, and
    ''' InitializeClass is not run.
    ''' </summary>
    Public Sub New(ByVal prescription_check_id As Integer, ByVal staff_id As Integer, ByVal incompatible_drugs_level_1_flag As Boolean, ByVal incompatible_drugs_level_2_flag As Boolean, ByVal incompatible_drugs_level_3_flag As Boolean, ByVal incompatible_drugs_level_4_flag As Boolean, ByVal incompatible_drugs_level_5_flag As Boolean, ByVal incompatible_drugs_level_6_flag As Boolean, ByVal contraindication_level_1_flag As Boolean, ByVal contraindication_level_2_flag As Boolean, ByVal contraindication_level_3_flag As Boolean, ByVal contraindication_level_4_flag As Boolean, ByVal contraindication_level_5_flag As Boolean, ByVal contraindication_level_6_flag As Boolean, ByVal target_age_level_1_flag As Boolean, ByVal target_age_level_2_flag As Boolean, ByVal target_age_level_3_flag As Boolean, ByVal target_age_level_4_flag As Boolean, ByVal target_age_level_5_flag As Boolean, ByVal target_age_level_6_flag As Boolean, ByVal pregnancy_suckle_level_1_flag As Boolean, ByVal pregnancy_suckle_level_2_flag As Boolean, ByVal pregnancy_suckle_level_3_flag As Boolean, ByVal pregnancy_suckle_level_4_flag As Boolean, ByVal pregnancy_suckle_level_5_flag As Boolean, ByVal pregnancy_suckle_level_6_flag As Boolean, ByVal sex_level_1_flag As Boolean, ByVal sex_level_2_flag As Boolean, ByVal sex_level_3_flag As Boolean, ByVal sex_level_4_flag As Boolean, ByVal sex_level_5_flag As Boolean, ByVal sex_level_6_flag As Boolean, ByVal teiou_byoumei_flag As Boolean, ByVal dosage_flag As Boolean, ByVal select_medical_save_flag As Boolean, ByVal edit_medical_save_flag As Boolean, ByVal medical_record_save_flag As Boolean, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As DataState)
        Me.Prescription_check_id = prescription_check_id
        ' Copied as given; no lookup confirms that the staff id exists.
        Me.Staff_id = staff_id
        ' Each category keeps its six levels as independent flags, and this constructor enforces
        ' no relation between them, so any mix of levels, including none or all six, can be
        ' stored. For example, incompatible drugs levels 1 and 4 true with the rest false is kept
        ' exactly as passed.
        Me.Incompatible_drugs_level_1_flag = incompatible_drugs_level_1_flag
        Me.Incompatible_drugs_level_2_flag = incompatible_drugs_level_2_flag
        Me.Incompatible_drugs_level_3_flag = incompatible_drugs_level_3_flag
        Me.Incompatible_drugs_level_4_flag = incompatible_drugs_level_4_flag
        Me.Incompatible_drugs_level_5_flag = incompatible_drugs_level_5_flag
        Me.Incompatible_drugs_level_6_flag = incompatible_drugs_level_6_flag
        Me.Contraindication_level_1_flag = contraindication_level_1_flag
        Me.Contraindication_level_2_flag = contraindication_level_2_flag
        Me.Contraindication_level_3_flag = contraindication_level_3_flag
        Me.Contraindication_level_4_flag = contraindication_level_4_flag
        Me.Contraindication_level_5_flag = contraindication_level_5_flag
        Me.Contraindication_level_6_flag = contraindication_level_6_flag
        Me.Target_age_level_1_flag = target_age_level_1_flag
        Me.Target_age_level_2_flag = target_age_level_2_flag
        Me.Target_age_level_3_flag = target_age_level_3_flag
        Me.Target_age_level_4_flag = target_age_level_4_flag
        Me.Target_age_level_5_flag = target_age_level_5_flag
        Me.Target_age_level_6_flag = target_age_level_6_flag
        Me.Pregnancy_suckle_level_1_flag = pregnancy_suckle_level_1_flag
        Me.Pregnancy_suckle_level_2_flag = pregnancy_suckle_level_2_flag
        Me.Pregnancy_suckle_level_3_flag = pregnancy_suckle_level_3_flag
        Me.Pregnancy_suckle_level_4_flag = pregnancy_suckle_level_4_flag
        Me.Pregnancy_suckle_level_5_flag = pregnancy_suckle_level_5_flag
        Me.Pregnancy_suckle_level_6_flag = pregnancy_suckle_level_6_flag
        Me.Sex_level_1_flag = sex_level_1_flag
        Me.Sex_level_2_flag = sex_level_2_flag
        Me.Sex_level_3_flag = sex_level_3_flag
        Me.Sex_level_4_flag = sex_level_4_flag
        Me.Sex_level_5_flag = sex_level_5_flag
        Me.Sex_level_6_flag = sex_level_6_flag
        ' The five flags after the level groups are separate settings outside the six-level scheme
        ' and are copied the same way.
        Me.Teiou_byoumei_flag = teiou_byoumei_flag
        Me.Dosage_flag = dosage_flag
        Me.Select_medical_save_flag = select_medical_save_flag
        Me.Edit_medical_save_flag = edit_medical_save_flag
        Me.Medical_record_save_flag = medical_record_save_flag
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub

    ''' <summary>
    ''' Copies each column of a stored row in the same order as the value constructor, so the two
    ''' must stay aligned when a flag is added. A Nothing row fails on its first read, and any
    ''' throwing column read stops construction before an object is returned.
    ''' </summary>
    Public Sub New(ByVal row As Schema.Prescription_checkRow)
        Me.Prescription_check_id = row.Prescription_check_id
        Me.Staff_id = row.Staff_id
        Me.Incompatible_drugs_level_1_flag = row.Incompatible_drugs_level_1_flag
        Me.Incompatible_drugs_level_2_flag = row.Incompatible_drugs_level_2_flag
        Me.Incompatible_drugs_level_3_flag = row.Incompatible_drugs_level_3_flag
        Me.Incompatible_drugs_level_4_flag = row.Incompatible_drugs_level_4_flag
        Me.Incompatible_drugs_level_5_flag = row.Incompatible_drugs_level_5_flag
        Me.Incompatible_drugs_level_6_flag = row.Incompatible_drugs_level_6_flag
        Me.Contraindication_level_1_flag = row.Contraindication_level_1_flag
        Me.Contraindication_level_2_flag = row.Contraindication_level_2_flag
        Me.Contraindication_level_3_flag = row.Contraindication_level_3_flag
        Me.Contraindication_level_4_flag = row.Contraindication_level_4_flag
        Me.Contraindication_level_5_flag = row.Contraindication_level_5_flag
        Me.Contraindication_level_6_flag = row.Contraindication_level_6_flag
        Me.Target_age_level_1_flag = row.Target_age_level_1_flag
        Me.Target_age_level_2_flag = row.Target_age_level_2_flag
        Me.Target_age_level_3_flag = row.Target_age_level_3_flag
        Me.Target_age_level_4_flag = row.Target_age_level_4_flag
        Me.Target_age_level_5_flag = row.Target_age_level_5_flag
        Me.Target_age_level_6_flag = row.Target_age_level_6_flag
        Me.Pregnancy_suckle_level_1_flag = row.Pregnancy_suckle_level_1_flag
        Me.Pregnancy_suckle_level_2_flag = row.Pregnancy_suckle_level_2_flag
        Me.Pregnancy_suckle_level_3_flag = row.Pregnancy_suckle_level_3_flag
        Me.Pregnancy_suckle_level_4_flag = row.Pregnancy_suckle_level_4_flag
        Me.Pregnancy_suckle_level_5_flag = row.Pregnancy_suckle_level_5_flag
        Me.Pregnancy_suckle_level_6_flag = row.Pregnancy_suckle_level_6_flag
        Me.Sex_level_1_flag = row.Sex_level_1_flag
        Me.Sex_level_2_flag = row.Sex_level_2_flag
        Me.Sex_level_3_flag = row.Sex_level_3_flag
        Me.Sex_level_4_flag = row.Sex_level_4_flag
        Me.Sex_level_5_flag = row.Sex_level_5_flag
        Me.Sex_level_6_flag = row.Sex_level_6_flag
        Me.Teiou_byoumei_flag = row.Teiou_byoumei_flag
        Me.Dosage_flag = row.Dosage_flag
        Me.Select_medical_save_flag = row.Select_medical_save_flag
        Me.Edit_medical_save_flag = row.Edit_medical_save_flag
        Me.Medical_record_save_flag = row.Medical_record_save_flag
        Me.Base_id = row.Base_id
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        Me.Data_state = row.Data_state
    End Sub

    ''' <summary>
    ''' This empty hook is reached only through the parameterless constructor; objects built from
    ''' values or rows never pass through it.
    ''' </summary>
    Private Sub InitializeClass()
    End Sub
End Class
End Namespace
