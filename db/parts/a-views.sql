-- Views of group a (Managers Accept .. Division_receipt_search_view). They need the tables of all groups and
-- patient_search_view (group c) and treatment_view (group d). account_search_view and account_line_search_view
-- follow the SELECT of Account_search_and_Account_line_search_viewManager.

CREATE VIEW goods_view AS
WITH RECURSIVE t AS (
    SELECT goods_id, goods_name::text AS goods_full_name FROM goods WHERE parent_goods_id = 0
    UNION ALL
    SELECT g.goods_id, t.goods_full_name || ' ' || g.goods_name FROM goods g JOIN t ON g.parent_goods_id = t.goods_id
)
SELECT g.*, t.goods_full_name
FROM goods g
LEFT JOIN t ON t.goods_id = g.goods_id;

CREATE VIEW account_search_view AS
SELECT a.*, p.medical_no, p.patient_name, p.patient_name_kana, p.marriage_flag, p.birth_name, p.receipt_name,
       p.sex_kbn, p.birth_date, p.home_phone, p.contactable_home_phone_flag, p.mobile_phone,
       p.contactable_mobile_phone_flag, p.fax, p.contactable_fax_flag, p.call_by_kbn, p.call_by_memo,
       p.mail_personal, p.mail_personal_allowed_flag, p.mail_mobile, p.mail_mobile_allowed_flag,
       p.zip_code_home, p.address_home1, p.address_home2, p.dm_home_flag, p.other_name, p.zip_code_other,
       p.address_other1, p.address_other2, p.dm_other_flag, p.first_visit_date, p.precautions,
       p.occupation_name, p.death_flag, p.death_date, p.point_member_flag, p.introduce_name, p.special_name1,
       p.special_name2, p.special_name3, p.height, p.weight, p.blood_rhway_kbn, p.blood_abway_kbn,
       p.smoking_flag, p.smoking_detail, p.drinking_flag, p.drinking_detail, p.infection_name1,
       p.infection_name2, p.infection_name3, p.allergy_name1, p.allergy_name2, p.allergy_name3,
       p.infection_remarks, p.medical_history, p.other_clinic_time_1, p.other_clinic_content_1,
       p.other_clinic_time_2, p.other_clinic_content_2, p.staff_job_name1, p.staff_name1, p.staff_job_name2,
       p.staff_name2, p.reception_date, p.patient_pconnect_id, p.patient_pconnect_create_date,
       p.foreigner_flag, p.monitor_flag, ad.gpcode_name AS advertise_name, au.accounting_unit_name,
       di.discount_name
FROM account a
LEFT JOIN patient_search_view p ON p.patient_id = a.patient_id
LEFT JOIN gpcode ad ON ad.gpcode_id = a.advertise_id
LEFT JOIN accounting_unit au ON au.accounting_unit_id = a.accounting_unit_id
LEFT JOIN discount di ON di.discount_id = a.discount_id;

CREATE VIEW account_line_search_view AS
SELECT al.*, a.patient_id, p.medical_no, p.patient_name, p.patient_name_kana, p.marriage_flag, p.birth_name,
       p.receipt_name, p.sex_kbn, p.birth_date, a.age, p.home_phone, p.contactable_home_phone_flag,
       p.mobile_phone, p.contactable_mobile_phone_flag, p.fax, p.contactable_fax_flag, p.call_by_kbn,
       p.call_by_memo, p.mail_personal, p.mail_personal_allowed_flag, p.mail_mobile,
       p.mail_mobile_allowed_flag, p.zip_code_home, p.address_home1, p.address_home2, p.dm_home_flag,
       p.other_name, p.zip_code_other, p.address_other1, p.address_other2, p.dm_other_flag,
       p.first_visit_date, p.precautions, p.occupation_name, p.death_flag, p.death_date, p.point_member_flag,
       p.introduce_name, p.special_name1, p.special_name2, p.special_name3, p.height, p.weight,
       p.blood_rhway_kbn, p.blood_abway_kbn, p.smoking_flag, p.smoking_detail, p.drinking_flag,
       p.drinking_detail, p.infection_name1, p.infection_name2, p.infection_name3, p.allergy_name1,
       p.allergy_name2, p.allergy_name3, p.infection_remarks, p.medical_history, p.other_clinic_time_1,
       p.other_clinic_content_1, p.other_clinic_time_2, p.other_clinic_content_2, p.staff_job_name1,
       p.staff_name1, p.staff_job_name2, p.staff_name2, p.reception_date, p.patient_pconnect_id,
       p.patient_pconnect_create_date, p.foreigner_flag, p.monitor_flag,
       tr.treatment_full_name AS treatment_name, go.goods_full_name AS goods_name, ac.actions_name,
       st.staff_name, st2.staff_name AS staff2_name, a1.gpcode_name AS analysis_item_name1,
       a2.gpcode_name AS analysis_item_name2
