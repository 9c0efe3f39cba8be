-- Tables of group d (Managers Report_template .. Yohoyoryo_stage2_view)

CREATE TABLE report_template (
    report_template_id serial PRIMARY KEY,
    report_template_name text,
    institution_id integer,
    zipcode text,
    address1 text,
    address2 text,
    doctor text,
    name_title_kbn integer,
    diseasename text,
    record text,
    remarks text,
    seq integer,
    services text,
    content text,
    institution_name text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE reservation (
    reservation_id serial PRIMARY KEY,
    patient_id integer,
    reservation_date timestamp,
    advertise_id integer,
    cancel_reason text,
    remarks text,
    age integer,
    online_reservation_memo text,
    send_mail_flag integer,
    next_reserve_force_treatment_flag integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    seq integer
);

CREATE TABLE reservation_layout (
    reservation_layout_id serial PRIMARY KEY,
    reservation_layout_name text,
    seq integer,
    expire_date timestamp,
    fixed_layout smallint,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE reservation_layout_item (
    reservation_layout_item_id serial PRIMARY KEY,
    reservation_layout_id integer,
    exam_room_id integer,
    item_show_flag1 smallint,
    item_show_flag2 smallint,
    item_show_flag3 smallint,
    item_show_flag4 smallint,
    item_show_flag5 smallint,
    item_show_flag6 smallint,
    item_show_flag7 smallint,
    item_show_flag8 smallint,
    item_show_flag9 smallint,
    item_show_flag10 smallint,
    item_show_flag11 smallint,
    item_show_flag12 smallint,
    item_show_flag13 smallint,
    item_show_flag14 smallint,
    item_show_flag15 smallint,
    item_show_flag16 smallint,
    item_show_flag17 smallint,
    item_show_flag18 smallint,
    item_show_flag19 smallint,
    item_show_flag20 smallint,
    view_mode integer,
    zero_suppression_flg smallint,
    item_seq1 integer,
    item_seq2 integer,
    item_seq3 integer,
    item_seq4 integer,
    item_seq5 integer,
    item_seq6 integer,
    item_seq7 integer,
    item_seq8 integer,
    item_seq9 integer,
    item_seq10 integer,
    item_seq11 integer,
    item_seq12 integer,
    item_seq13 integer,
    item_seq14 integer,
    item_seq15 integer,
    item_seq16 integer,
    item_seq17 integer,
    item_seq18 integer,
    item_seq19 integer,
    item_seq20 integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    room_id integer
);

CREATE TABLE reservation_line (
    reservation_line_id serial PRIMARY KEY,
    reservation_id integer,
    reservation_date timestamp,
    medical_item_kbn integer,
    treatment_id integer,
    course_id integer,
    actions_id integer,
    room_id integer,
    treatment_staff_id integer,
    start_time text,
    end_time text,
    cancel_flag smallint,
    cancel_date timestamp,
    current_status_id integer,
    accept_time timestamp,
    accept_seq integer,
    course_account_kbn integer,
    update_flag smallint,
    treatment_start_time timestamp,
    treatment_end_time timestamp,
    account_time timestamp,
    online_reservation_id integer,
    online_reservation_check_flag smallint,
    comment text,
    accept_time2 timestamp,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE reservation_status (
    reservation_status_id serial PRIMARY KEY,
    reservation_status_name text,
    back_color integer,
    delete_flag smallint,
    seq integer,
    expire_date timestamp,
    status_change smallint,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE reserve_remark_item (
    item_id serial PRIMARY KEY,
    caption text,
    itemtype integer,
    expire_date timestamp,
    seq integer,
    height integer,
    treatment_id integer,
    actions_id integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE reserve_remark_item_user (
    item_user_id serial PRIMARY KEY,
    item_id integer,
    seq integer,
    patient_id integer,
    reservation_id integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE reserve_remark_option (
    option_id serial PRIMARY KEY,
    item_id integer,
    caption text,
    expire_date timestamp,
    seq integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE reserve_remark_value (
    value_id serial PRIMARY KEY,
    item_id integer,
    option_id integer,
    checked integer,
    text_value text,
    patient_id integer,
    reservation_id integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE revolt1 (
    henkou_kbn text,
    master_code1 text,
    master_name1 text,
    master_code2 text,
    master_name2 text,
    revolt_kbn text,
    special_case text,
    other1 text,
    henkou_date text,
    haishi_date text,
    start_date timestamp,
    end_date timestamp,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (master_code1, master_code2, start_date)
);

CREATE TABLE revolt1_user (
    revolt_user_id serial PRIMARY KEY,
    henkou_kbn text,
    master_code1 text,
    master_name1 text,
    master_code2 text,
    master_name2 text,
    revolt_kbn text,
    special_case text,
    other1 text,
    henkou_date text,
    haishi_date text,
    start_date timestamp,
    end_date timestamp,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE revolt2 (
    henkou_kbn text,
    master_code1 text,
    master_name1 text,
    master_code2 text,
    master_name2 text,
    revolt_kbn text,
    special_case text,
    other1 text,
    henkou_date text,
    haishi_date text,
    start_date timestamp,
    end_date timestamp,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (master_code1, master_code2, start_date)
);

CREATE TABLE revolt2_user (
    revolt2_user_id serial PRIMARY KEY,
    revolt2_user_group_id integer,
    revolt2_user_group_name text,
    master_code text,
    master_name text,
    santeikanousuu integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE revolt3 (
    henkou_kbn text,
    master_code1 text,
    master_name1 text,
    master_code2 text,
    master_name2 text,
    revolt_kbn text,
    special_case text,
    other1 text,
    henkou_date text,
    haishi_date text,
    start_date timestamp,
    end_date timestamp,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (master_code1, master_code2, start_date)
);

CREATE TABLE revolt4 (
    henkou_kbn text,
    master_code1 text,
    master_name1 text,
    master_code2 text,
    master_name2 text,
    revolt_kbn text,
    special_case text,
    other1 text,
    henkou_date text,
    haishi_date text,
    start_date timestamp,
    end_date timestamp,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (master_code1, master_code2, start_date)
);

CREATE TABLE ryoho (
    ryoho_code text,
    ryoho_mei text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE saler (
    saler_id serial PRIMARY KEY,
    saler_name text,
    zipcode text,
    address1 text,
    address2 text,
    phone text,
    fax text,
    charge_section text,
    charge_name text,
    email_address text,
    remark text,
    seq integer,
    expire_date timestamp,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE sales_target (
    sales_target_id serial PRIMARY KEY,
    accounting_unit_id integer,
    month text,
    sales_target_amount numeric,
    reservation_amount_day1 numeric,
    reservation_amount_day2 numeric,
    reservation_amount_day3 numeric,
    reservation_amount_day4 numeric,
    reservation_amount_day5 numeric,
    reservation_amount_day6 numeric,
    reservation_amount_day7 numeric,
    reservation_amount_day8 numeric,
    reservation_amount_day9 numeric,
    reservation_amount_day10 numeric,
    reservation_amount_day11 numeric,
    reservation_amount_day12 numeric,
    reservation_amount_day13 numeric,
    reservation_amount_day14 numeric,
    reservation_amount_day15 numeric,
    reservation_amount_day16 numeric,
    reservation_amount_day17 numeric,
    reservation_amount_day18 numeric,
    reservation_amount_day19 numeric,
    reservation_amount_day20 numeric,
    reservation_amount_day21 numeric,
    reservation_amount_day22 numeric,
    reservation_amount_day23 numeric,
    reservation_amount_day24 numeric,
    reservation_amount_day25 numeric,
    reservation_amount_day26 numeric,
    reservation_amount_day27 numeric,
    reservation_amount_day28 numeric,
    reservation_amount_day29 numeric,
    reservation_amount_day30 numeric,
    reservation_amount_day31 numeric,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE schedule_web (
    staff_id serial,
    schedule_date timestamp,
    status_text text,
    remarks text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (staff_id, schedule_date)
);

CREATE TABLE schemamst (
    schema_id integer PRIMARY KEY,
    thumbnail_id integer,
    tag text,
    label text,
    schema_tag_id integer,
    extra_path text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE search_string (
    search_string_id serial PRIMARY KEY,
    app_kbn integer,
    user_id integer,
    search_name text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE sentmail (
    sentmail_id serial PRIMARY KEY,
    patient_id integer,
    reservation_date timestamp,
    category integer,
    subject text,
    body_mail text,
    to_address text,
    from_address text,
    scheduled_date timestamp,
    sent_date timestamp,
    state integer,
    error_text text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE server_info (
    server_info_id serial PRIMARY KEY,
    server_info_name text,
    db_dsn text,
    db_server text,
    db_name text,
    db_port integer,
    db_uid text,
    db_pwd text,
    cachedir text,
    endpoint_address text,
    seq integer,
    extra_path text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE shift (
    shift_id serial PRIMARY KEY,
    shift_name text,
    short_name text,
    start_time text,
    end_time text,
    back_color integer,
    fore_color integer,
    seq integer,
    expire_date timestamp,
    accounting_unit_id integer,
    ex_base_id integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE short_code (
    short_code_id serial PRIMARY KEY,
    short_code text,
    master_code text,
    master_kind text,
    division_code text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE smtp_settings (
    smtp_settings_id serial PRIMARY KEY,
    host text,
    port integer,
    from_address text,
    from_displayname text,
    subject_template text,
    body_template text,
    need_auth integer,
    user_name text,
    password text,
    dest_priority integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE soap_expression (
    expression_id serial PRIMARY KEY,
    soap_kbn integer,
    expression text,
    seq integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE special_note (
    special_note_id serial PRIMARY KEY,
    special_note_name text,
    symbol text,
    reservation_show_flag smallint,
    seq integer,
    expire_date timestamp,
    back_color integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE staff (
    staff_id serial PRIMARY KEY,
    staff_name text,
    short_name text,
    user_name text,
    password text,
    position_id integer,
    power_id integer,
    reservation_layout_id integer,
    madokuno text,
    mask_flag smallint,
    show_patient_form1 integer,
    show_patient_form2 integer,
    staff_name_kana text,
    seq integer,
    expire_date timestamp,
    img_comp_cols integer,
    img_comp_rows integer,
    back_color integer,
    fore_color integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE staff_job (
    staff_job_id serial PRIMARY KEY,
    staff_job_name text,
    short_name text,
    display_flag1 smallint,
    display_flag2 smallint,
    display_flag3 smallint,
    display_flag4 smallint,
    display_flag5 smallint,
    display_flag6 smallint,
    display_flag7 smallint,
    display_flag8 smallint,
    display_flag9 smallint,
    display_flag10 smallint,
    seq integer,
    expire_date timestamp,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE staff_login (
    staff_login_id serial PRIMARY KEY,
    staff_id integer,
    server_info_id integer,
    use_flag smallint,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE staff_shift (
    month text,
    data_id integer,
    shift_id_1 integer,
    shift_id_2 integer,
    shift_id_3 integer,
    shift_id_4 integer,
    shift_id_5 integer,
    shift_id_6 integer,
    shift_id_7 integer,
    shift_id_8 integer,
    shift_id_9 integer,
    shift_id_10 integer,
    shift_id_11 integer,
    shift_id_12 integer,
    shift_id_13 integer,
    shift_id_14 integer,
    shift_id_15 integer,
    shift_id_16 integer,
    shift_id_17 integer,
    shift_id_18 integer,
    shift_id_19 integer,
    shift_id_20 integer,
    shift_id_21 integer,
    shift_id_22 integer,
    shift_id_23 integer,
    shift_id_24 integer,
    shift_id_25 integer,
    shift_id_26 integer,
    shift_id_27 integer,
    shift_id_28 integer,
    shift_id_29 integer,
    shift_id_30 integer,
    shift_id_31 integer,
    seq integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (month, data_id)
);

CREATE TABLE staff_use_template (
    staff_id serial,
    template_id integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (staff_id, template_id)
);

CREATE TABLE stock_history (
    stock_history_id serial PRIMARY KEY,
    goods_id integer,
    inout_date timestamp,
    inout_kbn integer,
    order_count numeric,
    reason text,
    account_line_id integer,
    seq integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE supporting_master (
    henkou_kbn text,
    master_code text,
    master_name text,
    inclusive_unit1 integer,
    inclusive_group1 text,
    inclusive_unit2 integer,
    inclusive_group2 text,
    inclusive_unit3 integer,
    inclusive_group3 text,
    revolt_oneday text,
    revolt_month text,
    revolt_synchro text,
    revolt_week text,
    revolt_other1 text,
    revolt_other2 text,
    revolt_other3 integer,
    revolt_other4 text,
    revolt_other5 integer,
    revolt_other6 text,
    hosp text,
    calculate_limit text,
    other1 text,
    other2 text,
    other3 text,
    other4 text,
    henkou_date text,
    haishi_date text,
    start_date timestamp,
    end_date timestamp,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (master_code, start_date)
);

CREATE TABLE symptoms (
    symptoms_id serial PRIMARY KEY,
    patient_id integer,
    examination_month text,
    treatment_user_id integer,
    symptom_record_kbn text,
    symptom_record_value text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE symptom_template (
    symptom_template_id serial PRIMARY KEY,
    symptom_template_name text,
    symptom_record_kbn text,
    symptom_record_value text,
    seq integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE tani (
    tani_code text,
    tani_mei text,
    tani_kansan_keisu text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE tax (
    tax_id serial PRIMARY KEY,
    start_date timestamp,
    end_date timestamp,
    tax_kbn integer,
    tax_rate numeric,
    decimals_kbn integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE tekiorecelinklevel (
    wrd_wrd_code text,
    wrd_name text,
    wrd_rece_code text,
    wrd_rece_matching text,
    link_level text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE templatemst_v6 (
    template_code serial PRIMARY KEY,
    template_seq integer,
    template_name text,
    jpg_image_no integer,
    pnp_image_no integer,
    clinic_kb text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE tmp_price (
    tmp_price_id serial PRIMARY KEY,
    treatment_goods_kbn integer,
    treatment_goods_id integer,
    price numeric,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE todo (
    todo_id serial PRIMARY KEY,
    patient_id integer,
    todo_date timestamp,
    staff_id integer,
    content text,
    content_text text,
    priority_kbn integer,
    completion_flag smallint,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE tool_proffoodmst (
    code text,
    a_name text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE tooth_state (
    tooth_state_id serial PRIMARY KEY,
    tooth_state_kbn integer,
    tooth_state_code text,
    tooth_state_name text,
    seq integer,
    expire_date timestamp,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE toyokaisu (
    toyokaisu_code text,
    toyokaisu_mei text,
    toyokaisu_keisu text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE toyokeiro (
    toyokeiro_code text,
    toyokeiro_mei text,
    toyokeiro_daibunrui_code text,
    toyokeiro_daibunrui_mei text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE treatmentcheck (
    treatmentcheck_id serial PRIMARY KEY,
    patient_id integer,
    reservation_date timestamp,
    reservation_time timestamp,
    check_date timestamp,
    check_staff_id integer,
    remarks_payment text,
    exam_blood_reservation_date timestamp,
    exam_blood_reservation_time timestamp,
    exam_blood_bring_date timestamp,
    exam_blood_check_staff_id integer,
    exam_ns_reservation_date timestamp,
    exam_ns_reservation_time timestamp,
    exam_ns_bring_date timestamp,
    exam_ns_check_staff_id integer,
    exam_ecg_reservation_date timestamp,
    exam_ecg_reservation_time timestamp,
    exam_ecg_bring_date timestamp,
    exam_ecg_check_staff_id integer,
    exam_xp_reservation_date timestamp,
    exam_xp_reservation_time timestamp,
    exam_xp_bring_date timestamp,
    exam_xp_check_staff_id integer,
    exam_ct_reservation_date timestamp,
    exam_ct_reservation_time timestamp,
    exam_ct_bring_date timestamp,
    exam_ct_check_staff_id integer,
    model_requested_date timestamp,
    model_estimated_arrival_date timestamp,
    model_arrival_date timestamp,
    model_create_date timestamp,
    model_korea_requested_date timestamp,
    model_arrival_date_2 timestamp,
    remarks text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE treatmentcheck_line (
    treatmentcheck_line_id serial PRIMARY KEY,
    treatmentcheck_id integer,
    treatmentcheck_item_kbn integer,
    treatment_id integer,
    course_id integer,
    goods_id integer,
    actions_id integer,
    quantity numeric,
    amount numeric,
    no_tax_flag smallint,
    course_account_kbn integer,
    amount_before numeric,
    discount_rate numeric,
    discount_amount numeric,
    amount_other numeric,
    staff1_id integer,
    staff2_id integer,
    seq integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE treatmentcheck_payment (
    treatmentcheck_payment_id serial PRIMARY KEY,
    treatmentcheck_id integer,
    payment_method_kbn integer,
    payment_amount numeric,
    payment_date timestamp,
    completion_date timestamp,
    check_staff_id integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE treatment (
    treatment_id serial PRIMARY KEY,
    parent_treatment_id integer,
    treatment_name text,
    short_name text,
    insurance_flag smallint,
    document_id integer,
    price numeric,
    time text,
    course_flag smallint,
    course_count numeric,
    course_expire_kbn integer,
    course_expire_months integer,
    remarks text,
    remarks_text text,
    seq integer,
    expire_date timestamp,
    treatment_category_id integer,
    online_reservation_flag smallint,
    online_reservation_name text,
    reservation_mail_text text,
    cancel_mail_text text,
    announce_mail_text text,
    reserve_remark text,
    ex_base_id integer,
    accounting_unit_id integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    treatment_type integer
);

CREATE TABLE treatment_category (
    treatment_category_id serial PRIMARY KEY,
    treatment_category_name text,
    seq integer,
    expire_date timestamp,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE treatment_course (
    treatment_course_id serial PRIMARY KEY,
    treatment_id integer,
    count integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE treatment_room (
    treatment_room_id serial PRIMARY KEY,
    treatment_id integer,
    room_id integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE treatment_unit (
    treatment_unit_code text PRIMARY KEY,
    treatment_unit_name text,
    start_date timestamp,
    end_date timestamp,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE treatment_user (
    treatment_user_id serial PRIMARY KEY,
    treatment_user_name text,
    treatment_unit_code text,
    seq integer,
    expire_date timestamp,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE visit_history_common (
    visit_history_id serial PRIMARY KEY,
    patient_id integer,
    visit_date timestamp,
    visit_time text,
    account_id integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE web_input_type_master (
    input_type_id integer PRIMARY KEY,
    input_type_code text,
    input_type_name text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE web_interview_answer_header (
    answer_header_id integer PRIMARY KEY,
    question_header_id integer,
    version_id integer,
    patient_id integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer DEFAULT 0
);

CREATE TABLE web_interview_answer_line (
    answer_line_id integer PRIMARY KEY,
    answer_header_id integer,
    question_type_id integer,
    answer_content text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer DEFAULT 0
);

CREATE TABLE web_interview_question_header (
    question_header_id integer PRIMARY KEY,
    version_id integer,
    interview_name text,
    remarks text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer DEFAULT 0
);

CREATE TABLE web_interview_question_line (
    question_line_id integer PRIMARY KEY,
    question_header_id integer,
    version_id integer,
    question_type_id integer,
    question_name text,
    seq integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer DEFAULT 0
);

CREATE TABLE web_question_type_master (
    question_type_id integer PRIMARY KEY,
    question_name text,
    input_type_code text,
    value_master_kbn text,
    patient_teble_update_item text,
    ray_asw_break_flag text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE web_select_value_master (
    select_value_id integer PRIMARY KEY,
    question_type_id integer,
    question_line_id integer,
    select_value_name text,
    seq integer,
    patient_table_value integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE wrdtbl_j1_123 (
    wrd_wrd_code1 text,
    wrd_wrd_code2 text,
    wrd_wrd_code3 text,
    wrd_wrd_code text,
    wrd_name text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE yakgrp (
    yak_grp_code text,
    yak_toroku_code text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE yakka_drug_name_link (
    yakkakizyun_code text,
    drug_name_code text,
    start_date timestamp,
    end_date timestamp,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (yakkakizyun_code, start_date)
);

CREATE TABLE yjbunshono (
    yb_toroku_code text,
    yb_bunsho_no text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE yjrecelink (
    yrl_toroku_code text,
    yrl_rece_code text,
    yrl_ippan text,
    yrl_shohin text,
    yrl_kikaku text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE yohoyoryo_all (
    yoho_yjcode text,
    yoho_sikkan_code text,
    yoho_ryoho_kubun text,
    yoho_ryoho_code text,
    yoho_nenrei_taiju_menseki_kubun text,
    yoho_nenrei_kubun_code text,
    yoho_taiju_keisu text,
    yoho_taihyomenseki_keisu text,
    yoho_taihyomenseki_tani text,
    yoho_toyoryo_kubun text,
    yoho_toyokaisu_kubun_kagen text,
    yoho_toyokaisu_kubun_jogen text,
    yoho_toyokeiro1 text,
    yoho_toyokeiro2 text,
    yoho_toyokeiro3 text,
    yoho_toyokeiro4 text,
    yoho_toyokeiro5 text,
    yoho_toyokeiro6 text,
    yoho_toyokeiro7 text,
    yoho_toyotani text,
    yoho_toyosaishoyoryo text,
    yoho_toyotujoyoryo_saisho text,
    yoho_toyotujoyoryo_saidai text,
    yoho_toyosaidaiyoryo text,
    yoho_toyoshokiryo_saisho text,
    yoho_toyoshokiryo_saidai text,
    yoho_toyoijiryo_saisho text,
    yoho_toyoijiryo_saidai text,
    yoho_toyotani_sz text,
    yoho_toyosaishoyoryo_sz text,
    yoho_toyotujoyoryo_saisho_sz text,
    yoho_toyotujoyoryo_saidai_sz text,
    yoho_toyosaidaiyoryo_sz text,
    yoho_toyoshokiryo_saisho_sz text,
    yoho_toyoshokiryo_saidai_sz text,
    yoho_toyoijiryo_saisho_sz text,
    yoho_toyoijiryo_saidai_sz text,
    yoho_mujokentoyoryo_jogen_kubun text,
    yoho_mujokentoyoryo_jogen text,
    yoho_mujokentoyoryo_jogen_sz text,
    yoho_mujokentoyoryo__tani_kubun text,
    yoho_tujo_toyakunisu_jogen text,
    yoho_tujo_toyakunisu_kagen text,
    yoho_toyakunisu_jogen text,
    yoho_kyuyaku_nissu_kagen text,
    yoho_toyaku_kur_saisho text,
    yoho_toyaku_kur_saidai text,
    yoho_toyosokudo_kubun text,
    yoho_toyosokudo_jikan_keisu text,
    yoho_toyosokudo_jikan_keisu_tani text,
    yoho_toyosokudo_taiju_keisu text,
    yoho_toyosokudo_taiju_keisu_tani text,
    yoho_toyosokudo_taihyomenseki_keisu text,
    yoho_toyosokudo_taihyomenseki_keisu_tani text,
    yoho_tazai_heiyo_kubun text,
    yoho_tazai_heiyo_code1 text,
    yoho_tazai_heiyo_code2 text,
    yoho_tazai_heiyo_code3 text,
    yoho_tekigizogen_kubun text,
    yoho_setumei text,
    yoho_bikou text,
    yoho_kaitonichi_flag text,
    yoho_yobi_flag text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE yohoyoryo_stage2 (
    yjcode text,
    nenrei_saisho text,
    nenrei_saidai text,
    nichirei_saisho text,
    nichirei_saidai text,
    taiju_keisu text,
    taihyomenseki_keisu text,
    taihyomenseki_tani text,
    toyoryo_kubun text,
    toyokaisu_kagen text,
    toyokaisu_jogen text,
    toyokeiro_daibunrui_code text,
    toyokeiro text,
    toyotani text,
    toyosaishoyoryo text,
    toyotujoyoryo_saisho text,
    toyotujoyoryo_saidai text,
    toyosaidaiyoryo text,
    toyotani_sz text,
    toyosaishoyoryo_sz text,
    toyotujoyoryo_saisho_sz text,
    toyotujoyoryo_saidai_sz text,
    toyosaidaiyoryo_sz text,
    mujokentoyoryo_jogen_kubun text,
    mujokentoyoryo_jogen text,
    mujokentoyoryo_jogen_sz text,
    mujokentoyoryo_tani_kubun text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);
