-- Views of group d (after all tables; patient_search_view of group c must exist first)

-- treatment with the names of its parents before its own name
CREATE VIEW treatment_view AS
WITH RECURSIVE tn AS (
    SELECT treatment_id, treatment_name AS treatment_full_name
      FROM treatment
     WHERE parent_treatment_id = 0
    UNION ALL
    SELECT t.treatment_id, tn.treatment_full_name || ' ' || t.treatment_name
      FROM treatment t
      JOIN tn ON t.parent_treatment_id = tn.treatment_id
)
SELECT t.*, tn.treatment_full_name
  FROM treatment t
  LEFT JOIN tn ON tn.treatment_id = t.treatment_id;

-- reservation and reservation_line views (joins as in Reservation_search_view_and_Reservation_line_search_viewManager)
CREATE VIEW reservation_search_view AS
SELECT r.reservation_id, r.patient_id, p.medical_no, p.patient_name, r.reservation_date
    , r.advertise_id, ad.gpcode_name AS advertise_name, r.cancel_reason, r.remarks, r.age
    , p.patient_name_kana, p.marriage_flag, p.birth_name, p.receipt_name
    , p.sex_kbn, p.birth_date, p.home_phone, p.contactable_home_phone_flag, p.mobile_phone
    , p.contactable_mobile_phone_flag, p.fax, p.contactable_fax_flag, p.call_by_kbn, p.call_by_memo
    , p.mail_personal, p.mail_personal_allowed_flag, p.mail_mobile, p.mail_mobile_allowed_flag, p.zip_code_home
    , p.address_home1, p.address_home2, p.dm_home_flag, p.other_name, p.zip_code_other
    , p.address_other1, p.address_other2, p.dm_other_flag, p.first_visit_date, p.precautions
    , p.occupation_name, p.death_flag, p.death_date, p.point_member_flag, p.introduce_name
    , p.special_name1, p.special_name2, p.special_name3, p.height, p.weight
    , p.blood_rhway_kbn, p.blood_abway_kbn, p.smoking_flag, p.smoking_detail, p.drinking_flag
    , p.drinking_detail, p.infection_name1, p.infection_name2, p.infection_name3, p.allergy_name1
    , p.allergy_name2, p.allergy_name3, p.infection_remarks, p.medical_history, p.other_clinic_time_1
    , p.other_clinic_content_1, p.other_clinic_time_2, p.other_clinic_content_2, p.staff_job_name1, p.staff_name1
    , p.staff_job_name2, p.staff_name2, p.reception_date, p.patient_pconnect_id, p.patient_pconnect_create_date
    , r.base_id, r.create_date, r.create_user_id, r.update_date, r.update_user_id, r.data_state
  FROM reservation r
  LEFT JOIN patient_search_view p ON p.patient_id = r.patient_id
  LEFT JOIN gpcode ad ON ad.gpcode_id = r.advertise_id;