FROM account_line al
LEFT JOIN account a ON a.account_id = al.account_id
LEFT JOIN patient_search_view p ON p.patient_id = a.patient_id
LEFT JOIN treatment_view tr ON tr.treatment_id = al.treatment_id
LEFT JOIN goods_view go ON go.goods_id = al.goods_id
LEFT JOIN actions ac ON ac.actions_id = al.actions_id
LEFT JOIN staff st ON st.staff_id = al.staff_id
LEFT JOIN staff st2 ON st2.staff_id = al.staff2_id
LEFT JOIN gpcode a1 ON a1.gpcode_id = al.analysis_item_id1
LEFT JOIN gpcode a2 ON a2.gpcode_id = al.analysis_item_id2;

CREATE VIEW account_view AS
SELECT a.account_id, a.patient_id, a.pay_date, a.pay_time, a.advertise_id, a.amount_total_at,
       a.amount_total_tax, a.amount_total, a.amount_total_at_true, a.amount_total_tax_true,
       a.amount_total_true, a.course_balance_total, a.amount_deposit, a.amount_receipt_uncollect,
       a.amount_receipt_all, a.amount_cash, a.amount_point_appropriation, a.amount_bank,
       a.amount_deposit_appropriation_cash, a.amount_deposit_appropriation_bank,
       a.amount_deposit_appropriation_card, a.amount_card_total, a.uncollect_payment_date,
       a.amount_uncollect, a.amount_pay_all, a.point_add_flag, a.introduce_point_flag, a.insurance_kbn,
       a.tempreg_flag, a.remarks, a.age, a.accounting_unit_id, a.birthmonth_point_flag, a.discount_id,
       a.print_receipt_flag, a.amount_add_tax, a.amount_cash_register, a.amount_receipt_register,
       a.change_register, a.receipt_remarks, al.account_line_id, al.account_item_kbn, al.treatment_id,
       al.course_id, al.goods_id, al.actions_id, al.quantity, al.staff_id, al.staff2_id, al.amount,
       al.no_tax_flag, al.amount_true, al.course_balance, al.course_account_kbn, al.point_flag,
       al.reservation_line_id, al.amount_before, al.discount_rate, al.discount_amount, al.analysis_item_id1,
       al.analysis_item_id2, tr.treatment_name, go.goods_name, ac.actions_name,
       ad.gpcode_name AS advertise_name, st.staff_name, st.position_id, st2.position_id AS position2_id,
       p.zip_code_home, al.base_id, al.create_date, al.create_user_id, al.update_date, al.update_user_id,
       al.data_state
FROM account_line al
JOIN account a ON a.account_id = al.account_id
LEFT JOIN patient p ON p.patient_id = a.patient_id
LEFT JOIN treatment tr ON tr.treatment_id = al.treatment_id
LEFT JOIN goods go ON go.goods_id = al.goods_id
LEFT JOIN actions ac ON ac.actions_id = al.actions_id
LEFT JOIN gpcode ad ON ad.gpcode_id = a.advertise_id
LEFT JOIN staff st ON st.staff_id = al.staff_id
LEFT JOIN staff st2 ON st2.staff_id = al.staff2_id;

CREATE VIEW account_analysis_view AS
SELECT a.patient_id, p.zip_code_home, al.pay_date, a.advertise_id, a.age, a.accounting_unit_id,
       al.account_line_id, al.account_item_kbn, al.treatment_id, al.course_id, al.goods_id, st.position_id,
       st2.position_id AS position2_id, al.staff_id, al.staff2_id, al.amount, al.amount_true,
       al.course_balance, al.course_account_kbn, al.quantity, al.analysis_item_id1, al.analysis_item_id2,
       CASE al.account_item_kbn WHEN 2 THEN go.parent_goods_id ELSE tr.parent_treatment_id END AS parent_account_item_id,
       po.code, po.pref, po.city, al.data_state
FROM account_line al
JOIN account a ON a.account_id = al.account_id
LEFT JOIN patient p ON p.patient_id = a.patient_id
LEFT JOIN treatment tr ON tr.treatment_id = al.treatment_id
LEFT JOIN goods go ON go.goods_id = al.goods_id
LEFT JOIN staff st ON st.staff_id = al.staff_id
LEFT JOIN staff st2 ON st2.staff_id = al.staff2_id
LEFT JOIN (SELECT DISTINCT postal_new, code, pref, city FROM postal WHERE data_state <> 9) po
       ON po.postal_new = p.zip_code_home;

