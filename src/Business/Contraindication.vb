' Wraps the Contraindication model, keyed by contraindication_id and tied to a staff_id, in a
' business class built empty, from positional arguments, or from a ContraindicationRow. The
' model's settings are 26 Boolean flags: four groups of six, numbered level 1 to level 6, followed
' by drug_allergy_flag and dosage_flag. Every constructor handles the flags in that same order. No
' constructor validates, derives or combines flags; each stores exactly what it receives in the
' inherited members.
Imports FENDAZA.Schema
Imports FENDAZA.Common.Enums

Namespace Business
''' <summary>
''' 禁忌事項ビジネスクラス
''' </summary>
Public Class Contraindication
    Inherits FENDAZA.Models.Contraindication

#Region " Constructors "

    Public Sub New()
        Call InitializeClass()
    End Sub

    ''' <summary>
    ''' Takes 34 positional arguments, 26 of them adjacent Booleans, so swapping two flags or two
    ''' levels compiles without warning and stores the setting under the wrong level; building from
    ''' a row through the other constructor does not depend on argument order.
    ''' </summary>
    Public Sub New( _
        contraindication_id As Integer, _
        staff_id As Integer, _
        incompatible_drugs_level_1_flag As Boolean, _
        incompatible_drugs_level_2_flag As Boolean, _
        incompatible_drugs_level_3_flag As Boolean, _
        incompatible_drugs_level_4_flag As Boolean, _
        incompatible_drugs_level_5_flag As Boolean, _
        incompatible_drugs_level_6_flag As Boolean, _
        contraindication_level_1_flag As Boolean, _
        contraindication_level_2_flag As Boolean, _
        contraindication_level_3_flag As Boolean, _
        contraindication_level_4_flag As Boolean, _
        contraindication_level_5_flag As Boolean, _
        contraindication_level_6_flag As Boolean, _
        target_age_level_1_flag As Boolean, _
        target_age_level_2_flag As Boolean, _
        target_age_level_3_flag As Boolean, _
        target_age_level_4_flag As Boolean, _
        target_age_level_5_flag As Boolean, _
        target_age_level_6_flag As Boolean, _
        food_allerg_level_1_flag As Boolean, _
        food_allerg_level_2_flag As Boolean, _
        food_allerg_level_3_flag As Boolean, _
        food_allerg_level_4_flag As Boolean, _
        food_allerg_level_5_flag As Boolean, _
        food_allerg_level_6_flag As Boolean, _
        drug_allergy_flag As Boolean, _
        dosage_flag As Boolean, _
        base_id As Integer, _
        create_date As Date, _
        create_user_id As Integer, _
        update_date As Date, _
        update_user_id As Integer, _
        data_state As DataState)

        ' Me. is needed because every parameter has the same name as an inherited member (VB
        ' ignores case), and a bare name here would refer to the parameter instead.
        Me.contraindication_id = contraindication_id
        Me.staff_id = staff_id
        ' Each group of six is assigned from level 1 to level 6 in sequence, matching both the
        ' parameter list and the row constructor; keeping these three lists aligned is what makes
        ' a row and an argument list produce the same object.
        Me.incompatible_drugs_level_1_flag = incompatible_drugs_level_1_flag
        Me.incompatible_drugs_level_2_flag = incompatible_drugs_level_2_flag
        Me.incompatible_drugs_level_3_flag = incompatible_drugs_level_3_flag
        Me.incompatible_drugs_level_4_flag = incompatible_drugs_level_4_flag
        Me.incompatible_drugs_level_5_flag = incompatible_drugs_level_5_flag
        Me.incompatible_drugs_level_6_flag = incompatible_drugs_level_6_flag
        Me.contraindication_level_1_flag = contraindication_level_1_flag
        Me.contraindication_level_2_flag = contraindication_level_2_flag
        Me.contraindication_level_3_flag = contraindication_level_3_flag
        Me.contraindication_level_4_flag = contraindication_level_4_flag
        Me.contraindication_level_5_flag = contraindication_level_5_flag
        Me.contraindication_level_6_flag = contraindication_level_6_flag
        Me.target_age_level_1_flag = target_age_level_1_flag
        Me.target_age_level_2_flag = target_age_level_2_flag
        Me.target_age_level_3_flag = target_age_level_3_flag
        Me.target_age_level_4_flag = target_age_level_4_flag
        Me.target_age_level_5_flag = target_age_level_5_flag
        Me.target_age_level_6_flag = target_age_level_6_flag
        Me.food_allerg_level_1_flag = food_allerg_level_1_flag
        Me.food_allerg_level_2_flag = food_allerg_level_2_flag
        Me.food_allerg_level_3_flag = food_allerg_level_3_flag
        Me.food_allerg_level_4_flag = food_allerg_level_4_flag
        Me.food_allerg_level_5_flag = food_allerg_level_5_flag
        Me.food_allerg_level_6_flag = food_allerg_level_6_flag
        ' These two flags stand alone with no levels, unlike the four groups above.
        Me.drug_allergy_flag = drug_allergy_flag
        Me.dosage_flag = dosage_flag
        ' The base id, audit fields and data state are stored as given; nothing here fills the
        ' dates or user ids from the clock or the current user.
        Me.base_id = base_id
        Me.create_date = create_date
        Me.create_user_id = create_user_id
        Me.update_date = update_date
        Me.update_user_id = update_user_id
        Me.data_state = data_state
    End Sub

    ''' <summary>
    ''' Copies all 34 columns one to one, with no null or range handling, so each member gets
    ''' whatever the row's property returns.
    ''' </summary>
    Public Sub New(ByVal row As ContraindicationRow)
        ' No Me. prefix is needed here, because the only parameter is row and each bare name
        ' already resolves to the inherited member.
        Contraindication_id = row.Contraindication_id
        Staff_id = row.Staff_id
        Incompatible_drugs_level_1_flag = row.Incompatible_drugs_level_1_flag
        Incompatible_drugs_level_2_flag = row.Incompatible_drugs_level_2_flag
        Incompatible_drugs_level_3_flag = row.Incompatible_drugs_level_3_flag
        Incompatible_drugs_level_4_flag = row.Incompatible_drugs_level_4_flag
        Incompatible_drugs_level_5_flag = row.Incompatible_drugs_level_5_flag
        Incompatible_drugs_level_6_flag = row.Incompatible_drugs_level_6_flag
        Contraindication_level_1_flag = row.Contraindication_level_1_flag
        Contraindication_level_2_flag = row.Contraindication_level_2_flag
        Contraindication_level_3_flag = row.Contraindication_level_3_flag
        Contraindication_level_4_flag = row.Contraindication_level_4_flag
        Contraindication_level_5_flag = row.Contraindication_level_5_flag
        Contraindication_level_6_flag = row.Contraindication_level_6_flag
        Target_age_level_1_flag = row.Target_age_level_1_flag
        Target_age_level_2_flag = row.Target_age_level_2_flag
        Target_age_level_3_flag = row.Target_age_level_3_flag
        Target_age_level_4_flag = row.Target_age_level_4_flag
        Target_age_level_5_flag = row.Target_age_level_5_flag
        Target_age_level_6_flag = row.Target_age_level_6_flag
        Food_allerg_level_1_flag = row.Food_allerg_level_1_flag
        Food_allerg_level_2_flag = row.Food_allerg_level_2_flag
        Food_allerg_level_3_flag = row.Food_allerg_level_3_flag
        Food_allerg_level_4_flag = row.Food_allerg_level_4_flag
        Food_allerg_level_5_flag = row.Food_allerg_level_5_flag
        Food_allerg_level_6_flag = row.Food_allerg_level_6_flag
        Drug_allergy_flag = row.Drug_allergy_flag
        Dosage_flag = row.Dosage_flag
        Base_id = row.Base_id
        Create_date = row.Create_date
        Create_user_id = row.Create_user_id
        Update_date = row.Update_date
        Update_user_id = row.Update_user_id
        Data_state = row.Data_state
    End Sub

#End Region

#Region " Private Functions "

    ''' <summary>
    ''' Empty, and called only by the parameterless constructor, so code placed here would not run
    ''' for objects built from arguments or a row.
    ''' </summary>
    Private Sub InitializeClass()

    End Sub

#End Region

End Class
End Namespace
