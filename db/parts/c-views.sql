-- Views of group c (Managers Mail_control .. Report). patient_search_view is the SELECT that
-- Patient_search_viewManager.GetByWhere builds; the *_search_view views add its patient columns to a row.

CREATE VIEW patient_search_view AS
SELECT p.patient_id,
       p.medical_no,
       p.first_name,
       p.last_name,
       p.first_name_kana,
       p.last_name_kana,
       p.marriage_flag,
       p.birth_name,
       p.sex_kbn,
       p.birth_date,
       p.age,
       p.home_phone,
       p.contactable_home_phone_flag,
       p.mobile_phone,
       p.contactable_mobile_phone_flag,
       p.fax,
       p.contactable_fax_flag,
       p.call_by_kbn,
       p.call_by_memo,
       p.mail_personal,
       p.mail_personal_allowed_flag,
       p.mail_mobile,
       p.mail_mobile_allowed_flag,
       p.zip_code_home,
       p.address_home1,
       p.address_home2,
       p.dm_home_flag,
       p.other_name,
       p.zip_code_other,
       p.address_other1,
       p.address_other2,
       p.dm_other_flag,
       p.first_visit_date,
       p.occupation_id,
       p.death_flag,
       p.death_date,
       p.point_member_flag,
       p.introduce_id,
       p.special_id1,
       p.special_id2,
       p.special_id3,
       p.height,
       p.weight,
       p.blood_rhway_kbn,
       p.blood_abway_kbn,
       p.smoking_flag,
       p.smoking_detail,
       p.drinking_flag,
       p.drinking_detail,
       p.infection_id1,
       p.infection_id2,
       p.infection_id3,
       p.allergy_id1,
       p.allergy_id2,
       p.allergy_id3,
       p.infection_remarks,
       p.medical_history,
       p.other_clinic_time_1,
       p.other_clinic_content_1,
       p.other_clinic_time_2,
       p.other_clinic_content_2,
       p.staff_job_1,
       p.staff_id1,
       p.staff_job_2,
       p.staff_id2,
       p.image_id,
       p.reception_date,
       p.base_id,
       p.create_date,
       p.create_user_id,
       p.update_date,
       p.update_user_id,
       p.data_state,
       p.precautions,
       p.receipt_name,
       p.initial_base_id,
       p.old_medical_no,
       p.update_flag,
       p.pregnancy_flag,
       p.pregnancy_detail,
       p.suckle_flag,
       p.suckle_detail,
       p.advertise_id,
       ( p.last_name
         || ' ' :: text )
       || p.first_name           AS patient_name,
       ( p.last_name_kana
         || ' ' :: text )
       || p.first_name_kana      AS patient_name_kana,
       CASE
         WHEN GP.category_id = 3 THEN GP.gpcode_name
         ELSE NULL
       END                       AS occupation_name,
       ( pi.last_name
         || ' ' :: text )
       || pi.first_name          AS introduce_name,
       sp1.special_note_name     AS special_name1,
       sp2.special_note_name     AS special_name2,
       sp3.special_note_name     AS special_name3,
       it1.infection_name        AS infection_name1,
       it2.infection_name        AS infection_name2,
       it3.infection_name        AS infection_name3,
       al1.infection_name        AS allergy_name1,
       al2.infection_name        AS allergy_name2,
       al3.infection_name        AS allergy_name3,
       sj1.staff_job_name        AS staff_job_name1,
       st1.staff_name            AS staff_name1,
       sj2.staff_job_name        AS staff_job_name2,
       st2.staff_name            AS staff_name2,
       Coalesce(pc.member_id, 0) AS patient_pconnect_id,
       pc.create_date            AS patient_pconnect_create_date,
       p.foreigner_flag,
       p.monitor_flag,
       p.regular_mail_allowed_flag,
       CASE
         WHEN GO.category_id = 2 THEN GO.gpcode_name
         ELSE NULL
       END                       AS advertise_name
