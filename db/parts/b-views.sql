-- Group b views (over any group's tables; load after all tables).

-- Receipt sums and lines: patient, treatment user and insurance combination joined in by their ids;
-- line names from the master (medical_exam, drugs or equipment) of the line's master_kind and code
-- that is valid on the examination date.
CREATE VIEW division_receipt_sum_view AS
SELECT s.*,
       p.medical_no, p.first_name, p.last_name,
       t.treatment_user_name,
       ic.primary_patient_insurance_id, ic.insurance_kind
FROM division_receipt_sum s
LEFT JOIN patient p ON p.patient_id = s.patient_id
LEFT JOIN treatment_user t ON t.treatment_user_id = s.treatment_user_id
LEFT JOIN insurance_combi ic ON ic.insurance_combi_id = s.insurance_combi_id;

CREATE VIEW division_receipt_view AS
SELECT r.*,
       t.treatment_user_name,
       m.start_date, m.end_date, m.name AS medical_name, m.kikaku_name,
       p.medical_no
FROM division_receipt r
LEFT JOIN division_receipt_sum s ON s.division_receipt_sum_id = r.division_receipt_sum_id
LEFT JOIN treatment_user t ON t.treatment_user_id = s.treatment_user_id
LEFT JOIN patient p ON p.patient_id = s.patient_id
LEFT JOIN (SELECT master_kind, medical_code AS code, medical_name AS name, kikaku_name, start_date, end_date FROM medical_exam
           UNION ALL
           SELECT master_kind, drug_code, drug_name, kikaku_name, start_date, end_date FROM drugs
           UNION ALL
           SELECT master_kind, equipment_code, equipment_name, kikaku_name, start_date, end_date FROM equipment) m
       ON m.master_kind = r.master_kind AND m.code = r.master_code
      AND s.examination_date BETWEEN m.start_date AND m.end_date;

CREATE VIEW dm_react_view AS
SELECT r.*, c.print_date, c.title
FROM dm_react r
LEFT JOIN dm_control c ON c.dm_control_id = r.dm_control_id;

-- Dosages with their use count (dosage_free.count, called kaisu in the views).
CREATE VIEW dosage_kaisu_view AS
SELECT medical_code::integer AS medical_code, name, count AS kaisu, data_state
FROM dosage_free;

CREATE VIEW dosage_view AS
SELECT COALESCE(k.kaisu, 0) AS kaisu, d.*
FROM dosage d
LEFT JOIN (SELECT medical_code, SUM(count)::integer AS kaisu FROM dosage_free WHERE data_state <> 9 GROUP BY medical_code) k
       ON k.medical_code = d.medical_code;

-- Drug-information codes (toroku_code, kwd_prm_code) reach drugs through yjrecelink
-- (yrl_toroku_code -> yrl_rece_code = drugs.drug_code).
CREATE VIEW drugallergy_yakutbl_view AS
SELECT DISTINCT d.drug_code, d.drug_name, y.allergy_num, s.allergy_name, y.data_state
FROM drugallergy_yakutbl y
JOIN yjrecelink l ON l.yrl_toroku_code = y.toroku_code
JOIN drugs d ON d.drug_code = l.yrl_rece_code
LEFT JOIN drugallergy_smst s ON s.allergy_num = y.allergy_num;

CREATE VIEW food_allergy_view AS
SELECT DISTINCT f.patient_id, f.food_code, a.name, a.foodname, d.drug_code, d.drug_name, k.kwd_prm_code, f.data_state
FROM patient_food_allergy f
JOIN arerugi a ON a.foodcode = f.food_code
JOIN kwdidx_l1 k ON k.kwd_wrd_code = a.code
JOIN yjrecelink l ON l.yrl_toroku_code = k.kwd_prm_code
JOIN drugs d ON d.drug_code = l.yrl_rece_code;

CREATE VIEW food_arerugi_view AS
SELECT DISTINCT f.patient_id, f.food_code, a.name, a.foodname, d.drug_code, d.drug_name, k.kwd_prm_code, f.data_state
FROM patientfoodallergy f
JOIN arerugi a ON a.foodcode = f.food_code
JOIN kwdidx_l1 k ON k.kwd_wrd_code = a.code
JOIN yjrecelink l ON l.yrl_toroku_code = k.kwd_prm_code
JOIN drugs d ON d.drug_code = l.yrl_rece_code;

CREATE VIEW kinkirecelink_view AS
SELECT DISTINCT d.drug_code, d.drug_name, k.kwd_prm_code, w.wrd_name, w.wrd_rece_code, w.wrd_rece_matching, k.data_state
FROM kwdidx_l1_17 k
JOIN kinkirecelink w ON w.wrd_wrd_code = k.kwd_wrd_code
JOIN yjrecelink l ON l.yrl_toroku_code = k.kwd_prm_code
JOIN drugs d ON d.drug_code = l.yrl_rece_code;

CREATE VIEW kwdidx_l1_27_joken_view AS
SELECT DISTINCT d.drug_code, d.drug_name, j.kwd_prm_code1, j.kwd_prm_code2, j.kwd_bunsho_no, j.jokenflag, j.bunsho, j.data_state
FROM kwdidx_l1_27_joken j
JOIN yjrecelink l ON l.yrl_toroku_code = j.kwd_prm_code1
JOIN drugs d ON d.drug_code = l.yrl_rece_code;

-- Estimation lines with their estimation and the names of treatment, goods, actions and staff.
CREATE VIEW estimation_view AS
SELECT e.estimation_id, e.patient_id, e.estimation_date, e.estimation_name,
       e.estimation_amount_total_at, e.estimation_amount_total_tax, e.estimation_amount_total, e.estimation_amount_deposit,
       e.remarks, e.discount_id, e.staff1_id, e.staff2_id, e.estimation_expire,
       l.estimation_line_id, l.account_item_kbn, l.treatment_id, tr.treatment_name, l.course_id,
       l.goods_id, go.goods_name, l.actions_id, ac.actions_name, l.quantity, l.amount, l.no_tax_flag,
       l.amount_before, l.discount_rate, l.discount_amount, l.estimation_comment, l.seq,
       s1.staff_name AS staff_name1, s2.staff_name AS staff_name2,
       j1.staff_job_name AS staff_job_name1, j2.staff_job_name AS staff_job_name2,
       l.base_id, l.create_date, l.create_user_id, l.update_date, l.update_user_id, l.data_state
FROM estimation_line l
JOIN estimation e ON e.estimation_id = l.estimation_id
LEFT JOIN treatment tr ON tr.treatment_id = l.treatment_id
LEFT JOIN goods go ON go.goods_id = l.goods_id
LEFT JOIN actions ac ON ac.actions_id = l.actions_id
LEFT JOIN staff s1 ON s1.staff_id = e.staff1_id
LEFT JOIN staff s2 ON s2.staff_id = e.staff2_id
LEFT JOIN staff_job j1 ON j1.staff_job_id = s1.position_id
LEFT JOIN staff_job j2 ON j2.staff_job_id = s2.position_id;

-- Inspection data with the patient columns and names of patient_search_view.
CREATE VIEW inspection_data_search_view AS
SELECT i.*,
       p.medical_no, (p.last_name || ' '::text) || p.first_name AS patient_name,
       (p.last_name_kana || ' '::text) || p.first_name_kana AS patient_name_kana,
       p.marriage_flag, p.birth_name, p.receipt_name, p.sex_kbn, p.birth_date, p.age,
       p.home_phone, p.contactable_home_phone_flag, p.mobile_phone, p.contactable_mobile_phone_flag,
       p.fax, p.contactable_fax_flag, p.call_by_kbn, p.call_by_memo,
       p.mail_personal, p.mail_personal_allowed_flag, p.mail_mobile, p.mail_mobile_allowed_flag,
       p.zip_code_home, p.address_home1, p.address_home2, p.dm_home_flag,
       p.other_name, p.zip_code_other, p.address_other1, p.address_other2, p.dm_other_flag,
       p.first_visit_date, p.precautions, gp.gpcode_name AS occupation_name,
       p.death_flag, p.death_date, p.point_member_flag,
       (pi.last_name || ' '::text) || pi.first_name AS introduce_name,
       sp1.special_note_name AS special_name1, sp2.special_note_name AS special_name2, sp3.special_note_name AS special_name3,
       p.height, p.weight, p.blood_rhway_kbn, p.blood_abway_kbn,
       p.smoking_flag, p.smoking_detail, p.drinking_flag, p.drinking_detail,
       it1.infection_name AS infection_name1, it2.infection_name AS infection_name2, it3.infection_name AS infection_name3,
       al1.infection_name AS allergy_name1, al2.infection_name AS allergy_name2, al3.infection_name AS allergy_name3,
       p.infection_remarks, p.medical_history,
       p.other_clinic_time_1, p.other_clinic_content_1, p.other_clinic_time_2, p.other_clinic_content_2,
       sj1.staff_job_name AS staff_job_name1, st1.staff_name AS staff_name1,
       sj2.staff_job_name AS staff_job_name2, st2.staff_name AS staff_name2,
       p.reception_date, COALESCE(pc.member_id, 0) AS patient_pconnect_id, pc.create_date AS patient_pconnect_create_date
FROM inspection_data i
LEFT JOIN patient p ON p.patient_id = i.patient_id
LEFT JOIN gpcode gp ON gp.gpcode_id = p.occupation_id
LEFT JOIN patient pi ON pi.patient_id = p.introduce_id
LEFT JOIN special_note sp1 ON sp1.special_note_id = p.special_id1
LEFT JOIN special_note sp2 ON sp2.special_note_id = p.special_id2
LEFT JOIN special_note sp3 ON sp3.special_note_id = p.special_id3
LEFT JOIN infection it1 ON it1.infection_id = p.infection_id1
LEFT JOIN infection it2 ON it2.infection_id = p.infection_id2
LEFT JOIN infection it3 ON it3.infection_id = p.infection_id3
LEFT JOIN infection al1 ON al1.infection_id = p.allergy_id1
LEFT JOIN infection al2 ON al2.infection_id = p.allergy_id2
LEFT JOIN infection al3 ON al3.infection_id = p.allergy_id3
LEFT JOIN staff_job sj1 ON sj1.staff_job_id = p.staff_job_1
LEFT JOIN staff st1 ON st1.staff_id = p.staff_id1
LEFT JOIN staff_job sj2 ON sj2.staff_job_id = p.staff_job_2
LEFT JOIN staff st2 ON st2.staff_id = p.staff_id2
LEFT JOIN patient_pconnect pc ON pc.patient_id = p.patient_id AND pc.data_state <> 9;

-- Display order of each inspection name ('' where none is set).
CREATE VIEW inspection_data_seq_view AS
SELECT DISTINCT inspection, COALESCE(seq, '') AS seq, data_state
FROM inspection_data;

-- Insurance combinations with the patient, the primary insurance and the four public money slots;
-- system names come from insurance_info by insurance number.
CREATE VIEW insurance_combi_search_view AS
SELECT ic.*,
       p.medical_no, (p.last_name || ' '::text) || p.first_name AS patient_name,
       pi.insurance_no,
       (SELECT ii.system_name FROM insurance_info ii WHERE ii.insurance_no = pi.insurance_no AND ii.data_state <> 9
        ORDER BY ii.application_start_date DESC LIMIT 1) AS system_name,
       pi.insurer_no, pi.insurer_first_name, pi.insurer_last_name, pi.family, pi.rate, pi.insurance_code, pi.insurance_num,
       pm1.public_no AS public_no1,
       (SELECT ii.system_name FROM insurance_info ii WHERE ii.insurance_no = pm1.public_no AND ii.data_state <> 9
        ORDER BY ii.application_start_date DESC LIMIT 1) AS system_name1,
       pm1.burden_no AS burden_no1, pm1.recipient_no AS recipient_no1, pm1.application_start_date AS app_start_date,
       pm2.public_no AS public_no2,
       (SELECT ii.system_name FROM insurance_info ii WHERE ii.insurance_no = pm2.public_no AND ii.data_state <> 9
        ORDER BY ii.application_start_date DESC LIMIT 1) AS system_name2,
       pm2.burden_no AS burden_no2, pm2.recipient_no AS recipient_no2,
       pm3.public_no AS public_no3,
       (SELECT ii.system_name FROM insurance_info ii WHERE ii.insurance_no = pm3.public_no AND ii.data_state <> 9
        ORDER BY ii.application_start_date DESC LIMIT 1) AS system_name3,
       pm3.burden_no AS burden_no3, pm3.recipient_no AS recipient_no3,
       pm4.public_no AS public_no4,
       (SELECT ii.system_name FROM insurance_info ii WHERE ii.insurance_no = pm4.public_no AND ii.data_state <> 9
        ORDER BY ii.application_start_date DESC LIMIT 1) AS system_name4,
       pm4.burden_no AS burden_no4, pm4.recipient_no AS recipient_no4,
       (p.last_name_kana || ' '::text) || p.first_name_kana AS patient_name_kana,
       p.marriage_flag, p.birth_name, p.receipt_name, p.sex_kbn, p.birth_date, p.age,
       p.home_phone, p.contactable_home_phone_flag, p.mobile_phone, p.contactable_mobile_phone_flag,
       p.fax, p.contactable_fax_flag, p.call_by_kbn, p.call_by_memo,
       p.mail_personal, p.mail_personal_allowed_flag, p.mail_mobile, p.mail_mobile_allowed_flag,
       p.zip_code_home, p.address_home1, p.address_home2, p.dm_home_flag,
       p.other_name, p.zip_code_other, p.address_other1, p.address_other2, p.dm_other_flag,
       p.first_visit_date, p.precautions, gp.gpcode_name AS occupation_name,
       p.death_flag, p.death_date, p.point_member_flag,
       (pt.last_name || ' '::text) || pt.first_name AS introduce_name,
       sp1.special_note_name AS special_name1, sp2.special_note_name AS special_name2, sp3.special_note_name AS special_name3,
       p.height, p.weight, p.blood_rhway_kbn, p.blood_abway_kbn,
       p.smoking_flag, p.smoking_detail, p.drinking_flag, p.drinking_detail,
       it1.infection_name AS infection_name1, it2.infection_name AS infection_name2, it3.infection_name AS infection_name3,
       al1.infection_name AS allergy_name1, al2.infection_name AS allergy_name2, al3.infection_name AS allergy_name3,
       p.infection_remarks, p.medical_history,
       p.other_clinic_time_1, p.other_clinic_content_1, p.other_clinic_time_2, p.other_clinic_content_2,
       sj1.staff_job_name AS staff_job_name1, st1.staff_name AS staff_name1,
       sj2.staff_job_name AS staff_job_name2, st2.staff_name AS staff_name2,
       p.reception_date, COALESCE(pc.member_id, 0) AS patient_pconnect_id, pc.create_date AS patient_pconnect_create_date
FROM insurance_combi ic
LEFT JOIN patient p ON p.patient_id = ic.patient_id
LEFT JOIN patient_insurance pi ON pi.patient_insurance_id = ic.primary_patient_insurance_id
LEFT JOIN patient_public_money pm1 ON pm1.patient_public_money_id = ic.patient_public_money_id1
LEFT JOIN patient_public_money pm2 ON pm2.patient_public_money_id = ic.patient_public_money_id2
LEFT JOIN patient_public_money pm3 ON pm3.patient_public_money_id = ic.patient_public_money_id3
LEFT JOIN patient_public_money pm4 ON pm4.patient_public_money_id = ic.patient_public_money_id4
LEFT JOIN gpcode gp ON gp.gpcode_id = p.occupation_id
LEFT JOIN patient pt ON pt.patient_id = p.introduce_id
LEFT JOIN special_note sp1 ON sp1.special_note_id = p.special_id1
LEFT JOIN special_note sp2 ON sp2.special_note_id = p.special_id2
LEFT JOIN special_note sp3 ON sp3.special_note_id = p.special_id3
LEFT JOIN infection it1 ON it1.infection_id = p.infection_id1
LEFT JOIN infection it2 ON it2.infection_id = p.infection_id2
LEFT JOIN infection it3 ON it3.infection_id = p.infection_id3
LEFT JOIN infection al1 ON al1.infection_id = p.allergy_id1
LEFT JOIN infection al2 ON al2.infection_id = p.allergy_id2
LEFT JOIN infection al3 ON al3.infection_id = p.allergy_id3
LEFT JOIN staff_job sj1 ON sj1.staff_job_id = p.staff_job_1
LEFT JOIN staff st1 ON st1.staff_id = p.staff_id1
LEFT JOIN staff_job sj2 ON sj2.staff_job_id = p.staff_job_2
LEFT JOIN staff st2 ON st2.staff_id = p.staff_id2
LEFT JOIN patient_pconnect pc ON pc.patient_id = p.patient_id AND pc.data_state <> 9;

CREATE VIEW insurance_combi_view AS
SELECT ic.*,
       p.medical_no,
       pi.insurance_no AS primary_insurance_no, pi.insurer_no AS primary_insurer_no,
       pi.insurer_first_name AS primary_insurer_first_name, pi.insurer_last_name AS primary_insurer_last_name,
       pi.family AS primary_family, pi.rate AS primary_rate,
       pi.insurance_code AS primary_insurance_code, pi.insurance_num AS primary_insurance_num,
       pm1.public_no AS public_no1, pm1.payment AS payment1, pm1.burden_no AS burden_no1, pm1.recipient_no AS recipient_no1,
       pm1.rate AS rate1, pm1.upper_amount AS upper_amount1,
       pm2.public_no AS public_no2, pm2.payment AS payment2, pm2.burden_no AS burden_no2, pm2.recipient_no AS recipient_no2,
       pm2.rate AS rate2, pm2.upper_amount AS upper_amount2,
       pm3.public_no AS public_no3, pm3.payment AS payment3, pm3.burden_no AS burden_no3, pm3.recipient_no AS recipient_no3,
       pm3.rate AS rate3, pm3.upper_amount AS upper_amount3,
       pm4.public_no AS public_no4, pm4.payment AS payment4, pm4.burden_no AS burden_no4, pm4.recipient_no AS recipient_no4,
       pm4.rate AS rate4, pm4.upper_amount AS upper_amount4
FROM insurance_combi ic
LEFT JOIN patient p ON p.patient_id = ic.patient_id
LEFT JOIN patient_insurance pi ON pi.patient_insurance_id = ic.primary_patient_insurance_id
LEFT JOIN patient_public_money pm1 ON pm1.patient_public_money_id = ic.patient_public_money_id1
LEFT JOIN patient_public_money pm2 ON pm2.patient_public_money_id = ic.patient_public_money_id2
LEFT JOIN patient_public_money pm3 ON pm3.patient_public_money_id = ic.patient_public_money_id3
LEFT JOIN patient_public_money pm4 ON pm4.patient_public_money_id = ic.patient_public_money_id4;

CREATE VIEW interview_sheet_search_view AS
SELECT s.interview_sheet_id, s.patient_no AS patient_id,
       p.medical_no, (p.last_name || ' '::text) || p.first_name AS patient_name,
       s.recording_date, s.memo,
       s.base_id, s.create_date, s.create_user_id, s.update_date, s.update_user_id, s.data_state
FROM interview_sheet s
LEFT JOIN patient p ON p.patient_id = s.patient_no;