CREATE VIEW reservation_line_search_view AS
SELECT rl.reservation_line_id, rl.reservation_id, rl.online_reservation_id, rl.reservation_date, rl.medical_item_kbn
    , rl.treatment_id, rl.course_id, rl.actions_id, rl.room_id, rl.treatment_staff_id
    , rl.start_time, rl.end_time, rl.cancel_flag, rl.cancel_date, rl.current_status_id
    , rl.accept_time, rl.accept_seq, rl.course_account_kbn, rl.base_id, rl.create_date
    , rl.create_user_id, rl.update_date, rl.update_user_id, rl.data_state, rl.update_flag
    , rl.treatment_start_time, rl.treatment_end_time, rl.account_time
    , tr.treatment_full_name AS treatment_name, ac.actions_name, ro.gpcode_name AS room_name, st.staff_name AS treatment_staff_name
    , rs.reservation_status_name AS current_status_name
    , r.patient_id, r.advertise_id, r.cancel_reason, r.remarks, r.age, ad.gpcode_name AS advertise_name, p.medical_no
    , p.patient_name, p.patient_name_kana, p.marriage_flag, p.birth_name, p.receipt_name
    , p.sex_kbn, p.birth_date, p.home_phone, p.contactable_home_phone_flag, p.mobile_phone
    , p.contactable_mobile_phone_flag, p.fax, p.contactable_fax_flag, p.call_by_kbn, p.call_by_memo
    , p.mail_personal, p.mail_personal_allowed_flag, p.mail_mobile, p.mail_mobile_allowed_flag, p.zip_code_home
    , p.address_home1, p.address_home2, p.dm_home_flag, p.other_name, p.zip_code_other
    , p.address_other1, p.address_other2, p.dm_other_flag, p.first_visit_date, p.precautions
    , p.occupation_name, p.death_flag, p.death_date, p.point_member_flag, p.introduce_name
    , p.special_name1, p.special_name2, p.special_name3, p.height, p.weight
    , p.blood_rhway_kbn, p.blood_abway_kbn, p.smoking_flag, p.smoking_detail, p.drinking_flag
    , p.drinking_detail, p.infection_name1, p.infection_name2, p.infection_name3, p.allergy_name1
    , p.allergy_name2, p.allergy_name3, p.infection_remarks, p.medical_history, p.other_clinic_time_1
    , p.other_clinic_content_1, p.other_clinic_time_2, p.other_clinic_content_2, p.staff_job_name1, p.staff_name1
    , p.staff_job_name2, p.staff_name2, p.reception_date, p.patient_pconnect_id, p.patient_pconnect_create_date
  FROM reservation_line rl
  LEFT JOIN reservation r ON rl.reservation_id = r.reservation_id
  LEFT JOIN patient_search_view p ON p.patient_id = r.patient_id
  LEFT JOIN gpcode ad ON ad.gpcode_id = r.advertise_id
  LEFT JOIN treatment_view tr ON tr.treatment_id = rl.treatment_id
  LEFT JOIN actions ac ON ac.actions_id = rl.actions_id
  LEFT JOIN gpcode ro ON ro.gpcode_id = rl.room_id
  LEFT JOIN staff st ON st.staff_id = rl.treatment_staff_id
  LEFT JOIN reservation_status rs ON rs.reservation_status_id = rl.current_status_id;

-- one row per reservation_line with its reservation; account_flag is 1 while a live account_line points at the line
CREATE VIEW reservation_view AS
SELECT r.reservation_id, r.patient_id, r.reservation_date, r.advertise_id, ad.gpcode_name AS advertise_name
    , r.cancel_reason, r.remarks, r.online_reservation_memo
    , rl.reservation_line_id, rl.medical_item_kbn, rl.treatment_id, tr.treatment_full_name AS treatment_name
    , rl.course_id, rl.actions_id, ac.actions_name, rl.room_id, ro.gpcode_name AS room_name
    , rl.treatment_staff_id, st.staff_name AS treatment_staff_name, rl.start_time, rl.end_time
    , rl.cancel_flag, rl.cancel_date, rl.current_status_id, rs.reservation_status_name AS current_status_name
    , rl.accept_time, rl.accept_seq, rl.course_account_kbn
    , CASE WHEN EXISTS (SELECT 1 FROM account_line al
                         WHERE al.reservation_line_id = rl.reservation_line_id AND al.data_state <> 9)
           THEN 1 ELSE 0 END AS account_flag
    , rl.treatment_start_time, rl.treatment_end_time, rl.account_time, rl.online_reservation_id
    , p.reception_date, rl.online_reservation_check_flag, ac.video_chat_flag
    , rl.base_id, rl.create_date, rl.create_user_id, rl.update_date, rl.update_user_id, rl.data_state
  FROM reservation_line rl
  JOIN reservation r ON r.reservation_id = rl.reservation_id
  LEFT JOIN patient p ON p.patient_id = r.patient_id
  LEFT JOIN gpcode ad ON ad.gpcode_id = r.advertise_id
  LEFT JOIN treatment_view tr ON tr.treatment_id = rl.treatment_id
  LEFT JOIN actions ac ON ac.actions_id = rl.actions_id
  LEFT JOIN gpcode ro ON ro.gpcode_id = rl.room_id
  LEFT JOIN staff st ON st.staff_id = rl.treatment_staff_id
  LEFT JOIN reservation_status rs ON rs.reservation_status_id = rl.current_status_id;