FROM   patient p
       left join gpcode GO
              ON GO.gpcode_id = p.advertise_id
       left join gpcode GP
              ON p.occupation_id = GP.gpcode_id
       left join patient pi
              ON pi.patient_id = p.introduce_id
       left join special_note sp1
              ON sp1.special_note_id = p.special_id1
       left join special_note sp2
              ON sp2.special_note_id = p.special_id2
       left join special_note sp3
              ON sp3.special_note_id = p.special_id3
       left join infection it1
              ON it1.infection_id = p.infection_id1
       left join infection it2
              ON it2.infection_id = p.infection_id2
       left join infection it3
              ON it3.infection_id = p.infection_id3
       left join infection al1
              ON al1.infection_id = p.allergy_id1
       left join infection al2
              ON al2.infection_id = p.allergy_id2
       left join infection al3
              ON al3.infection_id = p.allergy_id3
       left join staff_job sj1
              ON sj1.staff_job_id = 0
       left join staff st1
              ON st1.staff_id = p.staff_id1
       left join staff_job sj2
              ON sj2.staff_job_id = 0
       left join staff st2
              ON st2.staff_id = p.staff_id2
       left join patient_pconnect pc
              ON pc.patient_id = p.patient_id
                 AND pc.data_state <> 9;

CREATE VIEW mail_react_view AS
SELECT r.mail_react_id, r.mail_control_id, c.from_address, c.subject, c.body, c.send_kbn, c.send_date,
       r.patient_id, r.send_state, r.mail_react_kbn,
       r.base_id, r.create_date, r.create_user_id, r.update_date, r.update_user_id, r.data_state
FROM mail_react r
JOIN mail_control c ON c.mail_control_id = r.mail_control_id;

CREATE VIEW medicalrecord_search_view AS
SELECT m.medicalrecord_id, m.patient_id, m.medicalrecord_category_id,
       mc.medical_record_category_name AS medicalrecord_category_name, m.seq, m.file_id,
       ps.medical_no, ps.patient_name, ps.patient_name_kana, ps.marriage_flag, ps.birth_name, ps.receipt_name,
       ps.sex_kbn, ps.birth_date, ps.age, ps.home_phone, ps.contactable_home_phone_flag, ps.mobile_phone,
       ps.contactable_mobile_phone_flag, ps.fax, ps.contactable_fax_flag, ps.call_by_kbn, ps.call_by_memo,
       ps.mail_personal, ps.mail_personal_allowed_flag, ps.mail_mobile, ps.mail_mobile_allowed_flag,
       ps.zip_code_home, ps.address_home1, ps.address_home2, ps.dm_home_flag, ps.other_name, ps.zip_code_other,
       ps.address_other1, ps.address_other2, ps.dm_other_flag, ps.first_visit_date, ps.occupation_name,
       ps.death_flag, ps.death_date, ps.point_member_flag, ps.introduce_name, ps.special_name1, ps.special_name2,
       ps.special_name3, ps.height, ps.weight, ps.blood_rhway_kbn, ps.blood_abway_kbn, ps.smoking_flag,
       ps.smoking_detail, ps.drinking_flag, ps.drinking_detail, ps.infection_name1, ps.infection_name2,
       ps.infection_name3, ps.allergy_name1, ps.allergy_name2, ps.allergy_name3, ps.infection_remarks,
       ps.medical_history, ps.other_clinic_time_1, ps.other_clinic_content_1, ps.other_clinic_time_2,
       ps.other_clinic_content_2, ps.staff_job_name1, ps.staff_name1, ps.staff_job_name2, ps.staff_name2,
       ps.reception_date, ps.precautions, ps.patient_pconnect_id, ps.patient_pconnect_create_date,
       m.base_id, m.create_date, m.create_user_id, m.update_date, m.update_user_id, m.data_state
