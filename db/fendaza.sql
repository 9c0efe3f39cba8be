-- FENDAZA database: the tables, sequences and views that the Managers' SQL runs on (PostgreSQL 15).
-- Utility.ToSqlValue doubles backslashes in strings; PostgreSQL reads them back as one only with
-- standard_conforming_strings off.
DO $$
BEGIN
  EXECUTE format('ALTER DATABASE %I SET standard_conforming_strings = off', current_database());
  EXECUTE format('ALTER DATABASE %I SET escape_string_warning = off', current_database());
END
$$;

-- Tables (Managers Accept .. Division_receipt_search_view).

CREATE TABLE accept (
    accept_id serial PRIMARY KEY,
    accept_time timestamp,
    accept_seq integer,
    patient_id integer,
    current_status_id integer,
    treatment_user_id integer,
    insurance_combi_id integer,
    remarks text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE accept_layout (
    accept_layout_id serial PRIMARY KEY,
    accept_layout_name text,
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
    seq integer,
    expire_date timestamp,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE accept_status (
    accept_status_id serial PRIMARY KEY,
    accept_status_name text,
    back_color integer,
    delete_flag smallint,
    seq integer,
    expire_date timestamp,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE account (
    account_id serial PRIMARY KEY,
    patient_id integer,
    pay_date timestamp,
    pay_time text,
    advertise_id integer,
    amount_total_at numeric,
    amount_total_tax numeric,
    amount_total numeric,
    amount_total_at_true numeric,
    amount_total_tax_true numeric,
    amount_total_true numeric,
    course_balance_total numeric,
    amount_deposit numeric,
    amount_receipt_uncollect numeric,
    amount_receipt_all numeric,
    amount_cash numeric,
    amount_point_appropriation numeric,
    amount_bank numeric,
    amount_deposit_appropriation_cash numeric,
    amount_deposit_appropriation_bank numeric,
    amount_deposit_appropriation_card numeric,
    amount_card_total numeric,
    uncollect_payment_date timestamp,
    amount_uncollect numeric,
    amount_pay_all numeric,
    point_add_flag smallint,
    introduce_point_flag smallint,
    insurance_kbn integer,
    tempreg_flag smallint,
    remarks text,
    age integer,
    accounting_unit_id integer,
    birthmonth_point_flag smallint,
    discount_id integer,
    print_receipt_flag smallint,
    online_payment_state integer,
    process_id text,
    process_pass text,
    amount_add_tax numeric,
    amount_cash_register numeric,
    amount_receipt_register numeric,
    change_register numeric,
    receipt_remarks text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE account_card (
    account_card_id serial PRIMARY KEY,
    account_id integer,
    pay_date timestamp,
    card_category_id integer,
    payment_type_id integer,
    amount_card numeric,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    seq integer
);

CREATE TABLE account_insurance (
    account_insurance_id serial PRIMARY KEY,
    patient_id integer,
    examination_date timestamp,
    treatment_user_id integer,
    seq integer,
    division_receipt_sum_id integer,
    medical_examination_score integer,
    medical_management_score integer,
    home_medical_score integer,
    medicine_score integer,
    injection_score integer,
    treatment_score integer,
    operation_score integer,
    esthesia_score integer,
    inspection_score integer,
    image_examination_score integer,
    rehabilitation_score integer,
    mental_score integer,
    radiation_score integer,
    pathology_examination_score integer,
    other_score integer,
    total_score integer,
    burden_amount numeric,
    insurance_combi_id integer,
    burden_rate integer,
    upper_amount numeric,
    no_demand_amount numeric,
    overpaying_amount numeric,
    own_expense_item_id1 integer,
    own_expense1 numeric,
    own_expense_no_tax_flag1 smallint,
    own_expense_item_id2 integer,
    own_expense2 numeric,
    own_expense_no_tax_flag2 smallint,
    own_expense_item_id3 integer,
    own_expense3 numeric,
    own_expense_no_tax_flag3 smallint,
    total_own_expense_at numeric,
    total_own_expense_tax numeric,
    total_own_expense numeric,
    remarks text,
    explaining text,
    demand_amount numeric,
    no_demand_recovery numeric,
    overpaying_repayment numeric,
    outstanding_recovery numeric,
    total_receipt_amount numeric,
    cash_amount numeric,
    total_card_amount numeric,
    outstanding_amount numeric,
    limit_amount_flg integer,
    total_payment_amount numeric,
    prescription_remarks text,
    amount_cash_register numeric,
    amount_receipt_register numeric,
    change_register numeric,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    bank_amount numeric
);

CREATE TABLE account_insurance_card (
    account_insurance_card_id serial PRIMARY KEY,
    account_insurance_id integer,
    pay_date timestamp,
    card_category_id integer,
    payment_type_id integer,
    amount_card numeric,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE account_layout (
    account_layout_id serial PRIMARY KEY,
    layout_kbn integer,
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
    item_show_flag21 smallint,
    item_show_flag22 smallint,
    item_show_flag23 smallint,
    item_show_flag24 smallint,
    item_show_flag25 smallint,
    item_show_flag26 smallint,
    item_show_flag27 smallint,
    item_show_flag28 smallint,
    item_show_flag29 smallint,
    item_show_flag30 smallint,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE account_line (
    account_line_id serial PRIMARY KEY,
    account_id integer,
    pay_date timestamp,
    account_item_kbn integer,
    treatment_id integer,
    course_id integer,
    goods_id integer,
    actions_id integer,
    quantity numeric,
    staff_id integer,
    staff2_id integer,
    amount numeric,
    no_tax_flag smallint,
    amount_true numeric,
    course_balance numeric,
    course_account_kbn integer,
    point_flag smallint,
    reservation_line_id integer,
    amount_before numeric,
    discount_rate numeric,
    discount_amount numeric,
    analysis_item_id1 integer,
    analysis_item_id2 integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE account_list (
    patient_no integer,
    examination_date timestamp,
    seq integer,
    patient_name text,
    account_type text,
    account_dtl integer,
    ope_name text,
    insurance_flg text,
    itemtype_name text,
    account_part integer,
    part_name text,
    item_name text,
    account_treatment integer,
    treatment_name text,
    quantity integer,
    sales_staff integer,
    amount integer,
    amount_true integer,
    no_tax text,
    insurance_kbn text,
    data_state integer DEFAULT 0
);

CREATE TABLE accountdayly (
    patient_no serial PRIMARY KEY,
    examination_date timestamp,
    account_time text,
    advertise integer,
    amount_total integer,
    amount_total_at integer,
    amount_total_tax integer,
    tax integer,
    tax_fg text,
    amount_total_sum integer,
    amount_reserve integer,
    reserve_balance integer,
    amount_receipt_uncollect integer,
    amount_receipt_all integer,
    amount_cash integer,
    amount_bank integer,
    amount_appropriate integer,
    account_code1 integer,
    payment_type1 text,
    card_amount1 integer,
    account_code2 integer,
    payment_type2 text,
    card_amount2 integer,
    account_code3 integer,
    payment_type3 text,
    card_amount3 integer,
    amount_card_total integer,
    amount_uncollect integer,
    uncollect_balance integer,
    amount_pay_all integer,
    uncollect_date timestamp,
    point_use integer,
    point_transfar integer,
    point_point integer,
    point_add_flg text,
    point_cardpoint integer,
    point_regulation integer,
    point_remark text,
    point_introduce integer,
    introduce text,
    point_zan integer,
    add_date timestamp,
    add_staff text,
    update_date timestamp,
    update_staff integer,
    add_staff_code integer,
    staff_code integer,
    tempreg_flg text,
    remarks text,
    insurance_kbn text,
    reserve_balance_cash integer,
    reserve_balance_card integer,
    goods_amount_receipt_uncollect integer,
    goods_amount_uncollect integer,
    goods_uncollect_balance integer,
    goods_uncollect_date timestamp,
    goods_amount_total_sum integer,
    ope_amount_total_sum integer,
    goods_amount_total_at integer,
    goods_amount_total_tax integer,
    division_kbn text,
    course_balance integer,
    reserve_balance_bank integer,
    course_balance_trns integer,
    point_bankpoint integer,
    amount_total_true integer,
    amount_total_at_true integer,
    amount_total_tax_true integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_user_id integer,
    data_state integer DEFAULT 0,
    seq integer
);

CREATE TABLE accounting_unit (
    accounting_unit_id serial PRIMARY KEY,
    accounting_unit_name text,
    representative_position text,
    representative_name text,
    zipcode text,
    address1 text,
    address2 text,
    phone text,
    bank_name text,
    branch_name text,
    account_kbn integer,
    account_number text,
    account_name text,
    seq integer,
    expire_date timestamp,
    short_name text,
    medical_no_header text,
    sales_target numeric,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE actions (
    actions_id serial PRIMARY KEY,
    actions_name text,
    priority_flag smallint,
    price numeric,
    time text,
    course_treatment_flag smallint,
    seq integer,
    expire_date timestamp,
    contract_state integer,
    reserve_remark text,
    reserve_remark_priority_flag smallint,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    video_chat_flag smallint
);

CREATE TABLE advertise_cost (
    advertise_cost_id serial PRIMARY KEY,
    advertise_id integer,
    month text,
    server_info_id integer,
    amount numeric,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE agetbl (
    wrd_code text,
    kwd_code text,
    wrd_name text,
    age_min text,
    age_max text,
    age_tani text,
    sex_distinction text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE agreement (
    agreement_id serial PRIMARY KEY,
    description text,
    issue_date timestamp,
    file_id integer,
    patient_id integer,
    extra_path text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE announce_mail_log (
    announce_mail_log_id serial PRIMARY KEY,
    announce_time integer,
    send_reservation_date_from timestamp,
    send_reservation_date_to timestamp,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE app_control (
    app_control_id serial PRIMARY KEY,
    app_category_kbn integer,
    app_kbn integer,
    app_detailes_kbn integer,
    power_id integer,
    use_flag smallint,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    seq integer
);

CREATE TABLE app_enable_control (
    app_enable_control_id serial PRIMARY KEY,
    app_enable_control_flag smallint,
    app_category_kbn integer,
    app_kbn integer,
    enable_flag smallint,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE app_log (
    app_log_id serial PRIMARY KEY,
    app_kbn integer,
    app_function_kbn integer,
    detailes text,
    user_name text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE app_log2 (
    app_log_id serial PRIMARY KEY,
    app_kbn integer,
    app_function_kbn integer,
    patient_id integer,
    check_1 smallint,
    check_2 smallint,
    check_3 smallint,
    check_4 smallint,
    check_5 smallint,
    check_6 smallint,
    check_7 smallint,
    check_8 smallint,
    check_9 smallint,
    updatepatient_date timestamp,
    updatepatient_user_id integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE app_settings (
    app_settings_id serial PRIMARY KEY,
    setting_name text,
    setting_value text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE arerugi (
    code text,
    name text,
    shoku_flg text,
    foodcode text,
    foodname text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE auto_mail (
    auto_mail_id serial PRIMARY KEY,
    mail_kbn integer,
    send_condition1 integer,
    send_condition2 integer,
    mail_address text,
    subject text,
    header text,
    footer text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE auto_mail_log (
    auto_mail_log_id serial PRIMARY KEY,
    mail_kbn integer,
    send_date timestamp,
    patient_id integer,
    reservation_id integer,
    account_id integer,
    send_body text,
    send_state integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE auto_update (
    auto_update_id serial PRIMARY KEY,
    file_name text,
    update_flag smallint,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE bloodinspection (
    bloodinspection_id serial PRIMARY KEY,
    patient_id integer,
    examination_date timestamp,
    seq integer,
    nyubi text,
    yoketsu text,
    inspection_code text,
    inspection_name text,
    inspection_result text,
    komento1 text,
    komento2 text,
    standard text,
    unit text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE bml_inspection_item (
    bml_inspection_item_id serial PRIMARY KEY,
    lank text,
    guide_page text,
    parent_item_code text,
    item_code text,
    child_rrn text,
    item_name text,
    item_name_half text,
    item_name_full text,
    item_name_kanji text,
    guide_name text,
    fuka_kbn text,
    item_category text,
    item_category_name text,
    bumon_code text,
    bumon_name text,
    gakkai_code text,
    requirement text,
    extract_container text,
    submit_container text,
    save text,
    zettai_touketsu text,
    besshi_item text,
    receipt_tensu text,
    sokuteihou text,
    number_of_decimals text,
    material_code text,
    material_name text,
    tani text,
    tani_kanji text,
    man_standard_lower text,
    man_standard_high text,
    man_standard_range text,
    man_standard_range_kanji text,
    woman_standard_lower text,
    woman_standard_high text,
    woman_standard_range text,
    woman_standard_range_kanji text,
    material_code2 text,
    material_name2 text,
    tani2 text,
    tani_kanji2 text,
    man_standard_lower2 text,
    man_standard_high2 text,
    man_standard_range2 text,
    man_standard_range_kanji2 text,
    woman_standard_lower2 text,
    woman_standard_high2 text,
    woman_standard_range2 text,
    woman_standard_range_kanji2 text,
    group_type_kbn text,
    tanka text,
    handan_flag text,
    new_price_kbn text,
    price_kbn text,
    medical_code1 text,
    receipt_name1 text,
    receipt_kbn1 text,
    receipt_tensu1 text,
    kasan text,
    medical_code2 text,
    receipt_name2 text,
    receipt_kbn2 text,
    receipt_tensu2 text,
    report_days text,
    standard text,
    tani_annai text,
    kit text,
    kit_maker text,
    kit_approval_no text,
    sokuteikiki_name text,
    sokuteikiki_katashiki text,
    sokuteikiki_maker text,
    report_range text,
    minimum_requirement text,
    subcontracting text,
    start_date timestamp,
    end_date timestamp,
    hidden_flag smallint,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE botox_karte_v6 (
    patient_no serial,
    row_no integer,
    page_no integer,
    image_no_pnp integer,
    image_no_jpg integer,
    new_flg integer,
    karte_type integer,
    doc_type integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (patient_no, row_no, page_no, karte_type, doc_type)
);

CREATE TABLE buimst_v6 (
    bui_code integer PRIMARY KEY,
    bui_seq integer,
    bui_name text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE calculate_limit (
    henkou_kbn text,
    master_code text,
    master_name text,
    calculate_code integer,
    calculate_name text,
    calculate_limit integer,
    special_case text,
    other1 integer,
    other2 integer,
    other3 text,
    other4 text,
    other5 text,
    henkou_date text,
    haishi_date text,
    start_date timestamp,
    end_date timestamp,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (master_code, calculate_code, start_date)
);

CREATE TABLE calculate_limit_user (
    calculate_limit_user_id serial PRIMARY KEY,
    henkou_kbn text,
    master_code text,
    master_name text,
    calculate_code integer,
    calculate_name text,
    calculate_limit integer,
    special_case text,
    other1 integer,
    other2 integer,
    other3 text,
    other4 text,
    other5 text,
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

CREATE TABLE calculate_mst (
    henkou_kbn text,
    calculate_id integer,
    low_count numeric,
    high_count numeric,
    houkatu_kbn text,
    tensu numeric,
    start_date timestamp,
    end_date timestamp,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (calculate_id, start_date)
);

CREATE TABLE calendar_line_memo (
    memo_id serial PRIMARY KEY,
    memo_date timestamp,
    start_room_id integer,
    end_room_id integer,
    start_time timestamp,
    end_time timestamp,
    memo_text text,
    back_color integer,
    parent_memo_id integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE calendar_memo (
    memo_id serial PRIMARY KEY,
    memo_date timestamp,
    memo_text text,
    seq integer,
    back_color integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE category_settings (
    category_settings_id serial PRIMARY KEY,
    staff_id integer,
    medical_record_category_id integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE cg_column (
    column_id serial PRIMARY KEY,
    column_name text,
    column_width integer,
    column_type integer,
    column_format text,
    must smallint,
    seq integer,
    layout_id integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE cg_custom_detail (
    custom_detail_id serial,
    custom_layout_id integer,
    detail_sheet_id integer,
    seq integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (custom_detail_id, custom_layout_id)
);

CREATE TABLE cg_custom_layout (
    custom_layout_id serial PRIMARY KEY,
    custom_layout_name text,
    basis_sheet_id integer,
    seq integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE cg_layout (
    layout_id serial PRIMARY KEY,
    layout_name text,
    seq integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE cg_option (
    option_id serial PRIMARY KEY,
    option_name text,
    seq integer,
    column_id integer,
    layout_id integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE cg_value (
    value_id serial PRIMARY KEY,
    value text,
    option_id integer,
    column_id integer,
    layout_id integer,
    patient_id integer,
    row_no integer,
    medicalrecord_id integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE cities_code_nagano (
    cities_code_nagano_id serial PRIMARY KEY,
    cities_code text,
    cities_name text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE clinic (
    clinic_id serial PRIMARY KEY,
    auto_medical_no_flag smallint,
    initial_medical_no integer,
    clinic_name text,
    representative_position text,
    representative_name text,
    zipcode text,
    address1 text,
    address2 text,
    phone text,
    fax text,
    start_time text,
    end_time text,
    unit_time integer,
    reserve_repetition_flag smallint,
    reserve_start_time_kbn integer,
    blink_minutes integer,
    off_sunday_flag smallint,
    off_monday_flag smallint,
    off_tuesday_flag smallint,
    off_wednesday_flag smallint,
    off_thursday_flag smallint,
    off_friday_flag smallint,
    off_saturday_flag smallint,
    course_expire_kbn integer,
    course_account_timing integer,
    course_odd_timing integer,
    course_earmarked integer,
    option_point_flag smallint,
    option_schedule_flag smallint,
    option_receipt_flag smallint,
    option_image_flag smallint,
    pas_patient_flag smallint,
    pas_contact_flag smallint,
    pas_todo_flag smallint,
    pas_memo_flag smallint,
    pas_reservation_flag smallint,
    pas_medicalrecord_flag smallint,
    pas_image_flag smallint,
    pas_account_flag smallint,
    pas_file_flag smallint,
    pas_course_flag smallint,
    pas_calendar_flag smallint,
    pas_insurance_flag smallint,
    pas_insurance_practice_flag smallint,
    pas_insurance_account_flag smallint,
    sender_address text,
    smtp_server text,
    license_db text,
    license_count integer,
    license_support_date timestamp,
    seq integer,
    expire_date timestamp,
    reservation_compulsory_input_flag smallint,
    clinic_code text,
    clinic_receipt_name text,
    establish text,
    medical_kbn integer,
    prefecture_code text,
    syoho_kbn integer,
    medical_no_digits integer,
    option_eye_flag smallint,
    option_qrcode_flag smallint,
    option_multi_server_flag smallint,
    option_migrated_flag smallint,
    generic_kbn integer,
    option_interview_sheet_flag smallint,
    option_dental_formula_flag smallint,
    option_kinki_check_flag smallint,
    option_examination_card_flag smallint,
    option_pconnect_flag smallint,
    option_drugs_info_flag smallint,
    accounting_default_kbn integer,
    course_expire_day_kbn integer,
    priority_patient_color1 integer,
    priority_patient_color2 integer,
    priority_patient_color3 integer,
    comment_kbn integer,
    option_online_reservation_flag smallint,
    option_cash_drawer_flag smallint,
    option_cash_change_flag smallint,
    option_monshin_flag smallint,
    auto_time_kbn integer,
    discount_decimals_kbn integer,
    medicalrecord71_view_flag smallint,
    clinic_name_receipt_file text,
    option_video_chat_flag smallint,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE clinic_shift (
    clinic_shift_id serial PRIMARY KEY,
    clinic_id integer,
    shift_date timestamp,
    start_time text,
    end_time text,
    memo text,
    dr_dayoff_flg smallint,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    accounting_unit_id integer
);

CREATE TABLE comment (
    henkou_kbn text,
    master_kind text,
    comment_kbn text,
    comment_pattern integer,
    comment_no integer,
    kanji_keta integer,
    kanji_name text,
    kana_keta integer,
    kana_name text,
    clm1 integer,
    clm1_digits integer,
    clm2 integer,
    clm2_digits integer,
    clm3 integer,
    clm3_digits integer,
    clm4 integer,
    clm4_digits integer,
    kanjinamehenko_kbn text,
    kananamehenkou_kbn text,
    comment_code text,
    comment_shikibetsu text,
    henkou_date text,
    haishi_date text,
    yobi1 text,
    yobi2 text,
    yobi3 text,
    yobi4 text,
    yobi5 text,
    yobi6 text,
    yobi7 text,
    yobi8 text,
    start_date timestamp,
    end_date timestamp,
    hidden_flag smallint,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (comment_code, start_date)
);

CREATE TABLE comp_item (
    comp_item_id serial PRIMARY KEY,
    image_comp_id integer,
    image_id integer,
    seq integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE contact (
    contact_id serial PRIMARY KEY,
    patient_id integer,
    contact_date timestamp,
    contact_time text,
    contact_category_kbn integer,
    treatment_id integer,
    advertise_id integer,
    contact_media_kbn integer,
    content text,
    content_text text,
    age integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE contact_template (
    contact_template_id serial PRIMARY KEY,
    contact_template_name text,
    contact_category_kbn integer,
    content text,
    content_text text,
    seq integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE contraindication (
    contraindication_id serial PRIMARY KEY,
    staff_id integer,
    incompatible_drugs_level_1_flag smallint,
    incompatible_drugs_level_2_flag smallint,
    incompatible_drugs_level_3_flag smallint,
    incompatible_drugs_level_4_flag smallint,
    incompatible_drugs_level_5_flag smallint,
    incompatible_drugs_level_6_flag smallint,
    contraindication_level_1_flag smallint,
    contraindication_level_2_flag smallint,
    contraindication_level_3_flag smallint,
    contraindication_level_4_flag smallint,
    contraindication_level_5_flag smallint,
    contraindication_level_6_flag smallint,
    target_age_level_1_flag smallint,
    target_age_level_2_flag smallint,
    target_age_level_3_flag smallint,
    target_age_level_4_flag smallint,
    target_age_level_5_flag smallint,
    target_age_level_6_flag smallint,
    food_allerg_level_1_flag smallint,
    food_allerg_level_2_flag smallint,
    food_allerg_level_3_flag smallint,
    food_allerg_level_4_flag smallint,
    food_allerg_level_5_flag smallint,
    food_allerg_level_6_flag smallint,
    drug_allergy_flag smallint,
    dosage_flag smallint,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE course (
    course_id serial PRIMARY KEY,
    patient_id integer,
    accounting_unit_id integer,
    treatment_id integer,
    amount numeric,
    contract_count numeric,
    all_count numeric,
    contract_date timestamp,
    start_date timestamp,
    expire_date timestamp,
    tempreg_flag smallint,
    cancel_flag smallint,
    remarks text,
    amount_before numeric,
    discount_rate numeric,
    discount_amount numeric,
    discount_id integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE datsumo_karte (
    datsumo_karte_id serial PRIMARY KEY,
    datsumo_karte_sum_id integer,
    patient_no integer,
    bui integer,
    seq integer,
    plan text,
    color integer,
    examination_date timestamp,
    count text,
    spot_size text,
    honshosya text,
    shimispot_shosya text,
    hosseki text,
    totsu text,
    cooling text,
    nankou_tofu text,
    hokuroshosya text,
    nurse1 integer,
    biko text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE datsumo_karte_sum (
    datsumo_karte_sum_id serial PRIMARY KEY,
    patient_no integer,
    bui integer,
    hihu_shikkan text,
    hihu_shikkan_memo text,
    hihu_ijo text,
    hihu_ijo_memo text,
    ke_hutosa_5 text,
    ke_hutosa_4 text,
    ke_hutosa_3 text,
    ke_hutosa_2 text,
    ke_hutosa_1 text,
    ke_mitsudo_5 text,
    ke_mitsudo_4 text,
    ke_mitsudo_3 text,
    ke_mitsudo_2 text,
    ke_mitsudo_1 text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE datsumo_karte_sum_v6 (
    patient_no integer,
    bui integer,
    hihu_shikkan text,
    hihu_shikkan_memo text,
    hihu_ijo text,
    hihu_ijo_memo text,
    ke_hutosa_5 text,
    ke_hutosa_4 text,
    ke_hutosa_3 text,
    ke_hutosa_2 text,
    ke_hutosa_1 text,
    ke_mitsudo_5 text,
    ke_mitsudo_4 text,
    ke_mitsudo_3 text,
    ke_mitsudo_2 text,
    ke_mitsudo_1 text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (patient_no, bui)
);

CREATE TABLE datsumo_karte_v6 (
    patient_no serial,
    bui integer,
    seq integer,
    plan text,
    examination_date timestamp,
    count text,
    shiyopoint integer,
    zanpoint integer,
    shosyakankaku text,
    hatsumohutosa text,
    hatsumomitsudo text,
    hosseki text,
    mounouen text,
    hihuiro text,
    hiyake text,
    test1 text,
    keanahosseki1 text,
    hihuhosseki1 text,
    test2 text,
    keanahosseki2 text,
    hihuhosseki2 text,
    test3 text,
    keanahosseki3 text,
    hihuhosseki3 text,
    honshosya text,
    hosseki2 text,
    boushin text,
    totsu text,
    biko text,
    shosyajikan text,
    jikaishosya text,
    jikaihiduke timestamp,
    doctor integer,
    nurse1 integer,
    nurse2 integer,
    kusuri text,
    kusuriryou text,
    karteari text,
    ml_ope_code integer,
    ml_part_code integer,
    ml_biko text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (patient_no, bui, seq)
);

CREATE TABLE dental_formula (
    dental_formula_id serial PRIMARY KEY,
    patient_id integer,
    examination_date timestamp,
    tooth_11 integer,
    tooth_12 integer,
    tooth_13 integer,
    tooth_14 integer,
    tooth_15 integer,
    tooth_16 integer,
    tooth_17 integer,
    tooth_18 integer,
    tooth_21 integer,
    tooth_22 integer,
    tooth_23 integer,
    tooth_24 integer,
    tooth_25 integer,
    tooth_26 integer,
    tooth_27 integer,
    tooth_28 integer,
    tooth_31 integer,
    tooth_32 integer,
    tooth_33 integer,
    tooth_34 integer,
    tooth_35 integer,
    tooth_36 integer,
    tooth_37 integer,
    tooth_38 integer,
    tooth_41 integer,
    tooth_42 integer,
    tooth_43 integer,
    tooth_44 integer,
    tooth_45 integer,
    tooth_46 integer,
    tooth_47 integer,
    tooth_48 integer,
    tooth_comment text,
    gum_17_16 integer,
    gum_11 integer,
    gum_26_27 integer,
    gum_47_46 integer,
    gum_31 integer,
    gum_36_37 integer,
    gum_comment text,
    doctor_id integer,
    hygienist_id integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE deposit (
    deposit_id serial PRIMARY KEY,
    deposit_pay_kbn integer,
    patient_id integer,
    account_id integer,
    deposit_date timestamp,
    deposit_time text,
    amount_deposit numeric,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE deposit_appropriation (
    deposit_appropriation_id serial PRIMARY KEY,
    deposit_id integer,
    account_id integer,
    appropriation_date timestamp,
    appropriation_time text,
    amount_deposit_appropriation numeric,
    appropriation_kbn integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE diagnosis (
    diagnosis_id serial PRIMARY KEY,
    patient_id integer,
    created_date timestamp,
    examination_date timestamp,
    doctor_id integer,
    diseasename text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE diagnosis_template (
    diagnosis_template_id serial PRIMARY KEY,
    diagnosis_template_name text,
    doctor_id integer,
    diseasename text,
    seq integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE discount (
    discount_id serial PRIMARY KEY,
    discount_name text,
    discount_rate numeric,
    treatment_flag smallint,
    course_flag smallint,
    goods_flag smallint,
    seq integer,
    expire_date timestamp,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE disease (
    henkou_kbn text,
    master_kind text,
    disease_code text,
    ikosaki_code text,
    disease_name_keta integer,
    disease_name text,
    disease_sname_keta integer,
    disease_sname text,
    disease_kananame_keta integer,
    disease_kananame text,
    kanri_bango text,
    kibun text,
    koukan_code text,
    icd101 text,
    icd102 text,
    yobi1 text,
    yobi2 text,
    yobi3 text,
    shiyokinshi_kbn text,
    hokenseikyugai_kbn text,
    tokuteitaisyo_kbn text,
    syusai_date text,
    henkou_date text,
    haishi_date text,
    disease_name_henkou text,
    disease_sname_henkou text,
    disease_kananame_henkou text,
    kubun_henkou text,
    koukan_code_henkou text,
    icd101_henkou text,
    icd102_henkou text,
    shika_sname_henkou text,
    nanbyou_henkou text,
    shika_tokutei_henkou text,
    shiyokinshi_kb_henkou text,
    hokenseikyugai_kb_henkou text,
    tokutei_kb_henkou text,
    ikosaki_kanribango text,
    shika_sname text,
    yobi4 text,
    yobi5 text,
    shika_sname_keta integer,
    nanbyou_kbn text,
    shika_tokutei_kbn text,
    yobi6 text,
    user_flg integer,
    start_date timestamp,
    end_date timestamp,
    hidden_flag smallint,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (disease_code, start_date)
);

CREATE TABLE disease_bookmark (
    disease_bookmark_id serial PRIMARY KEY,
    staff_id integer,
    disease_code_kbn integer,
    seq integer,
    disease_code text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE disease_modifier_set (
    disease_modifier_set_id serial PRIMARY KEY,
    disease_set_id integer,
    disease_code_kbn integer,
    seq integer,
    disease_code text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE disease_set (
    disease_set_id serial PRIMARY KEY,
    start_date timestamp,
    end_date timestamp,
    disease_code text,
    disease_set_name text,
    tokuteitaisyo_kbn text,
    utagai_flag smallint,
    kyuusei_flag smallint,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    seq integer
);

CREATE TABLE division_disease_set (
    division_disease_set_id serial PRIMARY KEY,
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

CREATE TABLE division_disease_set_line (
    division_disease_set_line_id serial PRIMARY KEY,
    division_disease_set_id integer,
    disease_code text,
    disease_name text,
    set_flg smallint,
    disease_set_id integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE division_receipt (
    division_receipt_id serial PRIMARY KEY,
    division_receipt_sum_id integer,
    zainum integer,
    rennum integer,
    division_category integer,
    syoho_kbn integer,
    division_code text,
    master_code text,
    master_kind text,
    suryo numeric,
    auto_kbn text,
    tensu_discrimination text,
    tensu numeric,
    amount numeric,
    input_comment text,
    input_1 text,
    input_2 text,
    input_3 text,
    input_4 text,
    generic_flg smallint,
    mix_flg smallint,
    disp_suryo numeric,
    disp_unit_code integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    bunkatsu1 numeric,
    bunkatsu2 numeric,
    bunkatsu3 numeric,
    examination_date timestamp,
    fault_examination_date timestamp,
    no_insurance integer,
    input_change integer,
    doctor_code integer,
    insurance_remark text,
    insurance_seq integer
);

-- Tables: Managers Division_receipt_sum .. Letter_template (ids the code takes with NEXTVAL are serial).

CREATE TABLE division_receipt_sum (
    division_receipt_sum_id serial,
    patient_id integer,
    examination_date timestamp,
    treatment_user_id integer,
    medical_seq integer,
    firstvisit_count integer,
    firstvisit_score integer,
    secondvisit_unit integer,
    secondvisit_count integer,
    secondvisit_score integer,
    out_management_unit integer,
    out_management_count integer,
    out_management_score integer,
    overtime_unit integer,
    overtime_count integer,
    overtime_score integer,
    holiday_unit integer,
    holiday_count integer,
    holiday_score integer,
    midnight_unit integer,
    midnight_count integer,
    midnight_score integer,
    medical_management_score integer,
    house_call_count integer,
    house_call_score integer,
    nocturnal_count integer,
    nocturnal_score integer,
    midnight_and_emergency_count integer,
    midnight_and_emergency_score integer,
    home_medical_count integer,
    home_medical_score integer,
    home_other_score integer,
    home_medicine_score integer,
    internal_medicine_unit integer,
    internal_medicine_score integer,
    internal_dispensing_unit integer,
    internal_dispensing_count integer,
    internal_dispensing_score integer,
    potion_unit integer,
    potion_score integer,
    external_medicine_unit integer,
    external_medicine_score integer,
    external_dispensing_unit integer,
    external_dispensing_count integer,
    external_dispensing_score integer,
    prescription_unit integer,
    prescription_count integer,
    prescription_score integer,
    toxin_count integer,
    toxin_score integer,
    basic_dispensing_score integer,
    sc_im_count integer,
    sc_im_score integer,
    iv_count integer,
    iv_score integer,
    injection_other_count integer,
    injection_other_score integer,
    treatment_count integer,
    treatment_score integer,
    treatment_medicine_score integer,
    operation_count integer,
    operation_score integer,
    operation_medicine_score integer,
    anesthesia_count integer,
    anesthesia_score integer,
    anesthesia_medicine_score integer,
    inspection_count integer,
    inspection_score integer,
    inspection_medicine_score integer,
    pathology_count integer,
    pathology_score integer,
    pathology_medicine_score integer,
    image_examination_count integer,
    image_examination_score integer,
    image_examination_medicine_score integer,
    rehabilitation_score integer,
    rehabilitation_medicine_score integer,
    mental_score integer,
    mental_medicine_score integer,
    radiation_score integer,
    radiation_medicine_score integer,
    prescription_note_count integer,
    prescription_note_score integer,
    other_score integer,
    other_medicine_score integer,
    total_score numeric,
    fault_kbn integer,
    fault_examination_month text,
    remarks text,
    doctor_id integer,
    insurance_combi_id integer,
    time_kbn integer,
    nissu_count_flg integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    burden_amount integer,
    insurance_combi text,
    medical_examination_score integer,
    medicine_score integer,
    injection_score integer,
    esthesia_score integer,
    pathology_examination_score integer,
    burden_rate integer,
    division_work_flag integer,
    division_receipt_flag integer,
    PRIMARY KEY (division_receipt_sum_id)
);

CREATE TABLE division_set (
    division_set_id serial,
    parent_division_set_id integer,
    division_set_name text,
    division_set_code text,
    seq integer,
    expire_date timestamp,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (division_set_id)
);

CREATE TABLE division_set_line (
    division_set_line_id serial,
    division_set_id integer,
    zainum integer,
    rennum integer,
    division_category integer,
    syoho_kbn integer,
    division_code text,
    master_code text,
    master_kind text,
    suryo numeric,
    tensu numeric,
    input_comment text,
    input_1 text,
    input_2 text,
    input_3 text,
    input_4 text,
    generic_flg smallint,
    mix_flg smallint,
    disp_suryo numeric,
    disp_unit_code integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (division_set_line_id)
);

CREATE TABLE division_work (
    division_work_id serial,
    division_work_sum_id integer,
    rennum integer,
    syoho_kbn integer,
    division_code text,
    master_code text,
    master_kind text,
    suryo integer,
    quantity numeric,
    tensu numeric,
    input_comment text,
    input_1 text,
    input_2 text,
    input_3 text,
    input_4 text,
    generic_flg smallint,
    mix_flg smallint,
    disp_suryo numeric,
    disp_unit_code integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    bunkatsu1 numeric,
    bunkatsu2 numeric,
    bunkatsu3 numeric,
    PRIMARY KEY (division_work_id)
);

CREATE TABLE division_work_sum (
    division_work_sum_id serial,
    patient_id integer,
    medicalrecord_id integer,
    examination_date timestamp,
    division_category integer,
    treatment_user_id integer,
    receipt_created_flag smallint,
    create_division_receipt_sum_id integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (division_work_sum_id)
);

CREATE TABLE dm_control (
    dm_control_id serial,
    print_date timestamp,
    title text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (dm_control_id)
);

CREATE TABLE dm_react (
    dm_react_id serial,
    dm_control_id integer,
    patient_id integer,
    dm_react_kbn integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (dm_react_id)
);

CREATE TABLE document (
    document_id serial,
    file_name text,
    patient_id integer,
    tag text,
    memo text,
    seq integer,
    import_date timestamp,
    document_tag_id integer,
    extra_path text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (document_id)
);

CREATE TABLE documentmst_v6 (
    document_type integer,
    document_seq integer,
    document_name text,
    insurance_flg text,
    dentistry_kbn text,
    remark_only_flg text,
    karte_kbn text,
    karte_color text,
    type_name text,
    karte_type integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (document_type)
);

CREATE TABLE dosage (
    medical_code text,
    medical_division text,
    medical_category text,
    kanji_digits integer,
    name text,
    kana_digits integer,
    kana text,
    start_date timestamp,
    end_date timestamp,
    hidden_flag smallint,
    seq integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    dosage_flag integer,
    PRIMARY KEY (medical_code, start_date)
);

CREATE TABLE dosage_free (
    dosage_free_id serial,
    medical_code text,
    name text,
    count integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (dosage_free_id)
);

CREATE TABLE dr_diagnosis (
    dr_diagnosis_id serial,
    patient_id integer,
    title text,
    disp_date timestamp,
    disp_flag smallint,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (dr_diagnosis_id)
);

CREATE TABLE dr_diagnosis_line (
    dr_diagnosis_line_id serial,
    dr_diagnosis_id integer,
    seq integer,
    data_type integer,
    comment text,
    image_id integer,
    filename text,
    extra_path text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (dr_diagnosis_line_id)
);

CREATE TABLE dr_diagnosis_push_hist (
    dr_diagnosis_push_hist_id serial,
    dr_diagnosis_id integer,
    push_text text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (dr_diagnosis_push_hist_id)
);

CREATE TABLE drug_name (
    zaikei text,
    drug_name_code text,
    drug_name_name text,
    ingredient_name text,
    kikaku_name text,
    low_amount numeric,
    remark text,
    kasan_kb integer,
    reigai_code text,
    start_date timestamp,
    end_date timestamp,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (drug_name_code, start_date)
);

CREATE TABLE drugallergy_smst (
    allergy_num integer,
    allergy_name text,
    allergy_key text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE drugallergy_yakutbl (
    allergy_num integer,
    toroku_code text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE drugs (
    henkou_kbn text,
    master_kind text,
    drug_code text,
    drug_name_keta integer,
    drug_name text,
    drug_kananame_keta integer,
    drug_kananame text,
    kikaku_code integer,
    kikaku_name_keta text,
    kikaku_name text,
    amount_kind text,
    amount numeric,
    yobi1 integer,
    mayakudokuyaku text,
    shinkeihakai text,
    seibutugaku text,
    kouhatu text,
    yobi2 text,
    dental_drugs text,
    contrast_medium text,
    injection_capacity integer,
    syusai_discrimination text,
    syohin_name integer,
    old_amount_kind text,
    old_amount numeric,
    kanjihenkou_kbn text,
    kanahenkou_kbn text,
    zaikei text,
    yobi3 text,
    henkou_date text,
    haishi_date text,
    yakkakizyun_code text,
    order_no integer,
    keika_date text,
    base_name text,
    user_flg integer,
    start_date timestamp,
    end_date timestamp,
    hidden_flag smallint,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (drug_code, start_date)
);

CREATE TABLE drugs_generic (
    drugs_generic_id serial,
    yakkakizyun_code text,
    ingredients_name text,
    name text,
    generic_kbn text,
    henkou_date text,
    keika_date text,
    remark text,
    start_date timestamp,
    end_date timestamp,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (drugs_generic_id)
);

CREATE TABLE equipment (
    henkou_kbn text,
    master_kind text,
    equipment_code text,
    equipment_name_keta integer,
    equipment_name text,
    equipment_kananame_keta integer,
    equipment_kananame text,
    kikaku_code integer,
    kikaku_name_keta text,
    kikaku_name text,
    amount_kind text,
    amount numeric,
    nameshiyou_kbn text,
    age_kasan_kbn text,
    lower_age text,
    upper_age text,
    old_amount_kind text,
    old_amount numeric,
    kanjihenkou_kbn text,
    kanahenkou_kbn text,
    sanso_kbn text,
    material_kbn1 text,
    upper_price text,
    upper_point integer,
    yobi1 text,
    order_no integer,
    haishikanren integer,
    henkou_date text,
    keika_date text,
    haishi_date text,
    kokuji_beppyou_no integer,
    kokuji_kubun_no integer,
    dpc text,
    yobi2 text,
    yobi3 text,
    yobi4 text,
    base_name text,
    start_date timestamp,
    end_date timestamp,
    hidden_flag smallint,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (equipment_code, start_date)
);

CREATE TABLE estimation (
    estimation_id serial,
    patient_id integer,
    estimation_date timestamp,
    estimation_name text,
    estimation_amount_total_at numeric,
    estimation_amount_total_tax numeric,
    estimation_amount_total numeric,
    estimation_amount_deposit numeric,
    remarks text,
    age integer,
    discount_id integer,
    print_estimation_flag smallint,
    staff1_id integer,
    staff2_id integer,
    estimation_expire integer,
    fixed_flag smallint,
    accounting_unit_id integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (estimation_id)
);

CREATE TABLE estimation_exam (
    estimation_id serial,
    seq integer,
    institution_id integer,
    payee integer,
    amount_total numeric,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (estimation_id, seq)
);

CREATE TABLE estimation_line (
    estimation_line_id serial,
    estimation_id integer,
    account_item_kbn integer,
    treatment_id integer,
    course_id integer,
    goods_id integer,
    actions_id integer,
    quantity numeric,
    staff_id integer,
    amount numeric,
    no_tax_flag smallint,
    amount_before numeric,
    discount_rate numeric,
    discount_amount numeric,
    estimation_comment text,
    seq integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (estimation_line_id)
);

CREATE TABLE ex_base (
    ex_base_id serial,
    ex_area_id integer,
    ex_base_name text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (ex_base_id)
);

CREATE TABLE exclusion_control (
    exclusion_control_id serial,
    exclusion_data_kbn integer,
    exclusion_data_id integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (exclusion_control_id)
);

CREATE TABLE exinfo_item (
    item_id serial,
    caption text,
    itemtype integer,
    expire_date timestamp,
    seq integer,
    height integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (item_id)
);

CREATE TABLE exinfo_option (
    option_id serial,
    item_id integer,
    caption text,
    expire_date timestamp,
    seq integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (option_id)
);

CREATE TABLE exinfo_value (
    value_id serial,
    item_id integer,
    option_id integer,
    checked integer,
    text_value text,
    patient_id integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (value_id)
);

CREATE TABLE existence (
    existence_id serial,
    henkou_kbn text,
    master_code1 text,
    master_name1 text,
    check_code text,
    check_name text,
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
    PRIMARY KEY (existence_id)
);

CREATE TABLE expression (
    expression_id serial,
    expression text,
    group_id integer,
    seq integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (expression_id)
);

CREATE TABLE expression_group (
    group_id serial,
    group_name text,
    seq integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (group_id)
);

CREATE TABLE eyeclinic_record (
    eyeclinic_record_id serial,
    patient_id integer,
    medicalrecord_category_id integer,
    examination_date timestamp,
    medicalrecord_data text,
    medicalrecord_id integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (eyeclinic_record_id)
);

CREATE TABLE facilities_standard (
    facilities_standard_code integer,
    facilities_standard_name text,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (facilities_standard_code)
);

CREATE TABLE facilities_standard_master (
    shisetu_kind serial,
    shisetu_name text,
    flag smallint,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (shisetu_kind)
);

CREATE TABLE facilities_standard_user (
    facilities_standard_user_code integer,
    facilities_standard_user_name text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (facilities_standard_user_code)
);

CREATE TABLE goods (
    goods_id serial,
    parent_goods_id integer,
    goods_name text,
    short_name text,
    standard text,
    jan_code text,
    maker_id integer,
    saler_id integer,
    price numeric,
    stock_point integer,
    sale_flag smallint,
    point_flag smallint,
    seq integer,
    expire_date timestamp,
    purchase_price numeric,
    accounting_unit_id integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (goods_id)
);

CREATE TABLE gpcode (
    gpcode_id serial,
    gpcode_name text,
    category_id integer,
    ex_item1 text,
    ex_item2 text,
    ex_item3 text,
    seq integer,
    expire_date timestamp,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (gpcode_id)
);

CREATE TABLE hosp (
    henkou_kbn text,
    group_no text,
    master_code text,
    master_name text,
    addition integer,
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
    PRIMARY KEY (group_no, master_code, start_date)
);

CREATE TABLE image_comp (
    image_comp_id serial,
    title text,
    patient_id integer,
    cols integer,
    rows integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (image_comp_id)
);

CREATE TABLE inclusive (
    henkou_kbn text,
    group_no text,
    master_code text,
    master_name text,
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
    PRIMARY KEY (group_no, master_code, start_date)
);

CREATE TABLE infection (
    infection_id serial,
    infection_name text,
    infection_category integer,
    back_color integer,
    seq integer,
    expire_date timestamp,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (infection_id)
);

CREATE TABLE inputcd (
    code_category text,
    input_code text,
    medical_division text,
    set_code text,
    disp_no integer,
    disp_name text,
    start_date timestamp,
    end_date timestamp,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    dosage_flag integer,
    PRIMARY KEY (code_category, set_code)
);

CREATE TABLE inputset (
    set_code text,
    set_id integer,
    input_code text,
    amount1 numeric,
    amount2 numeric,
    count_number integer,
    comment text,
    input_value1 text,
    input_value2 text,
    input_value3 text,
    input_value4 text,
    input_division text,
    convert numeric,
    start_date timestamp,
    end_date timestamp,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (set_code, set_id, input_code)
);

CREATE TABLE inspection_data (
    inspection_data_id serial,
    patient_id integer,
    accept_no integer,
    accept_date timestamp,
    extract_date timestamp,
    doctor text,
    inspection text,
    result text,
    tani text,
    standard text,
    comment text,
    seq text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (inspection_data_id)
);

CREATE TABLE inspection_order (
    inspection_order_id serial,
    patient_id integer,
    extract_date timestamp,
    doctor_id integer,
    order_state integer,
    order_date timestamp,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (inspection_order_id)
);

CREATE TABLE inspection_order_item (
    inspection_order_item_id serial,
    inspection_order_id integer,
    item_code text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (inspection_order_item_id)
);

CREATE TABLE inspection_order_set (
    inspection_order_set_id serial,
    parent_inspection_order_set_id integer,
    inspection_order_set_name text,
    seq integer,
    expire_date timestamp,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (inspection_order_set_id)
);

CREATE TABLE inspection_order_set_item (
    inspection_order_set_item_id serial,
    inspection_order_set_id integer,
    item_code text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (inspection_order_set_item_id)
);

CREATE TABLE institution (
    institution_id serial,
    institution_name text,
    zipcode text,
    address1 text,
    address2 text,
    phone text,
    doctor text,
    seq integer,
    expire_date timestamp,
    services text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (institution_id)
);

CREATE TABLE insurance_combi (
    insurance_combi_id serial,
    patient_id integer,
    insurance_combi_seq integer,
    primary_patient_insurance_id integer,
    patient_public_money_id1 integer,
    patient_public_money_id2 integer,
    patient_public_money_id3 integer,
    patient_public_money_id4 integer,
    application_start_date timestamp,
    application_end_date timestamp,
    display text,
    delete_kbn text,
    insurance_kind integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (insurance_combi_id)
);

CREATE TABLE insurance_info (
    insurance_no text,
    application_start_date timestamp,
    application_end_date timestamp,
    payment text,
    law_no text,
    system_name text,
    system_name_short text,
    insurance_or_public text,
    law_check text,
    inspection_check text,
    recipient_check text,
    insurance_sub text,
    insurance_no_limit1 text,
    insurance_no_limit2 text,
    insurance_no_limit3 text,
    age_start integer,
    age_end integer,
    unit_price integer,
    receipt_request text,
    receipt_1yen_view text,
    receipt_burden_check text,
    outpatient_burden text,
    outpatient_cout_rate integer,
    outpatient_cout_fix integer,
    outpatient_cout_upper integer,
    outpatient_day_upper integer,
    outpatient_day_count integer,
    outpatient_month_in_upper integer,
    outpatient_month_out_upper integer,
    outpatient_month_count integer,
    outpatient_drug text,
    hosp_burden text,
    hosp_cout_rate integer,
    hosp_cout_fix integer,
    hosp_cout_upper integer,
    hosp_day_upper integer,
    hosp_day_count integer,
    hosp_month_upper integer,
    hosp_month_count integer,
    hosp_eat text,
    hosp_eat_subsidy integer,
    f_outpatient_burden text,
    f_outpatient_cout_rate integer,
    f_outpatient_cout_fix integer,
    f_outpatient_cout_upper integer,
    f_outpatient_day_upper integer,
    f_outpatient_day_count integer,
    f_outpatient_month_in_upper integer,
    f_outpatient_month_out_upper integer,
    f_outpatient_month_count integer,
    f_outpatient_drug text,
    f_hosp_burden text,
    f_hosp_cout_rate integer,
    f_hosp_cout_fix integer,
    f_hosp_cout_upper integer,
    f_hosp_day_upper integer,
    f_hosp_day_count integer,
    f_hosp_month_upper integer,
    f_hosp_month_count integer,
    f_hosp_eat text,
    f_hosp_eat_subsidy integer,
    low_income_outpatient_burden text,
    low_income_outpatient_cout_rate integer,
    low_income_outpatient_cout_fix integer,
    low_income_outpatient_cout_upper integer,
    low_income_outpatient_day_upper integer,
    low_income_outpatient_day_count integer,
    low_income_outpatient_month_in_upper integer,
    low_income_outpatient_month_out_upper integer,
    low_income_outpatient_month_count integer,
    low_income_outpatient_drug text,
    low_income_hosp_burden text,
    low_income_hosp_cout_rate integer,
    low_income_hosp_cout_fix integer,
    low_income_hosp_cout_upper integer,
    low_income_hosp_day_upper integer,
    low_income_hosp_day_count integer,
    low_income_hosp_month_upper integer,
    low_income_hosp_month_count integer,
    low_income_hosp_eat text,
    low_income_hosp_eat_subsidy integer,
    low_pensions_outpatient_burden text,
    low_pensions_outpatient_cout_rate integer,
    low_pensions_outpatient_cout_fix integer,
    low_pensions_outpatient_cout_upper integer,
    low_pensions_outpatient_day_upper integer,
    low_pensions_outpatient_day_count integer,
    low_pensions_outpatient_month_in_upper integer,
    low_pensions_outpatient_month_out_uppert integer,
    low_pensions_outpatient_month_count integer,
    low_pensions_outpatient_drug text,
    low_pensions_hosp_burden text,
    low_pensions_hosp_cout_rate integer,
    low_pensions_hosp_cout_fix integer,
    low_pensions_hosp_cout_upper integer,
    low_pensions_hosp_day_upper integer,
    low_pensions_hosp_day_count integer,
    low_pensions_hosp_month_upper integer,
    low_pensions_hosp_month_count integer,
    low_pensions_hosp_eat text,
    low_pensions_hosp_eat_subsidy integer,
    prefectures_kbn integer,
    public_money_area_kbn integer,
    hidden_flag smallint,
    start_date timestamp,
    end_date timestamp,
    user_flg smallint,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (insurance_no, application_start_date, payment, prefectures_kbn, public_money_area_kbn)
);

CREATE TABLE insurer_info (
    insurer_no character(8),
    insurer_name text,
    insurer_name_short1 text,
    insurer_name_short2 text,
    insurer_name_short3 text,
    insurance_no text,
    outpatient_rate integer,
    hosp_rate integer,
    f_outpatient_rate integer,
    f_hosp_rate integer,
    post text,
    address1 text,
    address2 text,
    tel text,
    insure_code text,
    move text,
    move_date timestamp,
    start_date timestamp,
    end_date timestamp,
    user_flg smallint,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (insurer_no, start_date)
);

CREATE TABLE interview_answer (
    interview_answer_id serial,
    interview_answer_value integer,
    memo text,
    patient_no integer,
    interview_sheet_id integer,
    interview_question_id integer,
    interview_choice_id integer,
    interview_choice_seq integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (interview_answer_id)
);

CREATE TABLE interview_choice (
    interview_choice_id serial,
    interview_choice_text text,
    interview_choice_seq integer,
    hidden integer,
    with_memo integer,
    interview_question_id integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (interview_choice_id)
);

CREATE TABLE interview_question (
    interview_question_id serial,
    interview_question_text text,
    interview_question_no integer,
    hidden integer,
    selection_type integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (interview_question_id)
);

CREATE TABLE interview_sheet (
    interview_sheet_id serial,
    patient_no integer,
    recording_date timestamp,
    memo text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (interview_sheet_id)
);

CREATE TABLE introduce_kbn (
    introduce_kbn_id serial,
    introduce_kbn_name text,
    point_rate_source numeric,
    point_rate_destination numeric,
    seq integer,
    expire_date timestamp,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (introduce_kbn_id)
);

CREATE TABLE introduction (
    introduction_id serial,
    patient_id integer,
    created_date timestamp,
    institution_id integer,
    zipcode text,
    address1 text,
    address2 text,
    doctor text,
    name_title_kbn integer,
    diseasename text,
    introduction_goal text,
    anamnesis text,
    condition text,
    meidcal text,
    drug_now text,
    remarks text,
    services text,
    content text,
    institution_name text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (introduction_id)
);

CREATE TABLE introduction_template (
    introduction_template_id serial,
    introduction_template_name text,
    institution_id integer,
    zipcode text,
    address1 text,
    address2 text,
    doctor text,
    name_title_kbn integer,
    diseasename text,
    introduction_goal text,
    anamnesis text,
    condition text,
    meidcal text,
    drug_now text,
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
    data_state integer,
    PRIMARY KEY (introduction_template_id)
);

CREATE TABLE jyukyunocity (
    jyukyunocity_id integer,
    jyukyuno integer,
    cityname text,
    seq integer,
    expire_date timestamp,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (jyukyunocity_id)
);
-- JyukyuNoCityManager.GetNewID calls NEXTVAL('JyukyuNoCity_seq').
CREATE SEQUENCE jyukyunocity_seq;

CREATE TABLE kinkirecelink (
    wrd_wrd_code text,
    wrd_name text,
    wrd_rece_code text,
    wrd_rece_matching text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE kwdidx_j1_123 (
    kwd_wrd_code text,
    bun_no text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE kwdidx_l1 (
    kwd_bunsho_no text,
    kwd_kubun_code text,
    kwd_bunsetu_no text,
    kwd_occurs_no text,
    kwd_prm_code text,
    kwd_wrd_code text,
    kwd_data text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE kwdidx_l1_17 (
    kwd_wrd_code text,
    kwd_prm_code text,
    kwd_bunsho_no text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE kwdidx_l1_27 (
    kwd_prm_code1 text,
    kwd_prm_code2 text,
    kwd_bunsho_no text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE kwdidx_l1_27_joken (
    kwd_prm_code1 text,
    kwd_prm_code2 text,
    kwd_bunsho_no text,
    jokenflag integer,
    bunsho text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE largemedical_mst (
    largemedical_id integer,
    largemedical_name text,
    calc_kbn text,
    age_kbn text,
    fixed_amount numeric,
    amount1 numeric,
    amount2 numeric,
    many_amount numeric,
    start_date timestamp,
    end_date timestamp,
    user_flg smallint,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (largemedical_id)
);

CREATE TABLE letter (
    letter_id serial,
    letter_category_id integer,
    patient_id integer,
    file_id integer,
    file_name text,
    extra_path text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (letter_id)
);

CREATE TABLE letter_category (
    letter_category_id serial,
    letter_category_name text,
    seq integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (letter_category_id)
);

CREATE TABLE letter_template (
    letter_template_id serial,
    letter_category_id integer,
    seq integer,
    file_id integer,
    file_name text,
    title text,
    extra_path text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (letter_template_id)
);

-- Tables (Managers Mail_control .. Report).

CREATE TABLE mail_control (
    mail_control_id serial PRIMARY KEY,
    from_address text,
    subject text,
    body text,
    send_kbn integer,
    send_date timestamp,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE mail_react (
    mail_react_id serial PRIMARY KEY,
    mail_control_id integer,
    patient_id integer,
    send_state integer,
    mail_react_kbn integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE mask (
    clinic_id serial PRIMARY KEY,
    birthday_flag smallint,
    home_phone_flag smallint,
    mobile_phone_flag smallint,
    fax_flag smallint,
    mail_personal_flag smallint,
    mail_mobile_flag smallint,
    address_flag smallint,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE master_update_control (
    master_update_control_id serial PRIMARY KEY,
    update_master_kbn integer,
    file_name text,
    start_date timestamp,
    update_flag smallint,
    henkou_kbn text,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE medicalcard (
    medicalcard_id serial PRIMARY KEY,
    patient_no integer,
    document_type integer,
    seq integer,
    addupdate_date timestamp,
    first_date timestamp,
    examination_date timestamp,
    ope_code integer,
    doctor integer,
    nurse_code1 integer,
    nurse_code2 integer,
    remark text,
    image_no integer,
    page_no integer,
    request_inspection smallint,
    end_inspection smallint,
    staff_code integer,
    medicalrecord_id integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE medicalcard_image (
    medicalcard_image_id serial PRIMARY KEY,
    medicalcard_id integer,
    patient_no integer,
    document_type integer,
    seq integer,
    addupdate_date timestamp,
    examination_date timestamp,
    page_no integer,
    image_no integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE medicalcard_v_line (
    medicalcard_v_line_id serial PRIMARY KEY,
    patient_id integer,
    register_date timestamp,
    talk text,
    staff integer,
    surgery_date timestamp,
    surgery_name text,
    dr integer,
    ns integer,
    seq integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE medicalcard_v_line_s (
    medicalcard_v_line_s_id serial PRIMARY KEY,
    patient_id integer,
    surgery_date timestamp,
    surgery_name text,
    dr integer,
    ns integer,
    color integer,
    seq integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE medicalrecord72 (
    medicalrecord72_id serial PRIMARY KEY,
    patient_id integer,
    medicalrecord_category_id integer,
    examination_date timestamp,
    version integer,
    doctor integer,
    root_id integer,
    copied_flag_nagoya integer,
    copied_flag_osaka integer,
    copied_flag_ginza integer,
    copied_flag_shinjuku integer,
    not_editable_flag integer,
    hide_flag integer,
    visit_time timestamp,
    start_time timestamp,
    end_time timestamp,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE medicalrecord (
    medicalrecord_id serial PRIMARY KEY,
    patient_id integer,
    medicalrecord_category_id integer,
    seq integer,
    file_id integer,
    first_date timestamp,
    active_page integer,
    extra_path text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE medicalrecord_history (
    medicalrecord_history_id serial PRIMARY KEY,
    medicalrecord_id integer,
    patient_id integer,
    medicalrecord_category_id integer,
    seq integer,
    file_id integer,
    first_date timestamp,
    active_page integer,
    extra_path text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE medicalrecord_page (
    medicalrecord_page_id serial PRIMARY KEY,
    medicalrecord_id integer,
    page integer,
    object_id integer,
    thumbnail_id integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE medicalrecord_remark (
    medicalrecord_remark_id serial PRIMARY KEY,
    medicalrecord_id integer,
    soap_code integer,
    seq integer,
    rtf text,
    plain_text text,
    file_id integer,
    image_id integer,
    patient_id integer,
    image_width integer,
    image_height integer,
    extra_path text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE medicalrecord_template (
    template_id serial PRIMARY KEY,
    parent_template_id integer,
    template_name text,
    file_id integer,
    category integer,
    seq integer,
    overlay integer,
    extra_path text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE medical_amount_other (
    medical_amount_other_id serial PRIMARY KEY,
    patient_id integer,
    patient_public_money_id integer,
    examination_month text,
    examination_date timestamp,
    clinic_name text,
    amount numeric,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE medical_exam (
    henkou_kbn text,
    master_kind text,
    medical_code text,
    medical_name_keta integer,
    medical_name text,
    medical_kananame_keta integer,
    medical_kananame text,
    kikaku_code integer,
    kikaku_keta text,
    kikaku_name text,
    tensu_discrimination text,
    tensu numeric,
    nyugaitekiyo_kbn text,
    oldtekiyo_kbn text,
    tensuransyukei integer,
    houkatutaisyo_kensa integer,
    yobi1 text,
    dpc text,
    byoshintekiyo_kbn text,
    image_operation_kbn text,
    medical_observe_kbn text,
    kango_kasan integer,
    anesthesia_kbn text,
    nyuinkihon integer,
    byomeikanren_kbn integer,
    shidoukanri integer,
    zitunissu text,
    zitukaisu text,
    iyauhinkanren_kbn text,
    kizami_discrimination text,
    lower_limit integer,
    upper_limit integer,
    kizami integer,
    kizami_tensu numeric,
    err_syori text,
    upper_limit_kaisu integer,
    err_syori_kbn text,
    kasan_code integer,
    tuban text,
    tusoku_age text,
    lower_age text,
    upper_age text,
    timekasan_kbn text,
    kizyunhutekigou_kbn text,
    kizyunhutekigou_kizyun integer,
    syochi_nyuyouji_kbn text,
    kyoku_tei_kbn text,
    hospitalization_kbn text,
    donor_kbn text,
    kensa_kbn text,
    kensagroup_kbn text,
    teigentaisyo_kbn text,
    sekizuiyuhatu text,
    keibu text,
    zidouhougou text,
    gairaikanrikasan_kbn text,
    old_tensu_discrimination text,
    old_tensu numeric,
    kanjinamehenkou_kb text,
    kananamehenkou_kb text,
    kentaikensa_komento text,
    tusokukasantaisyogai_kb text,
    houkatu_kb integer,
    tyoonpakasan_kb text,
    nyuinkihon_kb integer,
    tensuransyukei_nyuin integer,
    zidou text,
    kokuzi_kbn1 text,
    kokuzi_kbn2 text,
    area_kasan text,
    sickbed_kbn text,
    shisetu1 integer,
    shisetu2 integer,
    shisetu3 integer,
    shisetu4 integer,
    shisetu5 integer,
    shisetu6 integer,
    shisetu7 integer,
    shisetu8 integer,
    shisetu9 integer,
    shisetu10 integer,
    tyoonpagyokosekai text,
    tankitaizai_ope text,
    dental_kbn text,
    code_kigou text,
    kokuzi_kigou text,
    henkou_date text,
    haishi_date text,
    order_no integer,
    code_syou text,
    code_bu integer,
    kubun_bango integer,
    kubun_edaban integer,
    page_bango integer,
    kokuzi_syou text,
    kokuzi_bu integer,
    kubun_bango2 integer,
    kubun_edaban2 integer,
    page_bango2 integer,
    lower_age_kasan1 text,
    upper_age_kasan1 text,
    agekasan_code_kasan1 integer,
    lower_age_kasan2 text,
    upper_age_kasan2 text,
    agekasan_code_kasan2 integer,
    lower_age_kasan3 text,
    upper_age_kasan3 text,
    agekasan_code_kasan3 integer,
    lower_age_kasan4 text,
    upper_age_kasan4 text,
    agekasan_code_kasan4 integer,
    idoukanren integer,
    medical_name_standard text,
    yobi2 text,
    yobi3 text,
    yobi4 text,
    yobi5 text,
    yobi6 text,
    yobi7 text,
    yobi8 integer,
    yobi9 integer,
    yobi10 integer,
    start_date timestamp,
    end_date timestamp,
    hidden_flag smallint,
    ikou_flag smallint,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (medical_code, start_date)
);

CREATE TABLE medical_record_category (
    medical_record_category_id serial PRIMARY KEY,
    medical_record_category_name text,
    insurance_flag smallint,
    treatment_user_id integer,
    default_template integer,
    seq integer,
    expire_date timestamp,
    overlay integer,
    account_to_title smallint,
    back_color integer,
    fore_color integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE memo (
    memo_id serial PRIMARY KEY,
    patient_id integer,
    memo text,
    memo_text text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE mhlw_list (
    mhlw_list_id serial PRIMARY KEY,
    file_name text,
    start_date timestamp,
    import_date timestamp,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE modifier (
    henkou_kbn text,
    master_kind text,
    modifier_code text,
    yobi1 integer,
    yobi2 integer,
    modifier_name_keta integer,
    modifier_name text,
    yobi3 text,
    modifier_kananame_keta integer,
    modifier_kananame text,
    yobi4 text,
    modifier_name_henkou text,
    modifier_kananame_henkou text,
    syusai_date text,
    henkou_date text,
    haishi_date text,
    modifier_kanribango text,
    modifier_koukancode text,
    modifier_kbn text,
    user_flg integer,
    start_date timestamp,
    end_date timestamp,
    hidden_flag smallint,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    PRIMARY KEY (modifier_code, start_date)
);

CREATE TABLE nenreikubun (
    nenrei_kubun_code text,
    nenrei_kubun_mei text,
    nenrei_kubun_nenrei_kansan_saisho text,
    nenrei_kubun_nenrei_kansan_saidai text,
    nenrei_kubun_nissu_kansan_saisho text,
    nenrei_kubun_nissu_kansa_saidai text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE online_reservation_mail (
    online_reservation_mail_id serial PRIMARY KEY,
    reservation_subject text,
    reservation_header text,
    reservation_footer text,
    cancel_subject text,
    cancel_header text,
    cancel_footer text,
    announce_time1 integer,
    announce_time2 integer,
    announce_subject text,
    announce_header text,
    announce_footer text,
    mail_address text,
    mail_kbn integer,
    date_kbn integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE online_reservation_mail_log (
    online_reservation_mail_log_id serial PRIMARY KEY,
    online_reservation_kbn integer,
    send_date timestamp,
    reservation_id integer,
    patient_id integer,
    reservation_date timestamp,
    reservation_start_date timestamp,
    announce_mail_log_id integer,
    announce_time integer,
    send_body text,
    send_state integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE own_expense_item (
    own_expense_item_id serial PRIMARY KEY,
    own_expense_item_name text,
    price integer,
    no_tax_flag smallint,
    seq integer,
    expire_date timestamp,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE oxygen_price (
    oxygen_price_id serial PRIMARY KEY,
    equipment_code text,
    amount numeric,
    start_date timestamp,
    end_date timestamp,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE patientanamnesis (
    anamnesis_id serial PRIMARY KEY,
    patient_id integer,
    disease_code text,
    input_date timestamp,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE patientdrugallergy (
    drug_allergy_id serial PRIMARY KEY,
    patient_id integer,
    drug_code text,
    input_date timestamp,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE patientfoodallergy (
    food_allergy_id serial PRIMARY KEY,
    patient_id integer,
    food_code text,
    input_date timestamp,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE patient (
    patient_id serial PRIMARY KEY,
    medical_no text,
    first_name text,
    last_name text,
    first_name_kana text,
    last_name_kana text,
    marriage_flag smallint,
    birth_name text,
    sex_kbn integer,
    birth_date timestamp,
    age integer,
    home_phone text,
    contactable_home_phone_flag smallint,
    mobile_phone text,
    contactable_mobile_phone_flag smallint,
    fax text,
    contactable_fax_flag smallint,
    call_by_kbn integer,
    call_by_memo text,
    mail_personal text,
    mail_personal_allowed_flag smallint,
    mail_mobile text,
    mail_mobile_allowed_flag smallint,
    regular_mail_allowed_flag smallint,
    zip_code_home text,
    address_home1 text,
    address_home2 text,
    dm_home_flag smallint,
    other_name text,
    zip_code_other text,
    address_other1 text,
    address_other2 text,
    dm_other_flag smallint,
    first_visit_date timestamp,
    occupation_id integer,
    death_flag smallint,
    death_date timestamp,
    point_member_flag smallint,
    introduce_id integer,
    special_id1 integer,
    special_id2 integer,
    special_id3 integer,
    height numeric,
    weight numeric,
    blood_rhway_kbn integer,
    blood_abway_kbn integer,
    smoking_flag smallint,
    smoking_detail text,
    drinking_flag smallint,
    drinking_detail text,
    infection_id1 integer,
    infection_id2 integer,
    infection_id3 integer,
    allergy_id1 integer,
    allergy_id2 integer,
    allergy_id3 integer,
    infection_remarks text,
    medical_history text,
    other_clinic_time_1 text,
    other_clinic_content_1 text,
    other_clinic_time_2 text,
    other_clinic_content_2 text,
    staff_job_1 integer,
    staff_id1 integer,
    staff_job_2 integer,
    staff_id2 integer,
    image_id integer,
    reception_date timestamp,
    precautions text,
    receipt_name text,
    initial_base_id integer,
    old_medical_no text,
    pregnancy_flag smallint,
    pregnancy_detail text,
    suckle_flag smallint,
    suckle_detail text,
    update_flag smallint,
    foreigner_flag smallint,
    monitor_flag smallint,
    introduce_kbn_id integer,
    treatment_experience text,
    season text,
    cl_dr text,
    advertise_id integer,
    extra_path text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE patient_anamnesis (
    anamnesis_id serial PRIMARY KEY,
    patient_id integer,
    disease_code text,
    input_date timestamp,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE patient_cyrolix (
    patient_cyrolix_id serial PRIMARY KEY,
    patient_id integer,
    item_flag1 smallint,
    item_flag2 smallint,
    item_flag3 smallint,
    item_flag4 smallint,
    item_flag5 smallint,
    item_flag6 smallint,
    item_flag7 smallint,
    item_flag8 smallint,
    item_flag9 smallint,
    item_flag10 smallint,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE patient_disease (
    patient_disease_id serial PRIMARY KEY,
    patient_id integer,
    start_date timestamp,
    end_date timestamp,
    syu_flag smallint,
    disease_code text,
    patient_disease_name text,
    tokuteitaisyo_kbn text,
    tenki_kbn text,
    utagai_flag smallint,
    kyuusei_flag smallint,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE patient_disease_modifier (
    patient_disease_modifier_id serial PRIMARY KEY,
    patient_disease_id integer,
    disease_code_kbn integer,
    seq integer,
    disease_code text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE patient_drug_allergy (
    drug_allergy_id serial PRIMARY KEY,
    patient_id integer,
    drug_code text,
    input_date timestamp,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE patient_food_allergy (
    food_allergy_id serial PRIMARY KEY,
    patient_id integer,
    food_code text,
    input_date timestamp,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE SEQUENCE image_id;
CREATE TABLE patient_image (
    image_id integer PRIMARY KEY,
    thumbnail_id integer,
    file_name text,
    photo_date timestamp,
    tag text,
    memo text,
    patient_id integer,
    extra_path text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    seq integer
);

CREATE TABLE patient_inspection (
    patient_inspection_id serial PRIMARY KEY,
    patient_id integer,
    medicalrecord_id integer,
    inspection_id integer,
    inspection_date timestamp,
    completion_flag smallint,
    remarks text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE patient_insurance (
    patient_insurance_id serial PRIMARY KEY,
    patient_id integer,
    insurance_seq integer,
    insurance_no text,
    insurer_no text,
    insurer_first_name text,
    insurer_last_name text,
    family text,
    rate integer,
    renewal text,
    reason text,
    delivering_no text,
    insurance_code text,
    insurance_num text,
    special_item text,
    qualification_date timestamp,
    application_start_date timestamp,
    application_end_date timestamp,
    check_date timestamp,
    age_kbn text,
    largemedical_id integer,
    insurance_change_flg smallint,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    main_first_name text,
    main_last_name text,
    ins_address1 text,
    ins_address2 text,
    ins_phone text,
    ins_title text,
    office_address1 text,
    office_address2 text,
    office_phone text,
    office_title text,
    insurer_first_name_kana text,
    insurer_last_name_kana text
);

CREATE TABLE patient_mail_text (
    patient_mail_text_id serial PRIMARY KEY,
    patient_id integer,
    reservation_flag smallint,
    reservation_mail_text text,
    cancel_flag smallint,
    cancel_mail_text text,
    announce_flag smallint,
    announce_mail_text text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE patient_numbering_common (
    patient_id serial PRIMARY KEY,
    medical_no text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE patient_pconnect (
    patient_pconnect_id serial PRIMARY KEY,
    patient_id integer,
    member_id integer,
    bpass_id text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE patient_public_money (
    patient_public_money_id serial PRIMARY KEY,
    patient_id integer,
    public_seq integer,
    public_no text,
    payment text,
    burden_no text,
    recipient_no text,
    application_start_date timestamp,
    application_end_date timestamp,
    check_date timestamp,
    time_limit text,
    public_disp_no integer,
    rate integer,
    upper_amount integer,
    low_income integer,
    upper_burden_amount numeric,
    delete_kbn text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE patient_take_drug (
    take_drug_id serial PRIMARY KEY,
    patient_id integer,
    drug_code text,
    input_date timestamp,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE pconnect (
    pconnect_id serial PRIMARY KEY,
    start_date timestamp,
    end_date timestamp,
    point_entry numeric,
    point_visit numeric,
    birthmonth_cnt integer,
    point_birthmonth numeric,
    location_id integer,
    location_name text,
    latitude numeric,
    longitude numeric,
    mail_address text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE pconnect_msg (
    pconnect_msg_id serial PRIMARY KEY,
    start_date timestamp,
    end_date timestamp,
    title text,
    title2 text,
    title3 text,
    message text,
    link_text text,
    link_address text,
    individual_flag integer,
    disp_flag integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE pconnect_msg_auto (
    pconnect_msg_auto_id serial PRIMARY KEY,
    start_date timestamp,
    end_date timestamp,
    mail_kbn integer,
    patient_id integer,
    reservation_id integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE pconnect_msg_disp (
    pconnect_msg_disp_id serial PRIMARY KEY,
    pconnect_msg_id integer,
    patient_id integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE pconnect_sub (
    pconnect_sub_id serial PRIMARY KEY,
    pconnect_id integer,
    location_id integer,
    location_name text,
    latitude numeric,
    longitude numeric,
    mail_address text,
    zipcode text,
    address1 text,
    address2 text,
    phone text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE points (
    points_id serial PRIMARY KEY,
    start_date timestamp,
    end_date timestamp,
    tax_kbn integer,
    cash_rate numeric,
    bank_rate numeric,
    card_rate numeric,
    goods_rate numeric,
    decimals_kbn integer,
    transfer numeric,
    expire_kbn integer,
    expire_month integer,
    member_init_flag smallint,
    display_date_kbn integer,
    point_introduce numeric,
    introduce_flag smallint,
    amount numeric,
    message1 text,
    message2 text,
    message3 text,
    birthmonth_flag smallint,
    birthmonth_cnt integer,
    birthmonth_kbn integer,
    point_birthmonth numeric,
    birthmonth_rate numeric,
    visit_time_from1 text,
    visit_time_to1 text,
    visit_time_from2 text,
    visit_time_to2 text,
    visit_time_from3 text,
    visit_time_to3 text,
    visit_time_from4 text,
    visit_time_to4 text,
    visit_time_from5 text,
    visit_time_to5 text,
    visit_time_from6 text,
    visit_time_to6 text,
    visit_time_from7 text,
    visit_time_to7 text,
    visit_time_from8 text,
    visit_time_to8 text,
    visit_time_from9 text,
    visit_time_to9 text,
    visit_time_from10 text,
    visit_time_to10 text,
    freemessage1 text,
    freemessage2 text,
    freemessage3 text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE point_history (
    point_history_id serial PRIMARY KEY,
    patient_id integer,
    point_kbn integer,
    introduce_id integer,
    point_date date,
    point_time text,
    account_id integer,
    point_cash numeric,
    point_bank numeric,
    point_card numeric,
    point_introduce numeric,
    point_appropriation numeric,
    point_regulation numeric,
    point_birthmonth numeric,
    point_all numeric,
    remarks text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE point_history_common (
    point_history_id serial PRIMARY KEY,
    patient_id integer,
    point_kbn integer,
    introduce_id integer,
    point_date date,
    point_time text,
    account_id integer,
    point_cash numeric,
    point_bank numeric,
    point_card numeric,
    point_introduce numeric,
    point_appropriation numeric,
    point_regulation numeric,
    point_birthmonth numeric,
    point_all numeric,
    remarks text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE postal (
    code text,
    postal_old text,
    postal_new text,
    pref_kana text,
    city_kana text,
    town_kana text,
    pref text,
    city text,
    town text,
    town_kbn1 integer,
    town_kbn2 integer,
    town_kbn3 integer,
    town_kbn4 integer,
    update_kbn integer,
    change_kbn integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer,
    seq integer
);

CREATE TABLE prescription_check (
    prescription_check_id serial PRIMARY KEY,
    staff_id integer,
    incompatible_drugs_level_1_flag smallint,
    incompatible_drugs_level_2_flag smallint,
    incompatible_drugs_level_3_flag smallint,
    incompatible_drugs_level_4_flag smallint,
    incompatible_drugs_level_5_flag smallint,
    incompatible_drugs_level_6_flag smallint,
    contraindication_level_1_flag smallint,
    contraindication_level_2_flag smallint,
    contraindication_level_3_flag smallint,
    contraindication_level_4_flag smallint,
    contraindication_level_5_flag smallint,
    contraindication_level_6_flag smallint,
    target_age_level_1_flag smallint,
    target_age_level_2_flag smallint,
    target_age_level_3_flag smallint,
    target_age_level_4_flag smallint,
    target_age_level_5_flag smallint,
    target_age_level_6_flag smallint,
    pregnancy_suckle_level_1_flag smallint,
    pregnancy_suckle_level_2_flag smallint,
    pregnancy_suckle_level_3_flag smallint,
    pregnancy_suckle_level_4_flag smallint,
    pregnancy_suckle_level_5_flag smallint,
    pregnancy_suckle_level_6_flag smallint,
    sex_level_1_flag smallint,
    sex_level_2_flag smallint,
    sex_level_3_flag smallint,
    sex_level_4_flag smallint,
    sex_level_5_flag smallint,
    sex_level_6_flag smallint,
    teiou_byoumei_flag smallint,
    dosage_flag smallint,
    select_medical_save_flag smallint,
    edit_medical_save_flag smallint,
    medical_record_save_flag smallint,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE prescription_contact (
    prescription_contact_id serial PRIMARY KEY,
    patient_id integer,
    examination_date timestamp,
    prescription_contact_seq integer,
    limit_date timestamp,
    docter_id integer,
    comment text,
    goods_name_r_1 text,
    goods_name_l_1 text,
    bc_r_1 text,
    pwr_r_1 text,
    size_r_1 text,
    add_c_r_1 text,
    ax_r_1 text,
    bc_l_1 text,
    pwr_l_1 text,
    size_l_1 text,
    add_c_l_1 text,
    ax_l_1 text,
    goods_name_r_2 text,
    goods_name_l_2 text,
    bc_r_2 text,
    pwr_r_2 text,
    size_r_2 text,
    add_c_r_2 text,
    ax_r_2 text,
    bc_l_2 text,
    pwr_l_2 text,
    size_l_2 text,
    add_c_l_2 text,
    ax_l_2 text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE prescription_glasses (
    prescription_glasses_id serial PRIMARY KEY,
    patient_id integer,
    examination_date timestamp,
    prescription_glasses_seq integer,
    limit_date timestamp,
    docter_id integer,
    pwr_r_1 text,
    c_r_1 text,
    ax_r_1 text,
    add_r_1 text,
    pwr_l_1 text,
    c_l_1 text,
    ax_l_1 text,
    add_l_1 text,
    pd_1 text,
    far_1 smallint,
    near_1 smallint,
    tilting_1 text,
    prism_r_1 text,
    prism_l_1 text,
    comment_1 text,
    pwr_r_2 text,
    c_r_2 text,
    ax_r_2 text,
    add_r_2 text,
    pwr_l_2 text,
    c_l_2 text,
    ax_l_2 text,
    add_l_2 text,
    pd_2 text,
    far_2 smallint,
    near_2 smallint,
    tilting_2 text,
    prism_r_2 text,
    prism_l_2 text,
    comment_2 text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE prescription_remarks (
    prescription_remarks_id serial PRIMARY KEY,
    patient_id integer,
    examination_date timestamp,
    treatment_user_id integer,
    syoho_kbn integer,
    remarks text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE print_settings (
    print_settings_id serial PRIMARY KEY,
    print_app_kbn integer,
    font_size integer,
    grid_size_is_font_flag smallint,
    all_preview_flag smallint,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE psychotropic_mst (
    psychotropic_mst_id integer PRIMARY KEY,
    yakka_code text,
    drug_name text,
    psychotropic_kbn text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE push_control (
    push_control_id serial PRIMARY KEY,
    subject text,
    body text,
    send_date timestamp,
    pconnect_msg_id integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE push_control_auto (
    push_control_auto_id serial PRIMARY KEY,
    subject text,
    body text,
    send_date timestamp,
    patient_id integer,
    mail_kbn integer,
    reservation_id integer,
    push_count integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE push_list (
    push_list_id serial PRIMARY KEY,
    push_control_id integer,
    patient_id integer,
    ex_patient_id text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE rcpidx (
    ri_own_bunsho text,
    ri_bun_cnt text,
    ri_setu_cnt text,
    ri_prm_code text,
    ri_oya_code text,
    ri_grp_code text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE receipt_returning (
    receipt_returning_id serial PRIMARY KEY,
    returning_date timestamp,
    traceability_no01 text,
    traceability_no02 text,
    traceability_no03 text,
    record_kbn text,
    patient_id integer,
    examination_wareki text,
    in_record integer,
    start_date text,
    end_date text,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE rece_yj_convert (
    rece_yj_convert_id serial PRIMARY KEY,
    hot9_code text,
    hot7_code text,
    company_no text,
    prepare_no text,
    logistical_no text,
    jan_code text,
    yakkakizyun_code text,
    yj_code text,
    drug_code text,
    drug_code_2 text,
    notice_name text,
    sales_name text,
    rece_name text,
    unit text,
    packing_form text,
    packing_num text,
    packing_unit text,
    packing_quantity text,
    packing_volume_unit text,
    zaikei text,
    manufacturer text,
    sales_company text,
    record_kbn text,
    master_update_date text,
    start_date timestamp,
    end_date timestamp,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE rece_yj_kikaku (
    rece_yj_kikaku_id serial PRIMARY KEY,
    hot13_code text,
    drug_code text,
    rece_name text,
    packing_form text,
    packing_num text,
    packing_unit text,
    record_kbn text,
    master_update_date text,
    start_date timestamp,
    end_date timestamp,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE recommend (
    recommend_id serial PRIMARY KEY,
    treatment_id integer,
    recommend_treatment_id integer,
    base_id integer,
    create_date timestamp,
    create_user_id integer,
    update_date timestamp,
    update_user_id integer,
    data_state integer
);

CREATE TABLE report (
    report_id serial PRIMARY KEY,
    patient_id integer,
    created_date timestamp,
    examination_date timestamp,
    institution_id integer,
    zipcode text,
    address1 text,
    address2 text,
    doctor text,
    name_title_kbn integer,
    diseasename text,
    record text,
    remarks text,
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

-- Tables (Managers Report_template .. Yohoyoryo_stage2_view)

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
    data_state integer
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

-- Views (Managers Mail_control .. Report). patient_search_view is the SELECT that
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
              ON sj1.staff_job_id = p.staff_job_1
       left join staff st1
              ON st1.staff_id = p.staff_id1
       left join staff_job sj2
              ON sj2.staff_job_id = p.staff_job_2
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

-- Views (after all tables; patient_search_view must exist first)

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

-- Views (Managers Accept .. Division_receipt_search_view). They need the tables of all groups and
-- patient_search_view and treatment_view. account_search_view and account_line_search_view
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

-- Views (over any group's tables; load after all tables).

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

-- The receipt lines under the name that Division_receiptManager.GetByMaxWhere/GetByColumnWhere and
-- Division_receipt_sumManager.GetByMaxWhere read.
CREATE VIEW ac_division_receipt AS
SELECT * FROM division_receipt;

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
       p.medical_no, p.patient_name, p.patient_name_kana, p.marriage_flag, p.birth_name, p.receipt_name, p.sex_kbn, p.birth_date, p.age,
       p.home_phone, p.contactable_home_phone_flag, p.mobile_phone, p.contactable_mobile_phone_flag,
       p.fax, p.contactable_fax_flag, p.call_by_kbn, p.call_by_memo,
       p.mail_personal, p.mail_personal_allowed_flag, p.mail_mobile, p.mail_mobile_allowed_flag,
       p.zip_code_home, p.address_home1, p.address_home2, p.dm_home_flag,
       p.other_name, p.zip_code_other, p.address_other1, p.address_other2, p.dm_other_flag,
       p.first_visit_date, p.precautions, p.occupation_name, p.death_flag, p.death_date, p.point_member_flag,
       p.introduce_name, p.special_name1, p.special_name2, p.special_name3,
       p.height, p.weight, p.blood_rhway_kbn, p.blood_abway_kbn, p.smoking_flag, p.smoking_detail, p.drinking_flag, p.drinking_detail,
       p.infection_name1, p.infection_name2, p.infection_name3, p.allergy_name1, p.allergy_name2, p.allergy_name3,
       p.infection_remarks, p.medical_history, p.other_clinic_time_1, p.other_clinic_content_1, p.other_clinic_time_2, p.other_clinic_content_2,
       p.staff_job_name1, p.staff_name1, p.staff_job_name2, p.staff_name2,
       p.reception_date, p.patient_pconnect_id, p.patient_pconnect_create_date
FROM inspection_data i
LEFT JOIN patient_search_view p ON p.patient_id = i.patient_id;

-- Display order of each inspection name ('' where none is set).
CREATE VIEW inspection_data_seq_view AS
SELECT DISTINCT inspection, COALESCE(seq, '') AS seq, data_state
FROM inspection_data;

-- Insurance combinations with the patient, the primary insurance and the four public money slots;
-- system names come from insurance_info by insurance number.
CREATE VIEW insurance_combi_search_view AS
SELECT ic.*,
       p.medical_no, p.patient_name,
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
       p.patient_name_kana, p.marriage_flag, p.birth_name, p.receipt_name, p.sex_kbn, p.birth_date, p.age,
       p.home_phone, p.contactable_home_phone_flag, p.mobile_phone, p.contactable_mobile_phone_flag,
       p.fax, p.contactable_fax_flag, p.call_by_kbn, p.call_by_memo,
       p.mail_personal, p.mail_personal_allowed_flag, p.mail_mobile, p.mail_mobile_allowed_flag,
       p.zip_code_home, p.address_home1, p.address_home2, p.dm_home_flag,
       p.other_name, p.zip_code_other, p.address_other1, p.address_other2, p.dm_other_flag,
       p.first_visit_date, p.precautions, p.occupation_name, p.death_flag, p.death_date, p.point_member_flag,
       p.introduce_name, p.special_name1, p.special_name2, p.special_name3,
       p.height, p.weight, p.blood_rhway_kbn, p.blood_abway_kbn, p.smoking_flag, p.smoking_detail, p.drinking_flag, p.drinking_detail,
       p.infection_name1, p.infection_name2, p.infection_name3, p.allergy_name1, p.allergy_name2, p.allergy_name3,
       p.infection_remarks, p.medical_history, p.other_clinic_time_1, p.other_clinic_content_1, p.other_clinic_time_2, p.other_clinic_content_2,
       p.staff_job_name1, p.staff_name1, p.staff_job_name2, p.staff_name2,
       p.reception_date, p.patient_pconnect_id, p.patient_pconnect_create_date
FROM insurance_combi ic
LEFT JOIN patient_search_view p ON p.patient_id = ic.patient_id
LEFT JOIN patient_insurance pi ON pi.patient_insurance_id = ic.primary_patient_insurance_id
LEFT JOIN patient_public_money pm1 ON pm1.patient_public_money_id = ic.patient_public_money_id1
LEFT JOIN patient_public_money pm2 ON pm2.patient_public_money_id = ic.patient_public_money_id2
LEFT JOIN patient_public_money pm3 ON pm3.patient_public_money_id = ic.patient_public_money_id3
LEFT JOIN patient_public_money pm4 ON pm4.patient_public_money_id = ic.patient_public_money_id4;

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