CREATE VIEW reservation_calendar_view AS
SELECT r.reservation_id, r.patient_id, r.reservation_date, r.advertise_id, ad.gpcode_name AS advertise_name
    , r.cancel_reason, r.remarks, r.online_reservation_memo
    , rl.reservation_line_id, rl.medical_item_kbn, rl.treatment_id, tr.treatment_full_name AS treatment_name
    , rl.course_id, rl.actions_id, ac.actions_name, rl.room_id, ro.gpcode_name AS room_name
    , rl.treatment_staff_id, st.staff_name AS treatment_staff_name, rl.start_time, rl.end_time
    , rl.cancel_flag, rl.cancel_date, rl.current_status_id, rs.reservation_status_name AS current_status_name
    , rl.accept_time, rl.accept_seq, rl.course_account_kbn
    , rl.treatment_start_time, rl.treatment_end_time, rl.account_time, rl.online_reservation_id
    , p.reception_date, rl.online_reservation_check_flag
    , p.medical_no, p.first_name, p.last_name, p.first_name_kana, p.last_name_kana, p.birth_date, p.age
    , p.special_id1, p.special_id2, p.special_id3, p.infection_id1, p.infection_id2, p.infection_id3
    , p.allergy_id1, p.allergy_id2, p.allergy_id3, rl.accept_time2, ac.video_chat_flag
    , CASE WHEN EXISTS (SELECT 1 FROM account_line al
                         WHERE al.reservation_line_id = rl.reservation_line_id AND al.data_state <> 9)
           THEN 1 ELSE 0 END AS account_flag
    , rl.base_id, rl.create_date, rl.create_user_id, rl.update_date, rl.update_user_id, rl.data_state
  FROM reservation_line rl
  JOIN reservation r ON r.reservation_id = rl.reservation_id
  LEFT JOIN patient p ON p.patient_id = r.patient_id
  LEFT JOIN gpcode ad ON ad.gpcode_id = r.advertise_id
  LEFT JOIN treatment_view tr ON tr.treatment_id = rl.treatment_id
  LEFT JOIN actions ac ON ac.actions_id = rl.actions_id
  LEFT JOIN gpcode ro ON ro.gpcode_id = rl.room_id
  LEFT JOIN staff st ON st.staff_id = rl.treatment_staff_id
  LEFT JOIN reservation_status rs ON rs.reservation_status_id = rl.current_status_id;

-- start of each reservation_line: its date plus its start_time ('HH:MM')
CREATE VIEW reservation_start_view AS
SELECT r.patient_id, rl.reservation_id, rl.online_reservation_id
    , rl.reservation_date + CASE WHEN rl.start_time ~ '^[0-9]{1,2}:[0-9]{2}' THEN rl.start_time::interval
                                 ELSE interval '0' END AS reservation_start_date
    , rl.data_state
  FROM reservation_line rl
  JOIN reservation r ON r.reservation_id = rl.reservation_id;

-- responses (Enums.ResponseKbn): 1 contact, 2 reservation line, 3 account line
CREATE VIEW response_analysis_view AS
SELECT x.response_kbn, x.patient_id, x.response_date, x.advertise_id, x.response_data_id
    , x.treatment_id, t.parent_treatment_id, p.zip_code_home, x.age, po.code, po.pref, po.city, x.data_state
  FROM (SELECT 1 AS response_kbn, c.patient_id, c.contact_date AS response_date, c.advertise_id
             , c.contact_id AS response_data_id, c.treatment_id, c.age, c.data_state
          FROM contact c
        UNION ALL
        SELECT 2, r.patient_id, rl.reservation_date, r.advertise_id
             , rl.reservation_line_id, rl.treatment_id, r.age, rl.data_state
          FROM reservation_line rl
          JOIN reservation r ON r.reservation_id = rl.reservation_id
        UNION ALL
        SELECT 3, a.patient_id, a.pay_date, a.advertise_id
             , al.account_line_id, al.treatment_id, a.age, al.data_state
          FROM account_line al
          JOIN account a ON a.account_id = al.account_id) x
  LEFT JOIN patient p ON p.patient_id = x.patient_id
  LEFT JOIN treatment t ON t.treatment_id = x.treatment_id
  LEFT JOIN (SELECT DISTINCT postal_new, code, pref, city FROM postal WHERE data_state <> 9) po
         ON po.postal_new = replace(p.zip_code_home, '-', '');

-- staff_shift (one row per staff and month 'yyyyMM') as one row per day with a shift; date is 'yyyyMMdd'
CREATE VIEW staff_shift_view AS
SELECT data_id, date, shift_id, data_state
  FROM (SELECT ss.data_id, ss.month || lpad(d.day::text, 2, '0') AS date
             , (ARRAY[ss.shift_id_1, ss.shift_id_2, ss.shift_id_3, ss.shift_id_4, ss.shift_id_5, ss.shift_id_6
                    , ss.shift_id_7, ss.shift_id_8, ss.shift_id_9, ss.shift_id_10, ss.shift_id_11, ss.shift_id_12
                    , ss.shift_id_13, ss.shift_id_14, ss.shift_id_15, ss.shift_id_16, ss.shift_id_17, ss.shift_id_18
                    , ss.shift_id_19, ss.shift_id_20, ss.shift_id_21, ss.shift_id_22, ss.shift_id_23, ss.shift_id_24
                    , ss.shift_id_25, ss.shift_id_26, ss.shift_id_27, ss.shift_id_28, ss.shift_id_29, ss.shift_id_30
                    , ss.shift_id_31])[d.day] AS shift_id
             , ss.data_state
          FROM staff_shift ss
         CROSS JOIN generate_series(1, 31) AS d(day)) v
 WHERE shift_id <> 0;