FROM medicalrecord m
JOIN patient_search_view ps ON ps.patient_id = m.patient_id
LEFT JOIN medical_record_category mc ON mc.medical_record_category_id = m.medicalrecord_category_id;

CREATE VIEW medicalrecord72_search_view AS
SELECT m.medicalrecord72_id, m.patient_id, m.medicalrecord_category_id,
       mc.medical_record_category_name AS medicalrecord_category_name,
       ps.medical_no, ps.patient_name, ps.patient_name_kana, ps.marriage_flag, ps.birth_name, ps.receipt_name,
       ps.sex_kbn, ps.birth_date, ps.age, ps.home_phone, ps.contactable_home_phone_flag, ps.mobile_phone,
       ps.contactable_mobile_phone_flag, ps.fax, ps.contactable_fax_flag, ps.call_by_kbn, ps.call_by_memo,
       ps.mail_personal, ps.mail_personal_allowed_flag, ps.mail_mobile, ps.mail_mobile_allowed_flag,
       ps.zip_code_home, ps.address_home1, ps.address_home2, ps.dm_home_flag, ps.other_name, ps.zip_code_other,
       ps.address_other1, ps.address_other2, ps.dm_other_flag, ps.first_visit_date, ps.occupation_name,
       ps.death_flag, ps.death_date, ps.point_member_flag, ps.introduce_name, ps.special_name1, ps.special_name2,
       ps.special_name3, ps.height, ps.weight, ps.blood_rhway_kbn, ps.blood_abway_kbn, ps.smoking_flag,
       ps.smoking_detail, ps.drinking_flag, ps.drinking_detail, ps.infection_name1, ps.infection_name2,
       ps.infection_name3, ps.allergy_name1, ps.allergy_name2, ps.allergy_name3, ps.infection_remarks,
       ps.medical_history, ps.other_clinic_time_1, ps.other_clinic_content_1, ps.other_clinic_time_2,
       ps.other_clinic_content_2, ps.staff_job_name1, ps.staff_name1, ps.staff_job_name2, ps.staff_name2,
       ps.reception_date, ps.precautions, ps.patient_pconnect_id, ps.patient_pconnect_create_date,
       m.base_id, m.create_date, m.create_user_id, m.update_date, m.update_user_id, m.data_state
FROM medicalrecord72 m
JOIN patient_search_view ps ON ps.patient_id = m.patient_id
LEFT JOIN medical_record_category mc ON mc.medical_record_category_id = m.medicalrecord_category_id;

CREATE VIEW memo_search_view AS
SELECT m.memo_id, m.patient_id, m.memo, m.memo_text,
       ps.medical_no, ps.patient_name, ps.patient_name_kana, ps.marriage_flag, ps.birth_name, ps.receipt_name,
       ps.sex_kbn, ps.birth_date, ps.age, ps.home_phone, ps.contactable_home_phone_flag, ps.mobile_phone,
       ps.contactable_mobile_phone_flag, ps.fax, ps.contactable_fax_flag, ps.call_by_kbn, ps.call_by_memo,
       ps.mail_personal, ps.mail_personal_allowed_flag, ps.mail_mobile, ps.mail_mobile_allowed_flag,
       ps.zip_code_home, ps.address_home1, ps.address_home2, ps.dm_home_flag, ps.other_name, ps.zip_code_other,
       ps.address_other1, ps.address_other2, ps.dm_other_flag, ps.first_visit_date, ps.occupation_name,
       ps.death_flag, ps.death_date, ps.point_member_flag, ps.introduce_name, ps.special_name1, ps.special_name2,
       ps.special_name3, ps.height, ps.weight, ps.blood_rhway_kbn, ps.blood_abway_kbn, ps.smoking_flag,
       ps.smoking_detail, ps.drinking_flag, ps.drinking_detail, ps.infection_name1, ps.infection_name2,
       ps.infection_name3, ps.allergy_name1, ps.allergy_name2, ps.allergy_name3, ps.infection_remarks,
       ps.medical_history, ps.other_clinic_time_1, ps.other_clinic_content_1, ps.other_clinic_time_2,
       ps.other_clinic_content_2, ps.staff_job_name1, ps.staff_name1, ps.staff_job_name2, ps.staff_name2,
       ps.reception_date, ps.precautions, ps.patient_pconnect_id, ps.patient_pconnect_create_date,
       m.base_id, m.create_date, m.create_user_id, m.update_date, m.update_user_id, m.data_state