CREATE VIEW account_card_search_view AS
SELECT c.account_card_id, c.account_id, a.patient_id, c.pay_date, c.card_category_id,
       cc.gpcode_name AS card_category_name, c.payment_type_id, pt.gpcode_name AS payment_type_name,
       c.amount_card, p.medical_no, p.patient_name, p.patient_name_kana, p.marriage_flag, p.birth_name,
       p.receipt_name, p.sex_kbn, p.birth_date, p.age, p.home_phone, p.contactable_home_phone_flag,
       p.mobile_phone, p.contactable_mobile_phone_flag, p.fax, p.contactable_fax_flag, p.call_by_kbn,
       p.call_by_memo, p.mail_personal, p.mail_personal_allowed_flag, p.mail_mobile,
       p.mail_mobile_allowed_flag, p.zip_code_home, p.address_home1, p.address_home2, p.dm_home_flag,
       p.other_name, p.zip_code_other, p.address_other1, p.address_other2, p.dm_other_flag,
       p.first_visit_date, p.precautions, p.occupation_name, p.death_flag, p.death_date, p.point_member_flag,
       p.introduce_name, p.special_name1, p.special_name2, p.special_name3, p.height, p.weight,
       p.blood_rhway_kbn, p.blood_abway_kbn, p.smoking_flag, p.smoking_detail, p.drinking_flag,
       p.drinking_detail, p.infection_name1, p.infection_name2, p.infection_name3, p.allergy_name1,
       p.allergy_name2, p.allergy_name3, p.infection_remarks, p.medical_history, p.other_clinic_time_1,
       p.other_clinic_content_1, p.other_clinic_time_2, p.other_clinic_content_2, p.staff_job_name1,
       p.staff_name1, p.staff_job_name2, p.staff_name2, p.reception_date, p.patient_pconnect_id,
       p.patient_pconnect_create_date, p.foreigner_flag, p.monitor_flag, c.base_id, c.create_date,
       c.create_user_id, c.update_date, c.update_user_id, c.data_state
FROM account_card c
LEFT JOIN account a ON a.account_id = c.account_id
LEFT JOIN patient_search_view p ON p.patient_id = a.patient_id
LEFT JOIN gpcode cc ON cc.gpcode_id = c.card_category_id
LEFT JOIN gpcode pt ON pt.gpcode_id = c.payment_type_id;

CREATE VIEW account_insurance_card_search_view AS
SELECT c.account_insurance_card_id, c.account_insurance_id, ai.patient_id, c.pay_date, c.card_category_id,
       cc.gpcode_name AS card_category_name, c.payment_type_id, pt.gpcode_name AS payment_type_name,
       c.amount_card, p.medical_no, p.patient_name, p.patient_name_kana, p.marriage_flag, p.birth_name,
       p.receipt_name, p.sex_kbn, p.birth_date, p.age, p.home_phone, p.contactable_home_phone_flag,
       p.mobile_phone, p.contactable_mobile_phone_flag, p.fax, p.contactable_fax_flag, p.call_by_kbn,
       p.call_by_memo, p.mail_personal, p.mail_personal_allowed_flag, p.mail_mobile,
       p.mail_mobile_allowed_flag, p.zip_code_home, p.address_home1, p.address_home2, p.dm_home_flag,
       p.other_name, p.zip_code_other, p.address_other1, p.address_other2, p.dm_other_flag,
       p.first_visit_date, p.precautions, p.occupation_name, p.death_flag, p.death_date, p.point_member_flag,
       p.introduce_name, p.special_name1, p.special_name2, p.special_name3, p.height, p.weight,
       p.blood_rhway_kbn, p.blood_abway_kbn, p.smoking_flag, p.smoking_detail, p.drinking_flag,
       p.drinking_detail, p.infection_name1, p.infection_name2, p.infection_name3, p.allergy_name1,
       p.allergy_name2, p.allergy_name3, p.infection_remarks, p.medical_history, p.other_clinic_time_1,
       p.other_clinic_content_1, p.other_clinic_time_2, p.other_clinic_content_2, p.staff_job_name1,
       p.staff_name1, p.staff_job_name2, p.staff_name2, p.reception_date, p.patient_pconnect_id,
       p.patient_pconnect_create_date, p.foreigner_flag, p.monitor_flag, c.base_id, c.create_date,
       c.create_user_id, c.update_date, c.update_user_id, c.data_state
FROM account_insurance_card c
LEFT JOIN account_insurance ai ON ai.account_insurance_id = c.account_insurance_id
LEFT JOIN patient_search_view p ON p.patient_id = ai.patient_id
LEFT JOIN gpcode cc ON cc.gpcode_id = c.card_category_id
LEFT JOIN gpcode pt ON pt.gpcode_id = c.payment_type_id;