CREATE VIEW shift_view AS
SELECT v.data_id, v.shift_id, to_date(v.date, 'YYYYMMDD')::timestamp AS start_date
    , to_date(v.date, 'YYYYMMDD')::timestamp AS end_date, v.data_state
  FROM staff_shift_view v;

CREATE VIEW todo_search_view AS
SELECT t.todo_id, t.patient_id, p.medical_no, p.patient_name, t.todo_date, t.staff_id, s.staff_name
    , t.content, t.content_text, t.priority_kbn, t.completion_flag
    , p.patient_name_kana, p.marriage_flag, p.birth_name, p.receipt_name
    , p.sex_kbn, p.birth_date, p.age, p.home_phone, p.contactable_home_phone_flag, p.mobile_phone
    , p.contactable_mobile_phone_flag, p.fax, p.contactable_fax_flag, p.call_by_kbn, p.call_by_memo
    , p.mail_personal, p.mail_personal_allowed_flag, p.mail_mobile, p.mail_mobile_allowed_flag, p.zip_code_home
    , p.address_home1, p.address_home2, p.dm_home_flag, p.other_name, p.zip_code_other
    , p.address_other1, p.address_other2, p.dm_other_flag, p.first_visit_date, p.precautions
    , p.occupation_name, p.death_flag, p.death_date, p.point_member_flag, p.introduce_name
    , p.special_name1, p.special_name2, p.special_name3, p.height, p.weight
    , p.blood_rhway_kbn, p.blood_abway_kbn, p.smoking_flag, p.smoking_detail, p.drinking_flag
    , p.drinking_detail, p.infection_name1, p.infection_name2, p.infection_name3, p.allergy_name1
    , p.allergy_name2, p.allergy_name3, p.infection_remarks, p.medical_history, p.other_clinic_time_1
    , p.other_clinic_content_1, p.other_clinic_time_2, p.other_clinic_content_2, p.staff_job_name1, p.staff_name1
    , p.staff_job_name2, p.staff_name2, p.reception_date, p.patient_pconnect_id, p.patient_pconnect_create_date
    , t.base_id, t.create_date, t.create_user_id, t.update_date, t.update_user_id, t.data_state
  FROM todo t
  LEFT JOIN patient_search_view p ON p.patient_id = t.patient_id
  LEFT JOIN staff s ON s.staff_id = t.staff_id;

-- drug master views: drug_code is the YJ registration code, drug_name comes from yjrecelink
CREATE VIEW sex_kinki_view AS
SELECT yb.yb_toroku_code AS drug_code, yl.yrl_shohin AS drug_name, ag.sex_distinction, k.kwd_prm_code, yb.data_state
  FROM yjbunshono yb
  JOIN kwdidx_l1 k ON k.kwd_bunsho_no = yb.yb_bunsho_no AND k.data_state <> 9
  JOIN agetbl ag ON ag.wrd_code = k.kwd_wrd_code AND ag.data_state <> 9
  LEFT JOIN yjrecelink yl ON yl.yrl_toroku_code = yb.yb_toroku_code AND yl.data_state <> 9
 WHERE ag.sex_distinction IS NOT NULL;

CREATE VIEW sougo_sayou_check_view AS
SELECT yb.yb_toroku_code AS yrl_toroku_code_oya, yl1.yrl_shohin AS yrl_shohin_oya
    , yg.yak_toroku_code AS yrl_toroku_code_ko, yl2.yrl_shohin AS yrl_shohin_ko, ri.ri_prm_code, ri.data_state
  FROM rcpidx ri
  JOIN yjbunshono yb ON yb.yb_bunsho_no = ri.ri_own_bunsho AND yb.data_state <> 9
  JOIN yakgrp yg ON yg.yak_grp_code = ri.ri_grp_code AND yg.data_state <> 9
  LEFT JOIN yjrecelink yl1 ON yl1.yrl_toroku_code = yb.yb_toroku_code AND yl1.data_state <> 9
  LEFT JOIN yjrecelink yl2 ON yl2.yrl_toroku_code = yg.yak_toroku_code AND yl2.data_state <> 9;