FROM memo m
JOIN patient_search_view ps ON ps.patient_id = m.patient_id;

CREATE VIEW patient_disease_search_view AS
SELECT d.patient_disease_id, d.patient_id, d.start_date, d.end_date, d.syu_flag, d.disease_code,
       d.patient_disease_name, d.tokuteitaisyo_kbn, d.tenki_kbn, d.utagai_flag, d.kyuusei_flag,
       ps.medical_no, ps.patient_name, ps.patient_name_kana, ps.marriage_flag, ps.birth_name, ps.receipt_name,
       ps.sex_kbn, ps.birth_date, ps.age, ps.home_phone, ps.contactable_home_phone_flag, ps.mobile_phone,
       ps.contactable_mobile_phone_flag, ps.fax, ps.contactable_fax_flag, ps.call_by_kbn, ps.call_by_memo,
       ps.mail_personal, ps.mail_personal_allowed_flag, ps.mail_mobile, ps.mail_mobile_allowed_flag,
       ps.zip_code_home, ps.address_home1, ps.address_home2, ps.dm_home_flag, ps.other_name, ps.zip_code_other,
       ps.address_other1, ps.address_other2, ps.dm_other_flag, ps.first_visit_date, ps.occupation_name,
       ps.death_flag, ps.death_date, ps.point_member_flag, ps.introduce_name, ps.special_name1, ps.special_name2,
       ps.special_name3, ps.height, ps.weight, ps.blood_rhway_kbn, ps.blood_abway_kbn, ps.smoking_flag,
       ps.smoking_detail, ps.drinking_flag, ps.drinking_detail, ps.infection_name1, ps.infection_name2,
       ps.infection_name3, ps.allergy_name1, ps.allergy_name2, ps.allergy_name3, ps.infection_remarks,
       ps.medical_history, ps.other_clinic_time_1, ps.other_clinic_content_1, ps.other_clinic_time_2,
       ps.other_clinic_content_2, ps.staff_job_name1, ps.staff_name1, ps.staff_job_name2, ps.staff_name2,
       ps.reception_date, ps.precautions, ps.patient_pconnect_id, ps.patient_pconnect_create_date,
       d.base_id, d.create_date, d.create_user_id, d.update_date, d.update_user_id, d.data_state
FROM patient_disease d
JOIN patient_search_view ps ON ps.patient_id = d.patient_id;

CREATE VIEW patient_inspection_search_view AS
SELECT i.patient_inspection_id, i.patient_id, i.medicalrecord_id, i.inspection_id,
       g.gpcode_name AS inspection_name, mc.medical_record_category_name, i.inspection_date,
       i.completion_flag, i.remarks,
       ps.medical_no, ps.patient_name, ps.patient_name_kana, ps.marriage_flag, ps.birth_name, ps.receipt_name,
       ps.sex_kbn, ps.birth_date, ps.age, ps.home_phone, ps.contactable_home_phone_flag, ps.mobile_phone,
       ps.contactable_mobile_phone_flag, ps.fax, ps.contactable_fax_flag, ps.call_by_kbn, ps.call_by_memo,
       ps.mail_personal, ps.mail_personal_allowed_flag, ps.mail_mobile, ps.mail_mobile_allowed_flag,
       ps.zip_code_home, ps.address_home1, ps.address_home2, ps.dm_home_flag, ps.other_name, ps.zip_code_other,
       ps.address_other1, ps.address_other2, ps.dm_other_flag, ps.first_visit_date, ps.occupation_name,
       ps.death_flag, ps.death_date, ps.point_member_flag, ps.introduce_name, ps.special_name1, ps.special_name2,
       ps.special_name3, ps.height, ps.weight, ps.blood_rhway_kbn, ps.blood_abway_kbn, ps.smoking_flag,
       ps.smoking_detail, ps.drinking_flag, ps.drinking_detail, ps.infection_name1, ps.infection_name2,
       ps.infection_name3, ps.allergy_name1, ps.allergy_name2, ps.allergy_name3, ps.infection_remarks,
       ps.medical_history, ps.other_clinic_time_1, ps.other_clinic_content_1, ps.other_clinic_time_2,
       ps.other_clinic_content_2, ps.staff_job_name1, ps.staff_name1, ps.staff_job_name2, ps.staff_name2,
       ps.reception_date, ps.precautions, ps.patient_pconnect_id, ps.patient_pconnect_create_date,
       i.base_id, i.create_date, i.create_user_id, i.update_date, i.update_user_id, i.data_state