CREATE VIEW account_insurance_search_view AS
SELECT ai.*, tu.treatment_user_name, o1.own_expense_item_name AS own_expense_item_name1,
       o2.own_expense_item_name AS own_expense_item_name2,
       o3.own_expense_item_name AS own_expense_item_name3, p.medical_no, p.patient_name, p.patient_name_kana,
       p.marriage_flag, p.birth_name, p.receipt_name, p.sex_kbn, p.birth_date, p.age, p.home_phone,
       p.contactable_home_phone_flag, p.mobile_phone, p.contactable_mobile_phone_flag, p.fax,
       p.contactable_fax_flag, p.call_by_kbn, p.call_by_memo, p.mail_personal, p.mail_personal_allowed_flag,
       p.mail_mobile, p.mail_mobile_allowed_flag, p.zip_code_home, p.address_home1, p.address_home2,
       p.dm_home_flag, p.other_name, p.zip_code_other, p.address_other1, p.address_other2, p.dm_other_flag,
       p.first_visit_date, p.precautions, p.occupation_name, p.death_flag, p.death_date, p.point_member_flag,
       p.introduce_name, p.special_name1, p.special_name2, p.special_name3, p.height, p.weight,
       p.blood_rhway_kbn, p.blood_abway_kbn, p.smoking_flag, p.smoking_detail, p.drinking_flag,
       p.drinking_detail, p.infection_name1, p.infection_name2, p.infection_name3, p.allergy_name1,
       p.allergy_name2, p.allergy_name3, p.infection_remarks, p.medical_history, p.other_clinic_time_1,
       p.other_clinic_content_1, p.other_clinic_time_2, p.other_clinic_content_2, p.staff_job_name1,
       p.staff_name1, p.staff_job_name2, p.staff_name2, p.reception_date, p.patient_pconnect_id,
       p.patient_pconnect_create_date, p.foreigner_flag, p.monitor_flag
FROM account_insurance ai
LEFT JOIN patient_search_view p ON p.patient_id = ai.patient_id
LEFT JOIN treatment_user tu ON tu.treatment_user_id = ai.treatment_user_id
LEFT JOIN own_expense_item o1 ON o1.own_expense_item_id = ai.own_expense_item_id1
LEFT JOIN own_expense_item o2 ON o2.own_expense_item_id = ai.own_expense_item_id2
LEFT JOIN own_expense_item o3 ON o3.own_expense_item_id = ai.own_expense_item_id3;

CREATE VIEW account_insurance_view AS
SELECT ai.*, p.medical_no, p.first_name, p.last_name, tu.treatment_user_name, ic.insurance_kind,
       ic.primary_patient_insurance_id, ic.patient_public_money_id1, ic.patient_public_money_id2,
       ic.patient_public_money_id3, ic.patient_public_money_id4
FROM account_insurance ai
LEFT JOIN patient p ON p.patient_id = ai.patient_id
LEFT JOIN treatment_user tu ON tu.treatment_user_id = ai.treatment_user_id
LEFT JOIN insurance_combi ic ON ic.insurance_combi_id = ai.insurance_combi_id;

CREATE VIEW account_pointhistory_view AS
SELECT 1 AS data_kbn, a.account_id AS data_id, a.patient_id, a.pay_date, a.pay_time, a.advertise_id,
       a.amount_total_at, a.amount_total_tax, a.amount_total, a.amount_total_at_true,
       a.amount_total_tax_true, a.amount_total_true, a.course_balance_total, a.amount_deposit,
       a.amount_receipt_uncollect, a.amount_receipt_all, a.amount_cash, a.amount_point_appropriation,
       a.amount_bank, a.amount_deposit_appropriation_cash, a.amount_deposit_appropriation_bank,
       a.amount_deposit_appropriation_card, a.amount_card_total, a.amount_uncollect,
       a.uncollect_payment_date, a.amount_pay_all, a.tempreg_flag, a.accounting_unit_id, a.amount_add_tax,
       NULL AS point_kbn, NULL AS point_cash, NULL AS point_bank, NULL AS point_card,
       NULL AS point_introduce, NULL AS point_birthmonth, NULL AS point_appropriation,
       NULL AS point_regulation, NULL AS point_all, a.remarks AS account_remarks, NULL AS point_remarks,
       a.data_state
FROM account a
UNION ALL
SELECT 2, ph.point_history_id, ph.patient_id, ph.point_date, ph.point_time, NULL, NULL, NULL, NULL, NULL,
       NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL,
       NULL, NULL, ph.point_kbn, ph.point_cash, ph.point_bank, ph.point_card, ph.point_introduce,
       ph.point_birthmonth, ph.point_appropriation, ph.point_regulation, ph.point_all, NULL, ph.remarks,
       ph.data_state
FROM point_history ph;