-- indication words of each drug (kwdidx_j1_123) and their receipt codes; link_level 1 main (shu), 2 sub (jyu)
CREATE VIEW tekio_rece_shu_view AS
SELECT yb.yb_toroku_code AS drug_code, t.wrd_rece_code AS wrd_rece_code_shu
    , t.wrd_rece_matching AS wrd_rece_matching_shu, t.data_state
  FROM yjbunshono yb
  JOIN kwdidx_j1_123 kj ON kj.bun_no = yb.yb_bunsho_no AND kj.data_state <> 9
  JOIN tekiorecelinklevel t ON t.wrd_wrd_code = kj.kwd_wrd_code AND t.link_level = '1' AND t.data_state <> 9
 WHERE yb.data_state <> 9;

CREATE VIEW tekio_rece_link_level_view AS
SELECT yb.yb_toroku_code AS drug_code, t1.wrd_rece_code AS wrd_rece_code_shu, t2.wrd_rece_code AS wrd_rece_code_jyu
    , t1.wrd_rece_matching AS wrd_rece_matching_shu, t2.wrd_rece_matching AS wrd_rece_matching_jyu, t1.data_state
  FROM yjbunshono yb
  JOIN kwdidx_j1_123 kj ON kj.bun_no = yb.yb_bunsho_no AND kj.data_state <> 9
  JOIN tekiorecelinklevel t1 ON t1.wrd_wrd_code = kj.kwd_wrd_code AND t1.link_level = '1' AND t1.data_state <> 9
  LEFT JOIN tekiorecelinklevel t2 ON t2.wrd_wrd_code = kj.kwd_wrd_code AND t2.link_level = '2' AND t2.data_state <> 9
 WHERE yb.data_state <> 9;

CREATE VIEW yohoyoryo_all_view AS
SELECT y.yoho_yjcode AS drug_code, yl.yrl_shohin AS drug_name
    , y.yoho_nenrei_taiju_menseki_kubun, y.yoho_nenrei_kubun_code, n.nenrei_kubun_mei
    , n.nenrei_kubun_nenrei_kansan_saisho, n.nenrei_kubun_nenrei_kansan_saidai
    , n.nenrei_kubun_nissu_kansan_saisho, n.nenrei_kubun_nissu_kansa_saidai
    , y.yoho_taiju_keisu, y.yoho_taihyomenseki_keisu, y.yoho_toyoryo_kubun, y.yoho_toyokaisu_kubun_jogen
    , k.toyokaisu_mei, k.toyokaisu_keisu, y.yoho_toyakunisu_jogen, ta.tani_mei, tz.tani_mei AS tani_mei_sz
    , y.yoho_toyosaidaiyoryo_sz, y.yoho_mujokentoyoryo_jogen_kubun, y.yoho_mujokentoyoryo_jogen_sz, y.data_state
  FROM yohoyoryo_all y
  LEFT JOIN yjrecelink yl ON yl.yrl_toroku_code = y.yoho_yjcode AND yl.data_state <> 9
  LEFT JOIN nenreikubun n ON n.nenrei_kubun_code = y.yoho_nenrei_kubun_code AND n.data_state <> 9
  LEFT JOIN toyokaisu k ON k.toyokaisu_code = y.yoho_toyokaisu_kubun_jogen AND k.data_state <> 9
  LEFT JOIN tani ta ON ta.tani_code = y.yoho_toyotani AND ta.data_state <> 9
  LEFT JOIN tani tz ON tz.tani_code = y.yoho_toyotani_sz AND tz.data_state <> 9;

CREATE VIEW yohoyoryo_stage2_view AS
SELECT s.yjcode AS drug_code, yl.yrl_shohin AS drug_name, s.nenrei_saisho, s.nenrei_saidai
    , s.taiju_keisu, s.taihyomenseki_keisu, s.toyoryo_kubun, s.toyokaisu_jogen, tz.tani_mei AS tani_mei_sz
    , s.toyosaidaiyoryo_sz, s.mujokentoyoryo_jogen_kubun, s.mujokentoyoryo_jogen_sz, s.data_state
  FROM yohoyoryo_stage2 s
  LEFT JOIN yjrecelink yl ON yl.yrl_toroku_code = s.yjcode AND yl.data_state <> 9
  LEFT JOIN tani tz ON tz.tani_code = s.toyotani_sz AND tz.data_state <> 9;