FROM patient_inspection i
JOIN patient_search_view ps ON ps.patient_id = i.patient_id
LEFT JOIN gpcode g ON g.gpcode_id = i.inspection_id
LEFT JOIN medicalrecord m ON m.medicalrecord_id = i.medicalrecord_id
LEFT JOIN medical_record_category mc ON mc.medical_record_category_id = m.medicalrecord_category_id;

CREATE VIEW patient_disease_view AS
SELECT d.*, p.medical_no, p.first_name, p.last_name
FROM patient_disease d
LEFT JOIN patient p ON p.patient_id = d.patient_id;

-- The SELECT of Patient_disease_userflg_viewManager.GetPatientDiseaseUserFlg without its WHERE.
CREATE VIEW patient_disease_userflg_view AS
SELECT pd.*, d.user_flg, (SELECT ARRAY_TO_STRING((SELECT ARRAY_AGG(TRIM(pdm.disease_code)) FROM patient_disease_modifier pdm
  WHERE pdm.patient_disease_id = pd.patient_disease_id
 AND pdm.data_state <> 9 ),'')) AS modifier_code
 FROM patient_disease pd
 LEFT JOIN disease d on d.disease_code = pd.disease_code AND d.start_date <= pd.start_date AND d.end_date >= pd.start_date;

CREATE VIEW patient_food_allergy_view AS
SELECT f.food_allergy_id, f.patient_id, f.food_code, m.a_name AS foodname, f.input_date,
       f.base_id, f.create_date, f.create_user_id, f.update_date, f.update_user_id, f.data_state
FROM patient_food_allergy f
LEFT JOIN tool_proffoodmst m ON m.code = f.food_code;

CREATE VIEW patient_list_view AS
SELECT p.patient_id, p.medical_no, p.old_medical_no, p.first_name, p.last_name, p.first_name_kana,
       p.last_name_kana, p.birth_name, p.sex_kbn, p.birth_date, p.age, p.home_phone, p.mobile_phone,
       p.mail_personal, p.mail_mobile, p.zip_code_home, p.address_home1, p.address_home2, p.zip_code_other,
       p.address_other1, p.address_other2, p.first_visit_date, p.reception_date, p.point_member_flag,
       p.special_id1, p.special_id2, p.special_id3, p.precautions, p.initial_base_id,
       pc.member_id, pc.bpass_id, p.data_state
FROM patient p
LEFT JOIN patient_pconnect pc ON pc.patient_id = p.patient_id AND pc.data_state <> 9;

CREATE VIEW postal_analysis_view AS
SELECT * FROM postal WHERE data_state <> 9;

CREATE VIEW receipt_list_view AS
SELECT s.division_receipt_sum_id, s.patient_id, p.medical_no, p.first_name, p.last_name,
       (p.last_name || ' ' || p.first_name) AS patient_name, s.examination_date, s.medical_seq,
       s.treatment_user_id, t.treatment_user_name, r.master_code, r.master_kind, me.medical_name,
       r.suryo, r.tensu, s.data_state