CREATE VIEW accountline_pointhistory_view AS
SELECT 1 AS data_kbn, a.account_id AS data_id, a.patient_id, al.pay_date, a.pay_time, a.advertise_id,
       ad.gpcode_name AS advertise_name, a.amount_total_at, a.amount_total_tax, a.amount_total,
       a.amount_total_at_true, a.amount_total_tax_true, a.amount_total_true, a.amount_deposit,
       a.amount_receipt_uncollect, a.amount_receipt_all, a.amount_cash, a.amount_point_appropriation,
       a.amount_bank, a.amount_deposit_appropriation_cash, a.amount_deposit_appropriation_bank,
       a.amount_deposit_appropriation_card, a.amount_card_total, a.amount_uncollect, a.amount_pay_all,
       a.tempreg_flag, a.accounting_unit_id, a.amount_add_tax, al.account_line_id, al.account_item_kbn,
       al.treatment_id, al.course_id, al.goods_id, al.actions_id, ac.actions_name, al.quantity, al.staff_id,
       al.amount, al.amount_true, al.course_account_kbn, al.amount_before, al.discount_rate,
       al.discount_amount, al.analysis_item_id1, al.analysis_item_id2, NULL AS point_kbn, NULL AS point_cash,
       NULL AS point_bank, NULL AS point_card, NULL AS point_introduce, NULL AS point_birthmonth,
       NULL AS point_appropriation, NULL AS point_regulation, NULL AS point_all, al.data_state
FROM account_line al
JOIN account a ON a.account_id = al.account_id
LEFT JOIN gpcode ad ON ad.gpcode_id = a.advertise_id
LEFT JOIN actions ac ON ac.actions_id = al.actions_id
UNION ALL
SELECT 2, ph.point_history_id, ph.patient_id, ph.point_date, ph.point_time, NULL, NULL, NULL, NULL, NULL,
       NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL,
       NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL,
       NULL, ph.point_kbn, ph.point_cash, ph.point_bank, ph.point_card, ph.point_introduce,
       ph.point_birthmonth, ph.point_appropriation, ph.point_regulation, ph.point_all, ph.data_state
FROM point_history ph;

CREATE VIEW account_total_view AS
SELECT t.pay_date, t.accounting_unit_id, SUM(t.amount_total_at_true) AS amount_total_at_true,
       SUM(t.amount_total_true) AS amount_total_true, SUM(t.reservation_price_at_true) AS reservation_price_at_true,
       SUM(t.reservation_price_true) AS reservation_price_true, 0 AS data_state
FROM (SELECT pay_date, accounting_unit_id, amount_total_at_true, amount_total_true,
             0 AS reservation_price_at_true, 0 AS reservation_price_true
      FROM account WHERE data_state <> 9
      UNION ALL
      SELECT rl.reservation_date, tr.accounting_unit_id, 0, 0, tr.price, tr.price
      FROM reservation_line rl
      JOIN treatment tr ON tr.treatment_id = rl.treatment_id
      WHERE rl.cancel_flag = 0 AND rl.data_state <> 9) t
GROUP BY t.pay_date, t.accounting_unit_id;

CREATE VIEW cg_value_search_view AS
SELECT v.*, p.medical_no, p.patient_name, p.dm_home_flag, p.dm_other_flag, p.mail_personal_allowed_flag,
       p.mail_mobile_allowed_flag, p.patient_pconnect_id
FROM cg_value v
LEFT JOIN patient_search_view p ON p.patient_id = v.patient_id;

CREATE VIEW check_view AS
SELECT l.*, p.medical_no
FROM app_log2 l
LEFT JOIN patient p ON p.patient_id = l.patient_id;

CREATE VIEW contact_search_view AS
SELECT c.contact_id, c.patient_id, c.contact_date, c.contact_time, c.contact_category_kbn, c.treatment_id,
       tr.treatment_name, c.advertise_id, ad.gpcode_name AS advertise_name, c.contact_media_kbn, c.content,
       c.content_text, p.medical_no, p.patient_name, p.patient_name_kana, p.marriage_flag, p.birth_name,
       p.receipt_name, p.sex_kbn, p.birth_date, c.age, p.home_phone, p.contactable_home_phone_flag,
       p.mobile_phone, p.contactable_mobile_phone_flag, p.fax, p.contactable_fax_flag, p.call_by_kbn,
       p.call_by_memo, p.mail_personal, p.mail_personal_allowed_flag, p.mail_mobile,
       p.mail_mobile_allowed_flag, p.zip_code_home, p.address_home1, p.address_home2, p.dm_home_flag,
       p.other_name, p.zip_code_other, p.address_other1, p.address_other2, p.dm_other_flag,
       p.first_visit_date, p.precautions, p.occupation_name, p.death_flag, p.death_date, p.point_member_flag,
       p.introduce_name, p.special_name1, p.special_name2, p.special_name3, p.height, p.weight,
       p.blood_rhway_kbn, p.blood_abway_kbn, p.smoking_flag, p.smoking_detail, p.drinking_flag,
       p.drinking_detail, p.infection_name1, p.infection_name2, p.infection_name3, p.allergy_name1,
       p.allergy_name2, p.allergy_name3, p.infection_remarks, p.medical_history, p.other_clinic_time_1,
       p.other_clinic_content_1, p.other_clinic_time_2, p.other_clinic_content_2, p.staff_job_name1,
       p.staff_name1, p.staff_job_name2, p.staff_name2, p.reception_date, p.patient_pconnect_id,
       p.patient_pconnect_create_date, p.foreigner_flag, p.monitor_flag, c.base_id, c.create_date,
       c.create_user_id, c.update_date, c.update_user_id, c.data_state
