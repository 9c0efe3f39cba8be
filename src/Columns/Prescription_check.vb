Namespace Columns

''' <summary>
''' 処方チェック
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class Prescription_check
    ''' <summary>
    ''' 処方チェックID
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Prescription_check_id As String = "Prescription_check_id"
    ''' <summary>
    ''' 職員ID
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Staff_id As String = "Staff_id"
    ''' <summary>
    ''' 禁忌_ランク1フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Incompatible_drugs_level_1_flag As String = "Incompatible_drugs_level_1_flag"
    ''' <summary>
    ''' 禁忌_ランク2フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Incompatible_drugs_level_2_flag As String = "Incompatible_drugs_level_2_flag"
    ''' <summary>
    ''' 禁忌_ランク3フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Incompatible_drugs_level_3_flag As String = "Incompatible_drugs_level_3_flag"
    ''' <summary>
    ''' 禁忌_ランク4フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Incompatible_drugs_level_4_flag As String = "Incompatible_drugs_level_4_flag"
    ''' <summary>
    ''' 禁忌_ランク5フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Incompatible_drugs_level_5_flag As String = "Incompatible_drugs_level_5_flag"
    ''' <summary>
    ''' 禁忌_ランク6フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Incompatible_drugs_level_6_flag As String = "Incompatible_drugs_level_6_flag"
    ''' <summary>
    ''' 禁忌_ランク1フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Contraindication_level_1_flag As String = "Contraindication_level_1_flag"
    ''' <summary>
    ''' 禁忌_ランク2フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Contraindication_level_2_flag As String = "Contraindication_level_2_flag"
    ''' <summary>
    ''' 禁忌_ランク3フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Contraindication_level_3_flag As String = "Contraindication_level_3_flag"
    ''' <summary>
    ''' 禁忌_ランク4フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Contraindication_level_4_flag As String = "Contraindication_level_4_flag"
    ''' <summary>
    ''' 禁忌_ランク5フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Contraindication_level_5_flag As String = "Contraindication_level_5_flag"
    ''' <summary>
    ''' 禁忌_ランク6フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Contraindication_level_6_flag As String = "Contraindication_level_6_flag"
    ''' <summary>
    ''' 対象年齢_ランク1フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Target_age_level_1_flag As String = "Target_age_level_1_flag"
    ''' <summary>
    ''' 対象年齢_ランク2フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Target_age_level_2_flag As String = "Target_age_level_2_flag"
    ''' <summary>
    ''' 対象年齢_ランク3フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Target_age_level_3_flag As String = "Target_age_level_3_flag"
    ''' <summary>
    ''' 対象年齢_ランク4フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Target_age_level_4_flag As String = "Target_age_level_4_flag"
    ''' <summary>
    ''' 対象年齢_ランク5フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Target_age_level_5_flag As String = "Target_age_level_5_flag"
    ''' <summary>
    ''' 対象年齢_ランク6フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Target_age_level_6_flag As String = "Target_age_level_6_flag"
    ''' <summary>
    ''' 妊娠_授乳_ランク1フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Pregnancy_suckle_level_1_flag As String = "Pregnancy_suckle_level_1_flag"
    ''' <summary>
    ''' 妊娠_授乳_ランク2フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Pregnancy_suckle_level_2_flag As String = "Pregnancy_suckle_level_2_flag"
    ''' <summary>
    ''' 妊娠_授乳_ランク3フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Pregnancy_suckle_level_3_flag As String = "Pregnancy_suckle_level_3_flag"
    ''' <summary>
    ''' 妊娠_授乳_ランク4フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Pregnancy_suckle_level_4_flag As String = "Pregnancy_suckle_level_4_flag"
    ''' <summary>
    ''' 妊娠_授乳_ランク5フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Pregnancy_suckle_level_5_flag As String = "Pregnancy_suckle_level_5_flag"
    ''' <summary>
    ''' 妊娠_授乳_ランク6フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Pregnancy_suckle_level_6_flag As String = "Pregnancy_suckle_level_6_flag"
    ''' <summary>
    ''' 性別_ランク1フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Sex_level_1_flag As String = "Sex_level_1_flag"
    ''' <summary>
    ''' 性別_ランク2フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Sex_level_2_flag As String = "Sex_level_2_flag"
    ''' <summary>
    ''' 性別_ランク3フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Sex_level_3_flag As String = "Sex_level_3_flag"
    ''' <summary>
    ''' 性別_ランク4フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Sex_level_4_flag As String = "Sex_level_4_flag"
    ''' <summary>
    ''' 性別_ランク5フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Sex_level_5_flag As String = "Sex_level_5_flag"
    ''' <summary>
    ''' 性別_ランク6フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Sex_level_6_flag As String = "Sex_level_6_flag"
    ''' <summary>
    ''' 禁忌_定型病名フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Teiou_byoumei_flag As String = "Teiou_byoumei_flag"
    ''' <summary>
    ''' 用法、用量チェックフラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Dosage_flag As String = "Dosage_flag"
    ''' <summary>
    ''' 保険対象外病名選択登録選択フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Select_medical_save_flag As String = "Select_medical_save_flag"
    ''' <summary>
    ''' 保険対象外病名編集登録選択フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Edit_medical_save_flag As String = "Edit_medical_save_flag"
    ''' <summary>
    ''' 保険対象外医療レコード登録選択フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Medical_record_save_flag As String = "Medical_record_save_flag"
    ''' <summary>
    ''' 拠点ID
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Base_id As String = "Base_id"
    ''' <summary>
    ''' 登録日時
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Create_date As String = "Create_date"
    ''' <summary>
    ''' 登録者ID
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Create_user_id As String = "Create_user_id"
    ''' <summary>
    ''' 更新日時
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Update_date As String = "Update_date"
    ''' <summary>
    ''' 更新者ID
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Update_user_id As String = "Update_user_id"
    ''' <summary>
    ''' 状態フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Data_state As String = "Data_state"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub New()
        ' 処理なし
    End Sub

    ''' <summary>
    ''' 処方チェックID
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Prescription_check_id() As String
        Get
            ' The name of the key column has the form table name & "_id", as in the other
            ' prescription tables.
            Return m_Prescription_check_id
        End Get
    End Property
    ''' <summary>
    ''' 職員ID
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Staff_id() As String
        Get
            ' Staff_id is a column of this table alongside the check flags. Only its name is held
            ' here.
            Return m_Staff_id
        End Get
    End Property
    ''' <summary>
    ''' 禁忌_ランク1フラグ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Incompatible_drugs_level_1_flag() As String
        Get
            ' There are five check kinds with levels 1 to 6 each, giving 30 flag columns. Each
            ' name is kind & "_level_" & n & "_flag"; for example, "Sex" with 3 gives
            ' "Sex_level_3_flag". Only n from 1 to 6 has a getter.
            Return m_Incompatible_drugs_level_1_flag
        End Get
    End Property
    ''' <summary>
    ''' 禁忌_ランク2フラグ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Incompatible_drugs_level_2_flag() As String
        Get
            Return m_Incompatible_drugs_level_2_flag
        End Get
    End Property
    ''' <summary>
    ''' 禁忌_ランク3フラグ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Incompatible_drugs_level_3_flag() As String
        Get
            Return m_Incompatible_drugs_level_3_flag
        End Get
    End Property
    ''' <summary>
    ''' 禁忌_ランク4フラグ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Incompatible_drugs_level_4_flag() As String
        Get
            Return m_Incompatible_drugs_level_4_flag
        End Get
    End Property
    ''' <summary>
    ''' 禁忌_ランク5フラグ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Incompatible_drugs_level_5_flag() As String
        Get
            Return m_Incompatible_drugs_level_5_flag
        End Get
    End Property
    ''' <summary>
    ''' 禁忌_ランク6フラグ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Incompatible_drugs_level_6_flag() As String
        Get
            ' Level 6 is the highest level for Incompatible_drugs.
            ' "Incompatible_drugs_level_7_flag" has no getter.
            Return m_Incompatible_drugs_level_6_flag
        End Get
    End Property
    ''' <summary>
    ''' 禁忌_ランク1フラグ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Contraindication_level_1_flag() As String
        Get
            ' The summary text here is the same as for Incompatible_drugs_level_1_flag. They are
            ' still separate columns, told apart only by the returned string.
            Return m_Contraindication_level_1_flag
        End Get
    End Property
    ''' <summary>
    ''' 禁忌_ランク2フラグ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Contraindication_level_2_flag() As String
        Get
            Return m_Contraindication_level_2_flag
        End Get
    End Property
    ''' <summary>
    ''' 禁忌_ランク3フラグ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Contraindication_level_3_flag() As String
        Get
            Return m_Contraindication_level_3_flag
        End Get
    End Property
    ''' <summary>
    ''' 禁忌_ランク4フラグ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Contraindication_level_4_flag() As String
        Get
            Return m_Contraindication_level_4_flag
        End Get
    End Property
    ''' <summary>
    ''' 禁忌_ランク5フラグ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Contraindication_level_5_flag() As String
        Get
            Return m_Contraindication_level_5_flag
        End Get
    End Property
    ''' <summary>
    ''' 禁忌_ランク6フラグ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Contraindication_level_6_flag() As String
        Get
            ' Level 6 is the highest level for Contraindication as well.
            Return m_Contraindication_level_6_flag
        End Get
    End Property
    ''' <summary>
    ''' 対象年齢_ランク1フラグ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Target_age_level_1_flag() As String
        Get
            ' Target_age levels 1 to 6 follow the same naming rule as the other check kinds.
            Return m_Target_age_level_1_flag
        End Get
    End Property
    ''' <summary>
    ''' 対象年齢_ランク2フラグ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Target_age_level_2_flag() As String
        Get
            Return m_Target_age_level_2_flag
        End Get
    End Property
    ''' <summary>
    ''' 対象年齢_ランク3フラグ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Target_age_level_3_flag() As String
        Get
            Return m_Target_age_level_3_flag
        End Get
    End Property
    ''' <summary>
    ''' 対象年齢_ランク4フラグ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Target_age_level_4_flag() As String
        Get
            Return m_Target_age_level_4_flag
        End Get
    End Property
    ''' <summary>
    ''' 対象年齢_ランク5フラグ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Target_age_level_5_flag() As String
        Get
            Return m_Target_age_level_5_flag
        End Get
    End Property
    ''' <summary>
    ''' 対象年齢_ランク6フラグ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Target_age_level_6_flag() As String
        Get
            Return m_Target_age_level_6_flag
        End Get
    End Property
    ''' <summary>
    ''' 妊娠_授乳_ランク1フラグ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Pregnancy_suckle_level_1_flag() As String
        Get
            ' The kind part is "Pregnancy_suckle", with the underscore inside it. Splitting a name
            ' on "_" does not separate the kind from the level.
            Return m_Pregnancy_suckle_level_1_flag
        End Get
    End Property
    ''' <summary>
    ''' 妊娠_授乳_ランク2フラグ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Pregnancy_suckle_level_2_flag() As String
        Get
            Return m_Pregnancy_suckle_level_2_flag
        End Get
    End Property
    ''' <summary>
    ''' 妊娠_授乳_ランク3フラグ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Pregnancy_suckle_level_3_flag() As String
        Get
            Return m_Pregnancy_suckle_level_3_flag
        End Get
    End Property
    ''' <summary>
    ''' 妊娠_授乳_ランク4フラグ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Pregnancy_suckle_level_4_flag() As String
        Get
            Return m_Pregnancy_suckle_level_4_flag
        End Get
    End Property
    ''' <summary>
    ''' 妊娠_授乳_ランク5フラグ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Pregnancy_suckle_level_5_flag() As String
        Get
            Return m_Pregnancy_suckle_level_5_flag
        End Get
    End Property
    ''' <summary>
    ''' 妊娠_授乳_ランク6フラグ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Pregnancy_suckle_level_6_flag() As String
        Get
            Return m_Pregnancy_suckle_level_6_flag
        End Get
    End Property
    ''' <summary>
    ''' 性別_ランク1フラグ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Sex_level_1_flag() As String
        Get
            ' Sex levels 1 to 6 complete the fifth and last set of levelled flags.
            Return m_Sex_level_1_flag
        End Get
    End Property
    ''' <summary>
    ''' 性別_ランク2フラグ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Sex_level_2_flag() As String
        Get
            Return m_Sex_level_2_flag
        End Get
    End Property
    ''' <summary>
    ''' 性別_ランク3フラグ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Sex_level_3_flag() As String
        Get
            Return m_Sex_level_3_flag
        End Get
    End Property
    ''' <summary>
    ''' 性別_ランク4フラグ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Sex_level_4_flag() As String
        Get
            Return m_Sex_level_4_flag
        End Get
    End Property
    ''' <summary>
    ''' 性別_ランク5フラグ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Sex_level_5_flag() As String
        Get
            Return m_Sex_level_5_flag
        End Get
    End Property
    ''' <summary>
    ''' 性別_ランク6フラグ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Sex_level_6_flag() As String
        Get
            Return m_Sex_level_6_flag
        End Get
    End Property
    ''' <summary>
    ''' 禁忌_定型病名フラグ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Teiou_byoumei_flag() As String
        Get
            ' Teiou_byoumei_flag stands alone, with no level. The level-building rule does not
            ' produce it.
            Return m_Teiou_byoumei_flag
        End Get
    End Property
    ''' <summary>
    ''' 用法、用量チェックフラグ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Dosage_flag() As String
        Get
            ' Dosage_flag is a single flag with no level suffix.
            Return m_Dosage_flag
        End Get
    End Property
    ''' <summary>
    ''' 保険対象外病名選択登録選択フラグ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Select_medical_save_flag() As String
        Get
            ' Select_medical_save_flag, Edit_medical_save_flag and Medical_record_save_flag are
            ' three separate flag columns. Only the first two share the "_medical_save_flag"
            ' ending.
            Return m_Select_medical_save_flag
        End Get
    End Property
    ''' <summary>
    ''' 保険対象外病名編集登録選択フラグ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Edit_medical_save_flag() As String
        Get
            Return m_Edit_medical_save_flag
        End Get
    End Property
    ''' <summary>
    ''' 保険対象外医療レコード登録選択フラグ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Medical_record_save_flag() As String
        Get
            Return m_Medical_record_save_flag
        End Get
    End Property
    ''' <summary>
    ''' 拠点ID
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Base_id() As String
        Get
            ' Base_id and the audit columns after it repeat the strings used in every class here.
            Return m_Base_id
        End Get
    End Property
    ''' <summary>
    ''' 登録日時
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Create_date() As String
        Get
            Return m_Create_date
        End Get
    End Property
    ''' <summary>
    ''' 登録者ID
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Create_user_id() As String
        Get
            Return m_Create_user_id
        End Get
    End Property
    ''' <summary>
    ''' 更新日時
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Update_date() As String
        Get
            Return m_Update_date
        End Get
    End Property
    ''' <summary>
    ''' 更新者ID
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Update_user_id() As String
        Get
            Return m_Update_user_id
        End Get
    End Property
    ''' <summary>
    ''' 状態フラグ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Data_state() As String
        Get
            Return m_Data_state
        End Get
    End Property
End Class
End Namespace