FROM division_receipt_sum s
JOIN division_receipt r ON r.division_receipt_sum_id = s.division_receipt_sum_id AND r.data_state <> 9
LEFT JOIN patient p ON p.patient_id = s.patient_id
LEFT JOIN treatment_user t ON t.treatment_user_id = s.treatment_user_id
LEFT JOIN medical_exam me ON me.medical_code = r.master_code
      AND me.start_date <= s.examination_date AND me.end_date >= s.examination_date;

CREATE VIEW receipt_output_view AS
SELECT s.division_receipt_sum_id, s.patient_id, p.medical_no, pi.insurer_first_name, pi.insurer_last_name,
       pi.insurer_no, pi.rate, s.insurance_combi_id, c.primary_patient_insurance_id, c.patient_public_money_id1,
       c.patient_public_money_id2, c.patient_public_money_id3, c.patient_public_money_id4,
       s.treatment_user_id, t.treatment_user_name, c.insurance_kind, s.total_score, a.burden_amount,
       a.limit_amount_flg, s.nissu_count_flg, s.fault_kbn, s.fault_examination_month,
       TO_CHAR(s.examination_date, 'YYYYMM') AS examination_month, s.examination_date, s.data_state
FROM division_receipt_sum s
LEFT JOIN account_insurance a ON a.division_receipt_sum_id = s.division_receipt_sum_id AND a.data_state <> 9
LEFT JOIN insurance_combi c ON c.insurance_combi_id = s.insurance_combi_id
LEFT JOIN patient_insurance pi ON pi.patient_insurance_id = c.primary_patient_insurance_id
LEFT JOIN patient p ON p.patient_id = s.patient_id
LEFT JOIN treatment_user t ON t.treatment_user_id = s.treatment_user_id;

CREATE VIEW receipt_output_dtl_view AS
SELECT r.division_receipt_id, r.division_receipt_sum_id, r.zainum, r.rennum, r.division_category, r.syoho_kbn,
       r.division_code, r.master_code, r.master_kind, r.suryo, r.auto_kbn, r.tensu_discrimination, r.tensu,
       r.input_comment, r.input_1, r.input_2, r.input_3, r.input_4, r.disp_unit_code,
       s.insurance_combi_id, c.primary_patient_insurance_id, c.patient_public_money_id1,
       c.patient_public_money_id2, c.patient_public_money_id3, c.patient_public_money_id4,
       s.fault_kbn, s.fault_examination_month, s.examination_date, r.data_state
FROM division_receipt r
JOIN division_receipt_sum s ON s.division_receipt_sum_id = r.division_receipt_sum_id
LEFT JOIN insurance_combi c ON c.insurance_combi_id = s.insurance_combi_id;

CREATE VIEW receipt_out_view AS
SELECT s.patient_id, p.medical_no, p.first_name, p.last_name,
       TO_CHAR(s.examination_date, 'YYYYMM') AS examination_month, s.treatment_user_id, t.treatment_user_name,
       c.insurance_kind, s.fault_kbn, COUNT(DISTINCT s.examination_date) AS receipt_daycount,
       SUM(s.total_score) AS total_score_month, MAX(s.data_state) AS data_state
FROM division_receipt_sum s
LEFT JOIN patient p ON p.patient_id = s.patient_id
LEFT JOIN treatment_user t ON t.treatment_user_id = s.treatment_user_id
LEFT JOIN insurance_combi c ON c.insurance_combi_id = s.insurance_combi_id
WHERE s.data_state <> 9
GROUP BY s.patient_id, p.medical_no, p.first_name, p.last_name, TO_CHAR(s.examination_date, 'YYYYMM'),
         s.treatment_user_id, t.treatment_user_name, c.insurance_kind, s.fault_kbn;