FROM contact c
LEFT JOIN patient_search_view p ON p.patient_id = c.patient_id
LEFT JOIN treatment tr ON tr.treatment_id = c.treatment_id
LEFT JOIN gpcode ad ON ad.gpcode_id = c.advertise_id;

CREATE VIEW course_search_view AS
SELECT c.course_id, c.patient_id, c.accounting_unit_id, au.accounting_unit_name, c.treatment_id,
       tr.treatment_name, c.amount, c.contract_count, c.all_count, c.contract_date, c.start_date,
       c.expire_date, c.tempreg_flag, c.cancel_flag, c.remarks, c.amount_before, c.discount_rate,
       c.discount_amount, c.discount_id, di.discount_name, p.medical_no, p.patient_name, p.patient_name_kana,
       p.marriage_flag, p.birth_name, p.receipt_name, p.sex_kbn, p.birth_date, p.age, p.home_phone,
       p.contactable_home_phone_flag, p.mobile_phone, p.contactable_mobile_phone_flag, p.fax,
       p.contactable_fax_flag, p.call_by_kbn, p.call_by_memo, p.mail_personal, p.mail_personal_allowed_flag,
       p.mail_mobile, p.mail_mobile_allowed_flag, p.zip_code_home, p.address_home1, p.address_home2,
       p.dm_home_flag, p.other_name, p.zip_code_other, p.address_other1, p.address_other2, p.dm_other_flag,
       p.first_visit_date, p.precautions, p.occupation_name, p.death_flag, p.death_date, p.point_member_flag,
       p.introduce_name, p.special_name1, p.special_name2, p.special_name3, p.height, p.weight,
       p.blood_rhway_kbn, p.blood_abway_kbn, p.smoking_flag, p.smoking_detail, p.drinking_flag,
       p.drinking_detail, p.infection_name1, p.infection_name2, p.infection_name3, p.allergy_name1,
       p.allergy_name2, p.allergy_name3, p.infection_remarks, p.medical_history, p.other_clinic_time_1,
       p.other_clinic_content_1, p.other_clinic_time_2, p.other_clinic_content_2, p.staff_job_name1,
       p.staff_name1, p.staff_job_name2, p.staff_name2, p.reception_date, p.patient_pconnect_id,
       p.patient_pconnect_create_date, p.foreigner_flag, p.monitor_flag, c.base_id, c.create_date,
       c.create_user_id, c.update_date, c.update_user_id, c.data_state
FROM course c
LEFT JOIN patient_search_view p ON p.patient_id = c.patient_id
LEFT JOIN accounting_unit au ON au.accounting_unit_id = c.accounting_unit_id
LEFT JOIN treatment tr ON tr.treatment_id = c.treatment_id
LEFT JOIN discount di ON di.discount_id = c.discount_id;

