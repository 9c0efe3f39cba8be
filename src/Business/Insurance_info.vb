' Builds Insurance_info business objects on top of FENDAZA.Models.Insurance_info, which holds
' every property; this class only adds three ways to fill them. A caller can start empty with the
' parameterless constructor, pass all 112 values by position, or hand over a
' FENDAZA.Schema.Insurance_infoRow whose members are copied one by one. The value constructor and
' the row constructor assign the same members in the same order, and neither adds checks,
' conversions or defaults of its own. Only the parameterless path runs InitializeClass, so setup
' placed there never reaches objects built from values or rows.
Namespace Business
''' <summary>
''' Declares no members of its own apart from constructors: every Me.X set below is inherited from
''' FENDAZA.Models.Insurance_info. A new column therefore has to exist on the base class before it
''' can be assigned here, and it then needs matching entries in the parameter list, the value
''' assignments and the row copy.
''' </summary>
Public Class Insurance_info
    Inherits  FENDAZA.Models.Insurance_info

    ''' <summary>
    ''' Gives an instance whose properties keep the defaults of the base class, for callers that set
    ''' properties one at a time afterwards.
    ''' </summary>
    Public Sub New()
      ' This is the only call to InitializeClass in the class. New() runs it, while New(row) and
      ' the 112-argument form do not, so setup placed there reaches blank instances only.
      Call Me.InitializeClass()
    End Sub


    ''' <summary>
    ''' Takes all 112 values by position, in the same order as the assignments that follow. Long
    ''' runs of Int32 parameters sit side by side: outpatient_cout_rate through
    ''' outpatient_month_count is eight in a row, for instance. A call that swaps two of them still
    ''' compiles and stores each value in the other's property; named arguments avoid that. Passing
    ''' Nothing for an Int32 gives 0 and for a DateTime gives DateTime.MinValue, while String
    ''' arguments stay Nothing.
    ''' </summary>
    Public Sub New( _
        ByVal insurance_no As global.System.String,  _
        ByVal application_start_date As global.System.DateTime,  _
        ByVal application_end_date As global.System.DateTime,  _
        ByVal payment As global.System.String,  _
        ByVal law_no As global.System.String,  _
        ByVal system_name As global.System.String,  _
        ByVal system_name_short As global.System.String,  _
        ByVal insurance_or_public As global.System.String,  _
        ByVal law_check As global.System.String,  _
        ByVal inspection_check As global.System.String,  _
        ByVal recipient_check As global.System.String,  _
        ByVal insurance_sub As global.System.String,  _
        ByVal insurance_no_limit1 As global.System.String,  _
        ByVal insurance_no_limit2 As global.System.String,  _
        ByVal insurance_no_limit3 As global.System.String,  _
        ByVal age_start As global.System.Int32,  _
        ByVal age_end As global.System.Int32,  _
        ByVal unit_price As global.System.Int32,  _
        ByVal receipt_request As global.System.String,  _
        ByVal receipt_1yen_view As global.System.String,  _
        ByVal receipt_burden_check As global.System.String,  _
        ByVal outpatient_burden As global.System.String,  _
        ByVal outpatient_cout_rate As global.System.Int32,  _
        ByVal outpatient_cout_fix As global.System.Int32,  _
        ByVal outpatient_cout_upper As global.System.Int32,  _
        ByVal outpatient_day_upper As global.System.Int32,  _
        ByVal outpatient_day_count As global.System.Int32,  _
        ByVal outpatient_month_in_upper As global.System.Int32,  _
        ByVal outpatient_month_out_upper As global.System.Int32,  _
        ByVal outpatient_month_count As global.System.Int32,  _
        ByVal outpatient_drug As global.System.String,  _
        ByVal hosp_burden As global.System.String,  _
        ByVal hosp_cout_rate As global.System.Int32,  _
        ByVal hosp_cout_fix As global.System.Int32,  _
        ByVal hosp_cout_upper As global.System.Int32,  _
        ByVal hosp_day_upper As global.System.Int32,  _
        ByVal hosp_day_count As global.System.Int32,  _
        ByVal hosp_month_upper As global.System.Int32,  _
        ByVal hosp_month_count As global.System.Int32,  _
        ByVal hosp_eat As global.System.String,  _
        ByVal hosp_eat_subsidy As global.System.Int32,  _
        ByVal f_outpatient_burden As global.System.String,  _
        ByVal f_outpatient_cout_rate As global.System.Int32,  _
        ByVal f_outpatient_cout_fix As global.System.Int32,  _
        ByVal f_outpatient_cout_upper As global.System.Int32,  _
        ByVal f_outpatient_day_upper As global.System.Int32,  _
        ByVal f_outpatient_day_count As global.System.Int32,  _
        ByVal f_outpatient_month_in_upper As global.System.Int32,  _
        ByVal f_outpatient_month_out_upper As global.System.Int32,  _
        ByVal f_outpatient_month_count As global.System.Int32,  _
        ByVal f_outpatient_drug As global.System.String,  _
        ByVal f_hosp_burden As global.System.String,  _
        ByVal f_hosp_cout_rate As global.System.Int32,  _
        ByVal f_hosp_cout_fix As global.System.Int32,  _
        ByVal f_hosp_cout_upper As global.System.Int32,  _
        ByVal f_hosp_day_upper As global.System.Int32,  _
        ByVal f_hosp_day_count As global.System.Int32,  _
        ByVal f_hosp_month_upper As global.System.Int32,  _
        ByVal f_hosp_month_count As global.System.Int32,  _
        ByVal f_hosp_eat As global.System.String,  _
        ByVal f_hosp_eat_subsidy As global.System.Int32,  _
        ByVal low_income_outpatient_burden As global.System.String,  _
        ByVal low_income_outpatient_cout_rate As global.System.Int32,  _
        ByVal low_income_outpatient_cout_fix As global.System.Int32,  _
        ByVal low_income_outpatient_cout_upper As global.System.Int32,  _
        ByVal low_income_outpatient_day_upper As global.System.Int32,  _
        ByVal low_income_outpatient_day_count As global.System.Int32,  _
        ByVal low_income_outpatient_month_in_upper As global.System.Int32,  _
        ByVal low_income_outpatient_month_out_upper As global.System.Int32,  _
        ByVal low_income_outpatient_month_count As global.System.Int32,  _
        ByVal low_income_outpatient_drug As global.System.String,  _
        ByVal low_income_hosp_burden As global.System.String,  _
        ByVal low_income_hosp_cout_rate As global.System.Int32,  _
        ByVal low_income_hosp_cout_fix As global.System.Int32,  _
        ByVal low_income_hosp_cout_upper As global.System.Int32,  _
        ByVal low_income_hosp_day_upper As global.System.Int32,  _
        ByVal low_income_hosp_day_count As global.System.Int32,  _
        ByVal low_income_hosp_month_upper As global.System.Int32,  _
        ByVal low_income_hosp_month_count As global.System.Int32,  _
        ByVal low_income_hosp_eat As global.System.String,  _
        ByVal low_income_hosp_eat_subsidy As global.System.Int32,  _
        ByVal low_pensions_outpatient_burden As global.System.String,  _
        ByVal low_pensions_outpatient_cout_rate As global.System.Int32,  _
        ByVal low_pensions_outpatient_cout_fix As global.System.Int32,  _
        ByVal low_pensions_outpatient_cout_upper As global.System.Int32,  _
        ByVal low_pensions_outpatient_day_upper As global.System.Int32,  _
        ByVal low_pensions_outpatient_day_count As global.System.Int32,  _
        ByVal low_pensions_outpatient_month_in_upper As global.System.Int32,  _
        ByVal low_pensions_outpatient_month_out_uppert As global.System.Int32,  _
        ByVal low_pensions_outpatient_month_count As global.System.Int32,  _
        ByVal low_pensions_outpatient_drug As global.System.String,  _
        ByVal low_pensions_hosp_burden As global.System.String,  _
        ByVal low_pensions_hosp_cout_rate As global.System.Int32,  _
        ByVal low_pensions_hosp_cout_fix As global.System.Int32,  _
        ByVal low_pensions_hosp_cout_upper As global.System.Int32,  _
        ByVal low_pensions_hosp_day_upper As global.System.Int32,  _
        ByVal low_pensions_hosp_day_count As global.System.Int32,  _
        ByVal low_pensions_hosp_month_upper As global.System.Int32,  _
        ByVal low_pensions_hosp_month_count As global.System.Int32,  _
        ByVal low_pensions_hosp_eat As global.System.String,  _
        ByVal low_pensions_hosp_eat_subsidy As Global.System.Int32, _
        ByVal prefectures_kbn As Int32, _
        ByVal public_money_area_kbn As Int32, _
        ByVal hidden_flag As Boolean, _
        ByVal start_date As Global.System.DateTime, _
        ByVal end_date As Global.System.DateTime, _
        ByVal user_flg As Global.System.Boolean, _
        ByVal create_date As Global.System.DateTime, _
        ByVal create_user_id As Global.System.Int32, _
        ByVal update_date As Global.System.DateTime, _
        ByVal update_user_id As Global.System.Int32, _
        ByVal data_state As Global.FENDAZA.Common.Enums.DataState)
        ' The first 21 assignments cover identity and general settings: Insurance_no, the
        ' application date pair, the check, limit and receipt strings, and Age_start, Age_end and
        ' Unit_price. Nothing is validated. An Age_start of 70 with an Age_end of 65, or an
        ' Application_end_date before Application_start_date, is stored exactly as given.
        Me.Insurance_no = insurance_no
        Me.Application_start_date = application_start_date
        Me.Application_end_date = application_end_date
        Me.Payment = payment
        Me.Law_no = law_no
        Me.System_name = system_name
        Me.System_name_short = system_name_short
        Me.Insurance_or_public = insurance_or_public
        Me.Law_check = law_check
        Me.Inspection_check = inspection_check
        Me.Recipient_check = recipient_check
        Me.Insurance_sub = insurance_sub
        Me.Insurance_no_limit1 = insurance_no_limit1
        Me.Insurance_no_limit2 = insurance_no_limit2
        Me.Insurance_no_limit3 = insurance_no_limit3
        Me.Age_start = age_start
        Me.Age_end = age_end
        Me.Unit_price = unit_price
        Me.Receipt_request = receipt_request
        Me.Receipt_1yen_view = receipt_1yen_view
        Me.Receipt_burden_check = receipt_burden_check
        ' The first of four twenty-member sets begins here. It has an outpatient block of ten
        ' (Outpatient_burden, eight integers, Outpatient_drug) followed by a hospital block of
        ' ten. The hospital block has a single Hosp_month_upper, where the outpatient block has
        ' separate month_in and month_out limits.
        Me.Outpatient_burden = outpatient_burden
        Me.Outpatient_cout_rate = outpatient_cout_rate
        Me.Outpatient_cout_fix = outpatient_cout_fix
        Me.Outpatient_cout_upper = outpatient_cout_upper
        Me.Outpatient_day_upper = outpatient_day_upper
        Me.Outpatient_day_count = outpatient_day_count
        Me.Outpatient_month_in_upper = outpatient_month_in_upper
        Me.Outpatient_month_out_upper = outpatient_month_out_upper
        Me.Outpatient_month_count = outpatient_month_count
        Me.Outpatient_drug = outpatient_drug
        ' The hospital block ends with Hosp_eat as a String and Hosp_eat_subsidy as an Int32.
        ' These two have no outpatient counterpart, so any mapping that treats both blocks alike
        ' has to handle them separately.
        Me.Hosp_burden = hosp_burden
        Me.Hosp_cout_rate = hosp_cout_rate
        Me.Hosp_cout_fix = hosp_cout_fix
        Me.Hosp_cout_upper = hosp_cout_upper
        Me.Hosp_day_upper = hosp_day_upper
        Me.Hosp_day_count = hosp_day_count
        Me.Hosp_month_upper = hosp_month_upper
        Me.Hosp_month_count = hosp_month_count
        Me.Hosp_eat = hosp_eat
        Me.Hosp_eat_subsidy = hosp_eat_subsidy
        ' The F_ set repeats the twenty members above in the same order and types, differing only
        ' by the prefix. Because the names are so close, an edit that drops the prefix on the left
        ' side would overwrite the unprefixed property and leave the F_ one at its base default.
        Me.F_outpatient_burden = f_outpatient_burden
        Me.F_outpatient_cout_rate = f_outpatient_cout_rate
        Me.F_outpatient_cout_fix = f_outpatient_cout_fix
        Me.F_outpatient_cout_upper = f_outpatient_cout_upper
        Me.F_outpatient_day_upper = f_outpatient_day_upper
        Me.F_outpatient_day_count = f_outpatient_day_count
        Me.F_outpatient_month_in_upper = f_outpatient_month_in_upper
        Me.F_outpatient_month_out_upper = f_outpatient_month_out_upper
        Me.F_outpatient_month_count = f_outpatient_month_count
        Me.F_outpatient_drug = f_outpatient_drug
        Me.F_hosp_burden = f_hosp_burden
        Me.F_hosp_cout_rate = f_hosp_cout_rate
        Me.F_hosp_cout_fix = f_hosp_cout_fix
        Me.F_hosp_cout_upper = f_hosp_cout_upper
        Me.F_hosp_day_upper = f_hosp_day_upper
        Me.F_hosp_day_count = f_hosp_day_count
        Me.F_hosp_month_upper = f_hosp_month_upper
        Me.F_hosp_month_count = f_hosp_month_count
        Me.F_hosp_eat = f_hosp_eat
        Me.F_hosp_eat_subsidy = f_hosp_eat_subsidy
        ' The Low_income_ set is the third copy of the same twenty members, again with identical
        ' types and order.
        Me.Low_income_outpatient_burden = low_income_outpatient_burden
        Me.Low_income_outpatient_cout_rate = low_income_outpatient_cout_rate
        Me.Low_income_outpatient_cout_fix = low_income_outpatient_cout_fix
        Me.Low_income_outpatient_cout_upper = low_income_outpatient_cout_upper
        Me.Low_income_outpatient_day_upper = low_income_outpatient_day_upper
        Me.Low_income_outpatient_day_count = low_income_outpatient_day_count
        Me.Low_income_outpatient_month_in_upper = low_income_outpatient_month_in_upper
        Me.Low_income_outpatient_month_out_upper = low_income_outpatient_month_out_upper
        Me.Low_income_outpatient_month_count = low_income_outpatient_month_count
        Me.Low_income_outpatient_drug = low_income_outpatient_drug
        Me.Low_income_hosp_burden = low_income_hosp_burden
        Me.Low_income_hosp_cout_rate = low_income_hosp_cout_rate
        Me.Low_income_hosp_cout_fix = low_income_hosp_cout_fix
        Me.Low_income_hosp_cout_upper = low_income_hosp_cout_upper
        Me.Low_income_hosp_day_upper = low_income_hosp_day_upper
        Me.Low_income_hosp_day_count = low_income_hosp_day_count
        Me.Low_income_hosp_month_upper = low_income_hosp_month_upper
        Me.Low_income_hosp_month_count = low_income_hosp_month_count
        Me.Low_income_hosp_eat = low_income_hosp_eat
        Me.Low_income_hosp_eat_subsidy = low_income_hosp_eat_subsidy
        ' The Low_pensions_ set is the fourth and last copy of the twenty-member pattern.
        Me.Low_pensions_outpatient_burden = low_pensions_outpatient_burden
        Me.Low_pensions_outpatient_cout_rate = low_pensions_outpatient_cout_rate
        Me.Low_pensions_outpatient_cout_fix = low_pensions_outpatient_cout_fix
        Me.Low_pensions_outpatient_cout_upper = low_pensions_outpatient_cout_upper
        Me.Low_pensions_outpatient_day_upper = low_pensions_outpatient_day_upper
        Me.Low_pensions_outpatient_day_count = low_pensions_outpatient_day_count
        Me.Low_pensions_outpatient_month_in_upper = low_pensions_outpatient_month_in_upper
        ' The spelling Low_pensions_outpatient_month_out_uppert is shared by the parameter, the
        ' inherited property and the row member. If any one of the three is renamed, all three
        ' must change together or the code stops compiling.
        Me.Low_pensions_outpatient_month_out_uppert = low_pensions_outpatient_month_out_uppert
        Me.Low_pensions_outpatient_month_count = low_pensions_outpatient_month_count
        Me.Low_pensions_outpatient_drug = low_pensions_outpatient_drug
        Me.Low_pensions_hosp_burden = low_pensions_hosp_burden
        Me.Low_pensions_hosp_cout_rate = low_pensions_hosp_cout_rate
        Me.Low_pensions_hosp_cout_fix = low_pensions_hosp_cout_fix
        Me.Low_pensions_hosp_cout_upper = low_pensions_hosp_cout_upper
        Me.Low_pensions_hosp_day_upper = low_pensions_hosp_day_upper
        Me.Low_pensions_hosp_day_count = low_pensions_hosp_day_count
        Me.Low_pensions_hosp_month_upper = low_pensions_hosp_month_upper
        Me.Low_pensions_hosp_month_count = low_pensions_hosp_month_count
        Me.Low_pensions_hosp_eat = low_pensions_hosp_eat
        Me.Low_pensions_hosp_eat_subsidy = low_pensions_hosp_eat_subsidy
        ' Prefectures_kbn and Public_money_area_kbn are plain Int32 here, not enums, so any
        ' integer passes through. No range is enforced by this constructor.
        Me.Prefectures_kbn = prefectures_kbn
        Me.Public_money_area_kbn = public_money_area_kbn
        ' Hidden_flag and User_flg are Booleans; passing Nothing for either stores False.
        Me.Hidden_flag = hidden_flag
        ' Start_date and End_date are separate from the application date pair set earlier. Neither
        ' pair is compared, and a Nothing argument becomes DateTime.MinValue.
        Me.Start_date = start_date
        Me.End_date = end_date
        Me.User_flg = user_flg
        ' The create and update stamps and user ids are taken from the caller as they are. This
        ' constructor reads no clock and no current user, so a caller building a new record must
        ' supply them.
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        ' Data_state is set last and also comes from the caller; the constructor does not derive
        ' it from the other values.
        Me.Data_state = data_state
    End Sub


    ''' <summary>
    ''' Copies the same 112 members straight from a FENDAZA.Schema.Insurance_infoRow, each row.X
    ''' into the inherited Me.X of the same name. The InitializeClass step is not run on this path.
    ''' </summary>
    Public Sub New(ByVal row As FENDAZA.Schema.Insurance_infoRow)
        ' A Nothing row throws NullReferenceException at this first read, so the caller receives
        ' no instance.
        Me.Insurance_no = row.Insurance_no
        Me.Application_start_date = row.Application_start_date
        Me.Application_end_date = row.Application_end_date
        Me.Payment = row.Payment
        Me.Law_no = row.Law_no
        Me.System_name = row.System_name
        Me.System_name_short = row.System_name_short
        Me.Insurance_or_public = row.Insurance_or_public
        Me.Law_check = row.Law_check
        Me.Inspection_check = row.Inspection_check
        Me.Recipient_check = row.Recipient_check
        Me.Insurance_sub = row.Insurance_sub
        Me.Insurance_no_limit1 = row.Insurance_no_limit1
        Me.Insurance_no_limit2 = row.Insurance_no_limit2
        Me.Insurance_no_limit3 = row.Insurance_no_limit3
        Me.Age_start = row.Age_start
        Me.Age_end = row.Age_end
        Me.Unit_price = row.Unit_price
        Me.Receipt_request = row.Receipt_request
        Me.Receipt_1yen_view = row.Receipt_1yen_view
        Me.Receipt_burden_check = row.Receipt_burden_check
        Me.Outpatient_burden = row.Outpatient_burden
        Me.Outpatient_cout_rate = row.Outpatient_cout_rate
        Me.Outpatient_cout_fix = row.Outpatient_cout_fix
        Me.Outpatient_cout_upper = row.Outpatient_cout_upper
        Me.Outpatient_day_upper = row.Outpatient_day_upper
        Me.Outpatient_day_count = row.Outpatient_day_count
        Me.Outpatient_month_in_upper = row.Outpatient_month_in_upper
        Me.Outpatient_month_out_upper = row.Outpatient_month_out_upper
        Me.Outpatient_month_count = row.Outpatient_month_count
        Me.Outpatient_drug = row.Outpatient_drug
        Me.Hosp_burden = row.Hosp_burden
        Me.Hosp_cout_rate = row.Hosp_cout_rate
        Me.Hosp_cout_fix = row.Hosp_cout_fix
        Me.Hosp_cout_upper = row.Hosp_cout_upper
        Me.Hosp_day_upper = row.Hosp_day_upper
        Me.Hosp_day_count = row.Hosp_day_count
        Me.Hosp_month_upper = row.Hosp_month_upper
        Me.Hosp_month_count = row.Hosp_month_count
        Me.Hosp_eat = row.Hosp_eat
        Me.Hosp_eat_subsidy = row.Hosp_eat_subsidy
        Me.F_outpatient_burden = row.F_outpatient_burden
        Me.F_outpatient_cout_rate = row.F_outpatient_cout_rate
        Me.F_outpatient_cout_fix = row.F_outpatient_cout_fix
        Me.F_outpatient_cout_upper = row.F_outpatient_cout_upper
        Me.F_outpatient_day_upper = row.F_outpatient_day_upper
        Me.F_outpatient_day_count = row.F_outpatient_day_count
        Me.F_outpatient_month_in_upper = row.F_outpatient_month_in_upper
        Me.F_outpatient_month_out_upper = row.F_outpatient_month_out_upper
        Me.F_outpatient_month_count = row.F_outpatient_month_count
        Me.F_outpatient_drug = row.F_outpatient_drug
        Me.F_hosp_burden = row.F_hosp_burden
        Me.F_hosp_cout_rate = row.F_hosp_cout_rate
        Me.F_hosp_cout_fix = row.F_hosp_cout_fix
        Me.F_hosp_cout_upper = row.F_hosp_cout_upper
        Me.F_hosp_day_upper = row.F_hosp_day_upper
        Me.F_hosp_day_count = row.F_hosp_day_count
        Me.F_hosp_month_upper = row.F_hosp_month_upper
        Me.F_hosp_month_count = row.F_hosp_month_count
        Me.F_hosp_eat = row.F_hosp_eat
        Me.F_hosp_eat_subsidy = row.F_hosp_eat_subsidy
        Me.Low_income_outpatient_burden = row.Low_income_outpatient_burden
        Me.Low_income_outpatient_cout_rate = row.Low_income_outpatient_cout_rate
        Me.Low_income_outpatient_cout_fix = row.Low_income_outpatient_cout_fix
        Me.Low_income_outpatient_cout_upper = row.Low_income_outpatient_cout_upper
        Me.Low_income_outpatient_day_upper = row.Low_income_outpatient_day_upper
        Me.Low_income_outpatient_day_count = row.Low_income_outpatient_day_count
        Me.Low_income_outpatient_month_in_upper = row.Low_income_outpatient_month_in_upper
        Me.Low_income_outpatient_month_out_upper = row.Low_income_outpatient_month_out_upper
        Me.Low_income_outpatient_month_count = row.Low_income_outpatient_month_count
        Me.Low_income_outpatient_drug = row.Low_income_outpatient_drug
        Me.Low_income_hosp_burden = row.Low_income_hosp_burden
        Me.Low_income_hosp_cout_rate = row.Low_income_hosp_cout_rate
        Me.Low_income_hosp_cout_fix = row.Low_income_hosp_cout_fix
        Me.Low_income_hosp_cout_upper = row.Low_income_hosp_cout_upper
        Me.Low_income_hosp_day_upper = row.Low_income_hosp_day_upper
        Me.Low_income_hosp_day_count = row.Low_income_hosp_day_count
        Me.Low_income_hosp_month_upper = row.Low_income_hosp_month_upper
        Me.Low_income_hosp_month_count = row.Low_income_hosp_month_count
        Me.Low_income_hosp_eat = row.Low_income_hosp_eat
        Me.Low_income_hosp_eat_subsidy = row.Low_income_hosp_eat_subsidy
        Me.Low_pensions_outpatient_burden = row.Low_pensions_outpatient_burden
        Me.Low_pensions_outpatient_cout_rate = row.Low_pensions_outpatient_cout_rate
        Me.Low_pensions_outpatient_cout_fix = row.Low_pensions_outpatient_cout_fix
        Me.Low_pensions_outpatient_cout_upper = row.Low_pensions_outpatient_cout_upper
        Me.Low_pensions_outpatient_day_upper = row.Low_pensions_outpatient_day_upper
        Me.Low_pensions_outpatient_day_count = row.Low_pensions_outpatient_day_count
        Me.Low_pensions_outpatient_month_in_upper = row.Low_pensions_outpatient_month_in_upper
        Me.Low_pensions_outpatient_month_out_uppert = row.Low_pensions_outpatient_month_out_uppert
        Me.Low_pensions_outpatient_month_count = row.Low_pensions_outpatient_month_count
        Me.Low_pensions_outpatient_drug = row.Low_pensions_outpatient_drug
        Me.Low_pensions_hosp_burden = row.Low_pensions_hosp_burden
        Me.Low_pensions_hosp_cout_rate = row.Low_pensions_hosp_cout_rate
        Me.Low_pensions_hosp_cout_fix = row.Low_pensions_hosp_cout_fix
        Me.Low_pensions_hosp_cout_upper = row.Low_pensions_hosp_cout_upper
        Me.Low_pensions_hosp_day_upper = row.Low_pensions_hosp_day_upper
        Me.Low_pensions_hosp_day_count = row.Low_pensions_hosp_day_count
        Me.Low_pensions_hosp_month_upper = row.Low_pensions_hosp_month_upper
        Me.Low_pensions_hosp_month_count = row.Low_pensions_hosp_month_count
        Me.Low_pensions_hosp_eat = row.Low_pensions_hosp_eat
        Me.Low_pensions_hosp_eat_subsidy = row.Low_pensions_hosp_eat_subsidy
        ' The kbn values, Hidden_flag and both date pairs pass through from the row unchanged.
        ' They get the same absence of range or order checks as in the value constructor.
        Me.Prefectures_kbn = row.Prefectures_kbn
        Me.Public_money_area_kbn = row.Public_money_area_kbn
        Me.Hidden_flag = row.Hidden_flag
        Me.Start_date = row.Start_date
        Me.End_date = row.End_date
        Me.User_flg = row.User_flg
        Me.Create_date = row.Create_date
        Me.Create_user_id = row.Create_user_id
        Me.Update_date = row.Update_date
        Me.Update_user_id = row.Update_user_id
        ' Data_state is read from the row rather than computed, so the resulting object reports
        ' whatever state the row carries.
        Me.Data_state = row.Data_state
    End Sub


    ''' <summary>
    ''' Empty at present, so New() yields the same object a bare base instance would. Anything added
    ''' here runs only for New().
    ''' </summary>
    Private Sub InitializeClass()

    End Sub

End Class
End Namespace