CREATE VIEW dental_formula_search_view AS
SELECT d.dental_formula_id, d.patient_id, d.examination_date, d.tooth_18,
       t18.tooth_state_code AS tooth_18_code, d.tooth_17, t17.tooth_state_code AS tooth_17_code, d.tooth_16,
       t16.tooth_state_code AS tooth_16_code, d.tooth_15, t15.tooth_state_code AS tooth_15_code, d.tooth_14,
       t14.tooth_state_code AS tooth_14_code, d.tooth_13, t13.tooth_state_code AS tooth_13_code, d.tooth_12,
       t12.tooth_state_code AS tooth_12_code, d.tooth_11, t11.tooth_state_code AS tooth_11_code, d.tooth_21,
       t21.tooth_state_code AS tooth_21_code, d.tooth_22, t22.tooth_state_code AS tooth_22_code, d.tooth_23,
       t23.tooth_state_code AS tooth_23_code, d.tooth_24, t24.tooth_state_code AS tooth_24_code, d.tooth_25,
       t25.tooth_state_code AS tooth_25_code, d.tooth_26, t26.tooth_state_code AS tooth_26_code, d.tooth_27,
       t27.tooth_state_code AS tooth_27_code, d.tooth_28, t28.tooth_state_code AS tooth_28_code, d.tooth_48,
       t48.tooth_state_code AS tooth_48_code, d.tooth_47, t47.tooth_state_code AS tooth_47_code, d.tooth_46,
       t46.tooth_state_code AS tooth_46_code, d.tooth_45, t45.tooth_state_code AS tooth_45_code, d.tooth_44,
       t44.tooth_state_code AS tooth_44_code, d.tooth_43, t43.tooth_state_code AS tooth_43_code, d.tooth_42,
       t42.tooth_state_code AS tooth_42_code, d.tooth_41, t41.tooth_state_code AS tooth_41_code, d.tooth_31,
       t31.tooth_state_code AS tooth_31_code, d.tooth_32, t32.tooth_state_code AS tooth_32_code, d.tooth_33,
       t33.tooth_state_code AS tooth_33_code, d.tooth_34, t34.tooth_state_code AS tooth_34_code, d.tooth_35,
       t35.tooth_state_code AS tooth_35_code, d.tooth_36, t36.tooth_state_code AS tooth_36_code, d.tooth_37,
       t37.tooth_state_code AS tooth_37_code, d.tooth_38, t38.tooth_state_code AS tooth_38_code,
       d.tooth_comment, d.gum_17_16, g17_16.tooth_state_code AS gum_17_16_code, d.gum_11,
       g11.tooth_state_code AS gum_11_code, d.gum_26_27, g26_27.tooth_state_code AS gum_26_27_code,
       d.gum_47_46, g47_46.tooth_state_code AS gum_47_46_code, d.gum_31, g31.tooth_state_code AS gum_31_code,
       d.gum_36_37, g36_37.tooth_state_code AS gum_36_37_code, d.gum_comment, d.doctor_id,
       dr.staff_name AS doctor_name, d.hygienist_id, hy.staff_name AS hygienist_name, p.medical_no,
       p.patient_name, p.patient_name_kana, p.marriage_flag, p.birth_name, p.receipt_name, p.sex_kbn,
       p.birth_date, p.age, p.home_phone, p.contactable_home_phone_flag, p.mobile_phone,
       p.contactable_mobile_phone_flag, p.fax, p.contactable_fax_flag, p.call_by_kbn, p.call_by_memo,
       p.mail_personal, p.mail_personal_allowed_flag, p.mail_mobile, p.mail_mobile_allowed_flag,
       p.zip_code_home, p.address_home1, p.address_home2, p.dm_home_flag, p.other_name, p.zip_code_other,
       p.address_other1, p.address_other2, p.dm_other_flag, p.first_visit_date, p.precautions,
       p.occupation_name, p.death_flag, p.death_date, p.point_member_flag, p.introduce_name, p.special_name1,
       p.special_name2, p.special_name3, p.height, p.weight, p.blood_rhway_kbn, p.blood_abway_kbn,
       p.smoking_flag, p.smoking_detail, p.drinking_flag, p.drinking_detail, p.infection_name1,
       p.infection_name2, p.infection_name3, p.allergy_name1, p.allergy_name2, p.allergy_name3,
       p.infection_remarks, p.medical_history, p.other_clinic_time_1, p.other_clinic_content_1,
       p.other_clinic_time_2, p.other_clinic_content_2, p.staff_job_name1, p.staff_name1, p.staff_job_name2,
       p.staff_name2, p.reception_date, p.patient_pconnect_id, p.patient_pconnect_create_date,
       p.foreigner_flag, p.monitor_flag, d.base_id, d.create_date, d.create_user_id, d.update_date,
       d.update_user_id, d.data_state
FROM dental_formula d
LEFT JOIN patient_search_view p ON p.patient_id = d.patient_id
LEFT JOIN staff dr ON dr.staff_id = d.doctor_id
LEFT JOIN staff hy ON hy.staff_id = d.hygienist_id
LEFT JOIN tooth_state t18 ON t18.tooth_state_id = d.tooth_18
LEFT JOIN tooth_state t17 ON t17.tooth_state_id = d.tooth_17
LEFT JOIN tooth_state t16 ON t16.tooth_state_id = d.tooth_16
LEFT JOIN tooth_state t15 ON t15.tooth_state_id = d.tooth_15
LEFT JOIN tooth_state t14 ON t14.tooth_state_id = d.tooth_14
LEFT JOIN tooth_state t13 ON t13.tooth_state_id = d.tooth_13
LEFT JOIN tooth_state t12 ON t12.tooth_state_id = d.tooth_12
LEFT JOIN tooth_state t11 ON t11.tooth_state_id = d.tooth_11
LEFT JOIN tooth_state t21 ON t21.tooth_state_id = d.tooth_21
LEFT JOIN tooth_state t22 ON t22.tooth_state_id = d.tooth_22
LEFT JOIN tooth_state t23 ON t23.tooth_state_id = d.tooth_23
LEFT JOIN tooth_state t24 ON t24.tooth_state_id = d.tooth_24
LEFT JOIN tooth_state t25 ON t25.tooth_state_id = d.tooth_25
LEFT JOIN tooth_state t26 ON t26.tooth_state_id = d.tooth_26
LEFT JOIN tooth_state t27 ON t27.tooth_state_id = d.tooth_27
LEFT JOIN tooth_state t28 ON t28.tooth_state_id = d.tooth_28
LEFT JOIN tooth_state t48 ON t48.tooth_state_id = d.tooth_48
LEFT JOIN tooth_state t47 ON t47.tooth_state_id = d.tooth_47
LEFT JOIN tooth_state t46 ON t46.tooth_state_id = d.tooth_46
LEFT JOIN tooth_state t45 ON t45.tooth_state_id = d.tooth_45
LEFT JOIN tooth_state t44 ON t44.tooth_state_id = d.tooth_44
LEFT JOIN tooth_state t43 ON t43.tooth_state_id = d.tooth_43
LEFT JOIN tooth_state t42 ON t42.tooth_state_id = d.tooth_42
LEFT JOIN tooth_state t41 ON t41.tooth_state_id = d.tooth_41
LEFT JOIN tooth_state t31 ON t31.tooth_state_id = d.tooth_31
LEFT JOIN tooth_state t32 ON t32.tooth_state_id = d.tooth_32
LEFT JOIN tooth_state t33 ON t33.tooth_state_id = d.tooth_33
LEFT JOIN tooth_state t34 ON t34.tooth_state_id = d.tooth_34
LEFT JOIN tooth_state t35 ON t35.tooth_state_id = d.tooth_35
LEFT JOIN tooth_state t36 ON t36.tooth_state_id = d.tooth_36
LEFT JOIN tooth_state t37 ON t37.tooth_state_id = d.tooth_37
LEFT JOIN tooth_state t38 ON t38.tooth_state_id = d.tooth_38
LEFT JOIN tooth_state g17_16 ON g17_16.tooth_state_id = d.gum_17_16
LEFT JOIN tooth_state g11 ON g11.tooth_state_id = d.gum_11
LEFT JOIN tooth_state g26_27 ON g26_27.tooth_state_id = d.gum_26_27
LEFT JOIN tooth_state g47_46 ON g47_46.tooth_state_id = d.gum_47_46
LEFT JOIN tooth_state g31 ON g31.tooth_state_id = d.gum_31
LEFT JOIN tooth_state g36_37 ON g36_37.tooth_state_id = d.gum_36_37;

CREATE VIEW division_receipt_search_view AS
SELECT r.division_receipt_id, r.division_receipt_sum_id, s.patient_id, s.examination_date,
       s.treatment_user_id, tu.treatment_user_name, r.zainum, r.rennum, r.division_category, r.syoho_kbn,
       r.division_code, r.master_code, r.master_kind, r.suryo, r.auto_kbn, r.tensu_discrimination, r.tensu,
       r.amount, r.input_comment, r.input_1, r.input_2, r.input_3, r.input_4, p.medical_no, p.patient_name,
       p.patient_name_kana, p.marriage_flag, p.birth_name, p.receipt_name, p.sex_kbn, p.birth_date, p.age,
       p.home_phone, p.contactable_home_phone_flag, p.mobile_phone, p.contactable_mobile_phone_flag, p.fax,
       p.contactable_fax_flag, p.call_by_kbn, p.call_by_memo, p.mail_personal, p.mail_personal_allowed_flag,
       p.mail_mobile, p.mail_mobile_allowed_flag, p.zip_code_home, p.address_home1, p.address_home2,
       p.dm_home_flag, p.other_name, p.zip_code_other, p.address_other1, p.address_other2, p.dm_other_flag,
       p.first_visit_date, p.precautions, p.occupation_name, p.death_flag, p.death_date, p.point_member_flag,
       p.introduce_name, p.special_name1, p.special_name2, p.special_name3, p.height, p.weight,
       p.blood_rhway_kbn, p.blood_abway_kbn, p.smoking_flag, p.smoking_detail, p.drinking_flag,
       p.drinking_detail, p.infection_name1, p.infection_name2, p.infection_name3, p.allergy_name1,
       p.allergy_name2, p.allergy_name3, p.infection_remarks, p.medical_history, p.other_clinic_time_1,
       p.other_clinic_content_1, p.other_clinic_time_2, p.other_clinic_content_2, p.staff_job_name1,
       p.staff_name1, p.staff_job_name2, p.staff_name2, p.reception_date, p.patient_pconnect_id,
       p.patient_pconnect_create_date, p.foreigner_flag, p.monitor_flag, r.base_id, r.create_date,
       r.create_user_id, r.update_date, r.update_user_id, r.data_state
FROM division_receipt r
LEFT JOIN division_receipt_sum s ON s.division_receipt_sum_id = r.division_receipt_sum_id
LEFT JOIN patient_search_view p ON p.patient_id = s.patient_id
LEFT JOIN treatment_user tu ON tu.treatment_user_id = s.treatment_user_id;
