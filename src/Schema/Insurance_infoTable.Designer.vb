Namespace Schema
#Region "テーブル : Insurance_infoDataTable"
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class Insurance_infoTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private m_Insurance_noColumn As Global.System.Data.DataColumn

        Private m_Application_start_dateColumn As Global.System.Data.DataColumn

        Private m_Application_end_dateColumn As Global.System.Data.DataColumn

        Private m_PaymentColumn As Global.System.Data.DataColumn

        Private m_Law_noColumn As Global.System.Data.DataColumn

        Private m_System_nameColumn As Global.System.Data.DataColumn

        Private m_System_name_shortColumn As Global.System.Data.DataColumn

        Private m_Insurance_or_publicColumn As Global.System.Data.DataColumn

        Private m_Law_checkColumn As Global.System.Data.DataColumn

        Private m_Inspection_checkColumn As Global.System.Data.DataColumn

        Private m_Recipient_checkColumn As Global.System.Data.DataColumn

        Private m_Insurance_subColumn As Global.System.Data.DataColumn

        Private m_Insurance_no_limit1Column As Global.System.Data.DataColumn

        Private m_Insurance_no_limit2Column As Global.System.Data.DataColumn

        Private m_Insurance_no_limit3Column As Global.System.Data.DataColumn

        Private m_Age_startColumn As Global.System.Data.DataColumn

        Private m_Age_endColumn As Global.System.Data.DataColumn

        Private m_Unit_priceColumn As Global.System.Data.DataColumn

        Private m_Receipt_requestColumn As Global.System.Data.DataColumn

        Private m_Receipt_1yen_viewColumn As Global.System.Data.DataColumn

        Private m_Receipt_burden_checkColumn As Global.System.Data.DataColumn

        Private m_Outpatient_burdenColumn As Global.System.Data.DataColumn

        Private m_Outpatient_cout_rateColumn As Global.System.Data.DataColumn

        Private m_Outpatient_cout_fixColumn As Global.System.Data.DataColumn

        Private m_Outpatient_cout_upperColumn As Global.System.Data.DataColumn

        Private m_Outpatient_day_upperColumn As Global.System.Data.DataColumn

        Private m_Outpatient_day_countColumn As Global.System.Data.DataColumn

        Private m_Outpatient_month_in_upperColumn As Global.System.Data.DataColumn

        Private m_Outpatient_month_out_upperColumn As Global.System.Data.DataColumn

        Private m_Outpatient_month_countColumn As Global.System.Data.DataColumn

        Private m_Outpatient_drugColumn As Global.System.Data.DataColumn

        Private m_Hosp_burdenColumn As Global.System.Data.DataColumn

        Private m_Hosp_cout_rateColumn As Global.System.Data.DataColumn

        Private m_Hosp_cout_fixColumn As Global.System.Data.DataColumn

        Private m_Hosp_cout_upperColumn As Global.System.Data.DataColumn

        Private m_Hosp_day_upperColumn As Global.System.Data.DataColumn

        Private m_Hosp_day_countColumn As Global.System.Data.DataColumn

        Private m_Hosp_month_upperColumn As Global.System.Data.DataColumn

        Private m_Hosp_month_countColumn As Global.System.Data.DataColumn

        Private m_Hosp_eatColumn As Global.System.Data.DataColumn

        Private m_Hosp_eat_subsidyColumn As Global.System.Data.DataColumn

        Private m_F_outpatient_burdenColumn As Global.System.Data.DataColumn

        Private m_F_outpatient_cout_rateColumn As Global.System.Data.DataColumn

        Private m_F_outpatient_cout_fixColumn As Global.System.Data.DataColumn

        Private m_F_outpatient_cout_upperColumn As Global.System.Data.DataColumn

        Private m_F_outpatient_day_upperColumn As Global.System.Data.DataColumn

        Private m_F_outpatient_day_countColumn As Global.System.Data.DataColumn

        Private m_F_outpatient_month_in_upperColumn As Global.System.Data.DataColumn

        Private m_F_outpatient_month_out_upperColumn As Global.System.Data.DataColumn

        Private m_F_outpatient_month_countColumn As Global.System.Data.DataColumn

        Private m_F_outpatient_drugColumn As Global.System.Data.DataColumn

        Private m_F_hosp_burdenColumn As Global.System.Data.DataColumn

        Private m_F_hosp_cout_rateColumn As Global.System.Data.DataColumn

        Private m_F_hosp_cout_fixColumn As Global.System.Data.DataColumn

        Private m_F_hosp_cout_upperColumn As Global.System.Data.DataColumn

        Private m_F_hosp_day_upperColumn As Global.System.Data.DataColumn

        Private m_F_hosp_day_countColumn As Global.System.Data.DataColumn

        Private m_F_hosp_month_upperColumn As Global.System.Data.DataColumn

        Private m_F_hosp_month_countColumn As Global.System.Data.DataColumn

        Private m_F_hosp_eatColumn As Global.System.Data.DataColumn

        Private m_F_hosp_eat_subsidyColumn As Global.System.Data.DataColumn

        Private m_Low_income_outpatient_burdenColumn As Global.System.Data.DataColumn

        Private m_Low_income_outpatient_cout_rateColumn As Global.System.Data.DataColumn

        Private m_Low_income_outpatient_cout_fixColumn As Global.System.Data.DataColumn

        Private m_Low_income_outpatient_cout_upperColumn As Global.System.Data.DataColumn

        Private m_Low_income_outpatient_day_upperColumn As Global.System.Data.DataColumn

        Private m_Low_income_outpatient_day_countColumn As Global.System.Data.DataColumn

        Private m_Low_income_outpatient_month_in_upperColumn As Global.System.Data.DataColumn

        Private m_Low_income_outpatient_month_out_upperColumn As Global.System.Data.DataColumn

        Private m_Low_income_outpatient_month_countColumn As Global.System.Data.DataColumn

        Private m_Low_income_outpatient_drugColumn As Global.System.Data.DataColumn

        Private m_Low_income_hosp_burdenColumn As Global.System.Data.DataColumn

        Private m_Low_income_hosp_cout_rateColumn As Global.System.Data.DataColumn

        Private m_Low_income_hosp_cout_fixColumn As Global.System.Data.DataColumn

        Private m_Low_income_hosp_cout_upperColumn As Global.System.Data.DataColumn

        Private m_Low_income_hosp_day_upperColumn As Global.System.Data.DataColumn

        Private m_Low_income_hosp_day_countColumn As Global.System.Data.DataColumn

        Private m_Low_income_hosp_month_upperColumn As Global.System.Data.DataColumn

        Private m_Low_income_hosp_month_countColumn As Global.System.Data.DataColumn

        Private m_Low_income_hosp_eatColumn As Global.System.Data.DataColumn

        Private m_Low_income_hosp_eat_subsidyColumn As Global.System.Data.DataColumn

        Private m_Low_pensions_outpatient_burdenColumn As Global.System.Data.DataColumn

        Private m_Low_pensions_outpatient_cout_rateColumn As Global.System.Data.DataColumn

        Private m_Low_pensions_outpatient_cout_fixColumn As Global.System.Data.DataColumn

        Private m_Low_pensions_outpatient_cout_upperColumn As Global.System.Data.DataColumn

        Private m_Low_pensions_outpatient_day_upperColumn As Global.System.Data.DataColumn

        Private m_Low_pensions_outpatient_day_countColumn As Global.System.Data.DataColumn

        Private m_Low_pensions_outpatient_month_in_upperColumn As Global.System.Data.DataColumn

        Private m_Low_pensions_outpatient_month_out_uppertColumn As Global.System.Data.DataColumn

        Private m_Low_pensions_outpatient_month_countColumn As Global.System.Data.DataColumn

        Private m_Low_pensions_outpatient_drugColumn As Global.System.Data.DataColumn

        Private m_Low_pensions_hosp_burdenColumn As Global.System.Data.DataColumn

        Private m_Low_pensions_hosp_cout_rateColumn As Global.System.Data.DataColumn

        Private m_Low_pensions_hosp_cout_fixColumn As Global.System.Data.DataColumn

        Private m_Low_pensions_hosp_cout_upperColumn As Global.System.Data.DataColumn

        Private m_Low_pensions_hosp_day_upperColumn As Global.System.Data.DataColumn

        Private m_Low_pensions_hosp_day_countColumn As Global.System.Data.DataColumn

        Private m_Low_pensions_hosp_month_upperColumn As Global.System.Data.DataColumn

        Private m_Low_pensions_hosp_month_countColumn As Global.System.Data.DataColumn

        Private m_Low_pensions_hosp_eatColumn As Global.System.Data.DataColumn

        Private m_Low_pensions_hosp_eat_subsidyColumn As Global.System.Data.DataColumn

        Private m_Prefectures_kbnColumn As Global.System.Data.DataColumn

        Private m_Public_money_area_kbnColumn As Global.System.Data.DataColumn

        Private m_Hidden_flagColumn As Global.System.Data.DataColumn

        Private m_Start_dateColumn As Global.System.Data.DataColumn

        Private m_End_dateColumn As Global.System.Data.DataColumn

        Private m_User_flgColumn As Global.System.Data.DataColumn

        Private m_Create_dateColumn As Global.System.Data.DataColumn

        Private m_Create_user_idColumn As Global.System.Data.DataColumn

        Private m_Update_dateColumn As Global.System.Data.DataColumn

        Private m_Update_user_idColumn As Global.System.Data.DataColumn

        Private m_Data_stateColumn As Global.System.Data.DataColumn

        Friend Sub New()
            MyBase.New("Insurance_infoTable")
            Me.InitClass()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString() <> table.DataSet.Locale.ToString()) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        <Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As Insurance_infoRow
            Get
                Return CType(Me.Rows(index), Insurance_infoRow)
            End Get
        End Property

        Friend ReadOnly Property Insurance_noColumn() As Global.System.Data.DataColumn
            Get
                Return m_Insurance_noColumn
            End Get
        End Property

        Friend ReadOnly Property Application_start_dateColumn() As Global.System.Data.DataColumn
            Get
                Return m_Application_start_dateColumn
            End Get
        End Property

        Friend ReadOnly Property Application_end_dateColumn() As Global.System.Data.DataColumn
            Get
                Return m_Application_end_dateColumn
            End Get
        End Property

        Friend ReadOnly Property PaymentColumn() As Global.System.Data.DataColumn
            Get
                Return m_PaymentColumn
            End Get
        End Property

        Friend ReadOnly Property Law_noColumn() As Global.System.Data.DataColumn
            Get
                Return m_Law_noColumn
            End Get
        End Property

        Friend ReadOnly Property System_nameColumn() As Global.System.Data.DataColumn
            Get
                Return m_System_nameColumn
            End Get
        End Property

        Friend ReadOnly Property System_name_shortColumn() As Global.System.Data.DataColumn
            Get
                Return m_System_name_shortColumn
            End Get
        End Property

        Friend ReadOnly Property Insurance_or_publicColumn() AS Global.System.Data.DataColumn
            Get
                Return m_Insurance_or_publicColumn
            End Get
        End Property

        Friend ReadOnly Property Law_checkColumn() AS Global.System.Data.DataColumn
            Get
                Return m_Law_checkColumn
            End Get
        End Property

        Friend ReadOnly Property Inspection_checkColumn() AS Global.System.Data.DataColumn
            Get
                Return m_Inspection_checkColumn
            End Get
        End Property

        Friend ReadOnly Property Recipient_checkColumn() AS Global.System.Data.DataColumn
            Get
                Return m_Recipient_checkColumn
            End Get
        End Property

        Friend ReadOnly Property Insurance_subColumn() AS Global.System.Data.DataColumn
            Get
                Return m_Insurance_subColumn
            End Get
        End Property

        Friend ReadOnly Property Insurance_no_limit1Column() AS Global.System.Data.DataColumn
            Get
                Return m_Insurance_no_limit1Column
            End Get
        End Property

        Friend ReadOnly Property Insurance_no_limit2Column() AS Global.System.Data.DataColumn
            Get
                Return m_Insurance_no_limit2Column
            End Get
        End Property

        Friend ReadOnly Property Insurance_no_limit3Column() AS Global.System.Data.DataColumn
            Get
                Return m_Insurance_no_limit3Column
            End Get
        End Property

        Friend ReadOnly Property Age_startColumn() As Global.System.Data.DataColumn
            Get
                Return m_Age_startColumn
            End Get
        End Property

        Friend ReadOnly Property Age_endColumn() As Global.System.Data.DataColumn
            Get
                Return m_Age_endColumn
            End Get
        End Property

        Friend ReadOnly Property Unit_priceColumn() As Global.System.Data.DataColumn
            Get
                Return m_Unit_priceColumn
            End Get
        End Property

        Friend ReadOnly Property Receipt_requestColumn() As Global.System.Data.DataColumn
            Get
                Return m_Receipt_requestColumn
            End Get
        End Property

        Friend ReadOnly Property Receipt_1yen_viewColumn() As Global.System.Data.DataColumn
            Get
                Return m_Receipt_1yen_viewColumn
            End Get
        End Property

        Friend ReadOnly Property Receipt_burden_checkColumn() As Global.System.Data.DataColumn
            Get
                Return m_Receipt_burden_checkColumn
            End Get
        End Property

        Friend ReadOnly Property Outpatient_burdenColumn() As Global.System.Data.DataColumn
            Get
                Return m_Outpatient_burdenColumn
            End Get
        End Property

        Friend ReadOnly Property Outpatient_cout_rateColumn() As Global.System.Data.DataColumn
            Get
                Return m_Outpatient_cout_rateColumn
            End Get
        End Property

        Friend ReadOnly Property Outpatient_cout_fixColumn() As Global.System.Data.DataColumn
            Get
                Return m_Outpatient_cout_fixColumn
            End Get
        End Property

        Friend ReadOnly Property Outpatient_cout_upperColumn() As Global.System.Data.DataColumn
            Get
                Return m_Outpatient_cout_upperColumn
            End Get
        End Property

        Friend ReadOnly Property Outpatient_day_upperColumn() As Global.System.Data.DataColumn
            Get
                Return m_Outpatient_day_upperColumn
            End Get
        End Property

        Friend ReadOnly Property Outpatient_day_countColumn() As Global.System.Data.DataColumn
            Get
                Return m_Outpatient_day_countColumn
            End Get
        End Property

        Friend ReadOnly Property Outpatient_month_in_upperColumn() AS Global.System.Data.DataColumn
            Get
                Return m_Outpatient_month_in_upperColumn
            End Get
        End Property


        Friend ReadOnly Property Outpatient_month_out_upperColumn() As Global.System.Data.DataColumn
            Get
                Return m_Outpatient_month_out_upperColumn
            End Get
        End Property

        Friend ReadOnly Property Outpatient_month_countColumn() As Global.System.Data.DataColumn
            Get
                Return m_Outpatient_month_countColumn
            End Get
        End Property

        Friend ReadOnly Property Outpatient_drugColumn() As Global.System.Data.DataColumn
            Get
                Return m_Outpatient_drugColumn
            End Get
        End Property

        Friend ReadOnly Property Hosp_burdenColumn() As Global.System.Data.DataColumn
            Get
                Return m_Hosp_burdenColumn
            End Get
        End Property

        Friend ReadOnly Property Hosp_cout_rateColumn() As Global.System.Data.DataColumn
            Get
                Return m_Hosp_cout_rateColumn
            End Get
        End Property

        Friend ReadOnly Property Hosp_cout_fixColumn() As Global.System.Data.DataColumn
            Get
                Return m_Hosp_cout_fixColumn
            End Get
        End Property

        Friend ReadOnly Property Hosp_cout_upperColumn() As Global.System.Data.DataColumn
            Get
                Return m_Hosp_cout_upperColumn
            End Get
        End Property

        Friend ReadOnly Property Hosp_day_upperColumn() As Global.System.Data.DataColumn
            Get
                Return m_Hosp_day_upperColumn
            End Get
        End Property

        Friend ReadOnly Property Hosp_day_countColumn() As Global.System.Data.DataColumn
            Get
                Return m_Hosp_day_countColumn
            End Get
        End Property

        Friend ReadOnly Property Hosp_month_upperColumn() As Global.System.Data.DataColumn
            Get
                Return m_Hosp_month_upperColumn
            End Get
        End Property

        Friend ReadOnly Property Hosp_month_countColumn() As Global.System.Data.DataColumn
            Get
                Return m_Hosp_month_countColumn
            End Get
        End Property

        Friend ReadOnly Property Hosp_eatColumn() As Global.System.Data.DataColumn
            Get
                Return m_Hosp_eatColumn
            End Get
        End Property

        Friend ReadOnly Property Hosp_eat_subsidyColumn() As Global.System.Data.DataColumn
            Get
                Return m_Hosp_eat_subsidyColumn
            End Get
        End Property

        Friend ReadOnly Property F_outpatient_burdenColumn() As Global.System.Data.DataColumn
            Get
                Return m_F_outpatient_burdenColumn
            End Get
        End Property

        Friend ReadOnly Property F_outpatient_cout_rateColumn() As Global.System.Data.DataColumn
            Get
                Return m_F_outpatient_cout_rateColumn
            End Get
        End Property

        Friend ReadOnly Property F_outpatient_cout_fixColumn() As Global.System.Data.DataColumn
            Get
                Return m_F_outpatient_cout_fixColumn
            End Get
        End Property

        Friend ReadOnly Property F_outpatient_cout_upperColumn() As Global.System.Data.DataColumn
            Get
                Return m_F_outpatient_cout_upperColumn
            End Get
        End Property

        Friend ReadOnly Property F_outpatient_day_upperColumn() As Global.System.Data.DataColumn
            Get
                Return m_F_outpatient_day_upperColumn
            End Get
        End Property

        Friend ReadOnly Property F_outpatient_day_countColumn() As Global.System.Data.DataColumn
            Get
                Return m_F_outpatient_day_countColumn
            End Get
        End Property

        Friend ReadOnly Property F_outpatient_month_in_upperColumn() AS Global.System.Data.DataColumn
            Get
                Return m_F_outpatient_month_in_upperColumn
            End Get
        End Property

        Friend ReadOnly Property F_outpatient_month_out_upperColumn() As Global.System.Data.DataColumn
            Get
                Return m_F_outpatient_month_out_upperColumn
            End Get
        End Property

        Friend ReadOnly Property F_outpatient_month_countColumn() As Global.System.Data.DataColumn
            Get
                Return m_F_outpatient_month_countColumn
            End Get
        End Property

        Friend ReadOnly Property F_outpatient_drugColumn() As Global.System.Data.DataColumn
            Get
                Return m_F_outpatient_drugColumn
            End Get
        End Property

        Friend ReadOnly Property F_hosp_burdenColumn() As Global.System.Data.DataColumn
            Get
                Return m_F_hosp_burdenColumn
            End Get
        End Property

        Friend ReadOnly Property F_hosp_cout_rateColumn() As Global.System.Data.DataColumn
            Get
                Return m_F_hosp_cout_rateColumn
            End Get
        End Property

        Friend ReadOnly Property F_hosp_cout_fixColumn() As Global.System.Data.DataColumn
            Get
                Return m_F_hosp_cout_fixColumn
            End Get
        End Property

        Friend ReadOnly Property F_hosp_cout_upperColumn() As Global.System.Data.DataColumn
            Get
                Return m_F_hosp_cout_upperColumn
            End Get
        End Property

        Friend ReadOnly Property F_hosp_day_upperColumn() As Global.System.Data.DataColumn
            Get
                Return m_F_hosp_day_upperColumn
            End Get
        End Property

        Friend ReadOnly Property F_hosp_day_countColumn() As Global.System.Data.DataColumn
            Get
                Return m_F_hosp_day_countColumn
            End Get
        End Property

        Friend ReadOnly Property F_hosp_month_upperColumn() As Global.System.Data.DataColumn
            Get
                Return m_F_hosp_month_upperColumn
            End Get
        End Property

        Friend ReadOnly Property F_hosp_month_countColumn() As Global.System.Data.DataColumn
            Get
                Return m_F_hosp_month_countColumn
            End Get
        End Property

        Friend ReadOnly Property F_hosp_eatColumn() As Global.System.Data.DataColumn
            Get
                Return m_F_hosp_eatColumn
            End Get
        End Property

        Friend ReadOnly Property F_hosp_eat_subsidyColumn() As Global.System.Data.DataColumn
            Get
                Return m_F_hosp_eat_subsidyColumn
            End Get
        End Property

        Friend ReadOnly Property Low_income_outpatient_burdenColumn() As Global.System.Data.DataColumn
            Get
                Return m_Low_income_outpatient_burdenColumn
            End Get
        End Property

        Friend ReadOnly Property Low_income_outpatient_cout_rateColumn() As Global.System.Data.DataColumn
            Get
                Return m_Low_income_outpatient_cout_rateColumn
            End Get
        End Property

        Friend ReadOnly Property Low_income_outpatient_cout_fixColumn() As Global.System.Data.DataColumn
            Get
                Return m_Low_income_outpatient_cout_fixColumn
            End Get
        End Property

        Friend ReadOnly Property Low_income_outpatient_cout_upperColumn() As Global.System.Data.DataColumn
            Get
                Return m_Low_income_outpatient_cout_upperColumn
            End Get
        End Property

        Friend ReadOnly Property Low_income_outpatient_day_upperColumn() As Global.System.Data.DataColumn
            Get
                Return m_Low_income_outpatient_day_upperColumn
            End Get
        End Property

        Friend ReadOnly Property Low_income_outpatient_day_countColumn() As Global.System.Data.DataColumn
            Get
                Return m_Low_income_outpatient_day_countColumn
            End Get
        End Property

        Friend ReadOnly Property Low_income_outpatient_month_in_upperColumn() AS Global.System.Data.DataColumn
            Get
                Return m_Low_income_outpatient_month_in_upperColumn
            End Get
        End Property

        Friend ReadOnly Property Low_income_outpatient_month_out_upperColumn() As Global.System.Data.DataColumn
            Get
                Return m_Low_income_outpatient_month_out_upperColumn
            End Get
        End Property

        Friend ReadOnly Property Low_income_outpatient_month_countColumn() As Global.System.Data.DataColumn
            Get
                Return m_Low_income_outpatient_month_countColumn
            End Get
        End Property

        Friend ReadOnly Property Low_income_outpatient_drugColumn() As Global.System.Data.DataColumn
            Get
                Return m_Low_income_outpatient_drugColumn
            End Get
        End Property

        Friend ReadOnly Property Low_income_hosp_burdenColumn() As Global.System.Data.DataColumn
            Get
                Return m_Low_income_hosp_burdenColumn
            End Get
        End Property

        Friend ReadOnly Property Low_income_hosp_cout_rateColumn() As Global.System.Data.DataColumn
            Get
                Return m_Low_income_hosp_cout_rateColumn
            End Get
        End Property

        Friend ReadOnly Property Low_income_hosp_cout_fixColumn() As Global.System.Data.DataColumn
            Get
                Return m_Low_income_hosp_cout_fixColumn
            End Get
        End Property

        Friend ReadOnly Property Low_income_hosp_cout_upperColumn() As Global.System.Data.DataColumn
            Get
                Return m_Low_income_hosp_cout_upperColumn
            End Get
        End Property

        Friend ReadOnly Property Low_income_hosp_day_upperColumn() As Global.System.Data.DataColumn
            Get
                Return m_Low_income_hosp_day_upperColumn
            End Get
        End Property

        Friend ReadOnly Property Low_income_hosp_day_countColumn() As Global.System.Data.DataColumn
            Get
                Return m_Low_income_hosp_day_countColumn
            End Get
        End Property

        Friend ReadOnly Property Low_income_hosp_month_upperColumn() As Global.System.Data.DataColumn
            Get
                Return m_Low_income_hosp_month_upperColumn
            End Get
        End Property

        Friend ReadOnly Property Low_income_hosp_month_countColumn() As Global.System.Data.DataColumn
            Get
                Return m_Low_income_hosp_month_countColumn
            End Get
        End Property

        Friend ReadOnly Property Low_income_hosp_eatColumn() As Global.System.Data.DataColumn
            Get
                Return m_Low_income_hosp_eatColumn
            End Get
        End Property

        Friend ReadOnly Property Low_income_hosp_eat_subsidyColumn() As Global.System.Data.DataColumn
            Get
                Return m_Low_income_hosp_eat_subsidyColumn
            End Get
        End Property

        Friend ReadOnly Property Low_pensions_outpatient_burdenColumn() As Global.System.Data.DataColumn
            Get
                Return m_Low_pensions_outpatient_burdenColumn
            End Get
        End Property

        Friend ReadOnly Property Low_pensions_outpatient_cout_rateColumn() As Global.System.Data.DataColumn
            Get
                Return m_Low_pensions_outpatient_cout_rateColumn
            End Get
        End Property

        Friend ReadOnly Property Low_pensions_outpatient_cout_fixColumn() As Global.System.Data.DataColumn
            Get
                Return m_Low_pensions_outpatient_cout_fixColumn
            End Get
        End Property

        Friend ReadOnly Property Low_pensions_outpatient_cout_upperColumn() As Global.System.Data.DataColumn
            Get
                Return m_Low_pensions_outpatient_cout_upperColumn
            End Get
        End Property

        Friend ReadOnly Property Low_pensions_outpatient_day_upperColumn() As Global.System.Data.DataColumn
            Get
                Return m_Low_pensions_outpatient_day_upperColumn
            End Get
        End Property

        Friend ReadOnly Property Low_pensions_outpatient_day_countColumn() As Global.System.Data.DataColumn
            Get
                Return m_Low_pensions_outpatient_day_countColumn
            End Get
        End Property

        Friend ReadOnly Property Low_pensions_outpatient_month_in_upperColumn() AS Global.System.Data.DataColumn
            Get
                Return m_Low_pensions_outpatient_month_in_upperColumn
            End Get
        End Property

        Friend ReadOnly Property Low_pensions_outpatient_month_out_uppertColumn() As Global.System.Data.DataColumn
            Get
                Return m_Low_pensions_outpatient_month_out_uppertColumn
            End Get
        End Property

        Friend ReadOnly Property Low_pensions_outpatient_month_countColumn() As Global.System.Data.DataColumn
            Get
                Return m_Low_pensions_outpatient_month_countColumn
            End Get
        End Property

        Friend ReadOnly Property Low_pensions_outpatient_drugColumn() As Global.System.Data.DataColumn
            Get
                Return m_Low_pensions_outpatient_drugColumn
            End Get
        End Property

        Friend ReadOnly Property Low_pensions_hosp_burdenColumn() As Global.System.Data.DataColumn
            Get
                Return m_Low_pensions_hosp_burdenColumn
            End Get
        End Property

        Friend ReadOnly Property Low_pensions_hosp_cout_rateColumn() As Global.System.Data.DataColumn
            Get
                Return m_Low_pensions_hosp_cout_rateColumn
            End Get
        End Property

        Friend ReadOnly Property Low_pensions_hosp_cout_fixColumn() As Global.System.Data.DataColumn
            Get
                Return m_Low_pensions_hosp_cout_fixColumn
            End Get
        End Property

        Friend ReadOnly Property Low_pensions_hosp_cout_upperColumn() As Global.System.Data.DataColumn
            Get
                Return m_Low_pensions_hosp_cout_upperColumn
            End Get
        End Property

        Friend ReadOnly Property Low_pensions_hosp_day_upperColumn() As Global.System.Data.DataColumn
            Get
                Return m_Low_pensions_hosp_day_upperColumn
            End Get
        End Property

        Friend ReadOnly Property Low_pensions_hosp_day_countColumn() As Global.System.Data.DataColumn
            Get
                Return m_Low_pensions_hosp_day_countColumn
            End Get
        End Property

        Friend ReadOnly Property Low_pensions_hosp_month_upperColumn() As Global.System.Data.DataColumn
            Get
                Return m_Low_pensions_hosp_month_upperColumn
            End Get
        End Property

        Friend ReadOnly Property Low_pensions_hosp_month_countColumn() As Global.System.Data.DataColumn
            Get
                Return m_Low_pensions_hosp_month_countColumn
            End Get
        End Property

        Friend ReadOnly Property Low_pensions_hosp_eatColumn() as Global.System.Data.DataColumn
            Get
                Return m_Low_pensions_hosp_eatColumn
            End Get
        End Property

        Friend ReadOnly Property Low_pensions_hosp_eat_subsidyColumn() as Global.System.Data.DataColumn
            Get
                Return m_Low_pensions_hosp_eat_subsidyColumn
            End Get
        End Property

        Friend ReadOnly Property Prefectures_kbnColumn() As Global.System.Data.DataColumn
            Get
                Return m_Prefectures_kbnColumn
            End Get
        End Property

        Friend ReadOnly Property Public_money_area_kbnColumn() As Global.System.Data.DataColumn
            Get
                Return m_Public_money_area_kbnColumn
            End Get
        End Property

        Friend ReadOnly Property Hidden_flagColumn() As Global.System.Data.DataColumn
            Get
                Return m_Hidden_flagColumn
            End Get
        End Property

        Friend ReadOnly Property Start_dateColumn() As Global.System.Data.DataColumn
            Get
                Return m_Start_dateColumn
            End Get
        End Property

        Friend ReadOnly Property End_dateColumn() As Global.System.Data.DataColumn
            Get
                Return m_End_dateColumn
            End Get
        End Property

        Friend ReadOnly Property User_flgColumn() As Global.System.Data.DataColumn
            Get
                Return m_User_flgColumn
            End Get
        End Property

        Friend ReadOnly Property Create_dateColumn() As Global.System.Data.DataColumn
            Get
                Return m_Create_dateColumn
            End Get
        End Property

        Friend ReadOnly Property Create_user_idColumn() As Global.System.Data.DataColumn
            Get
                Return m_Create_user_idColumn
            End Get
        End Property

        Friend ReadOnly Property Update_dateColumn() As Global.System.Data.DataColumn
            Get
                Return m_Update_dateColumn
            End Get
        End Property

        Friend ReadOnly Property Update_user_idColumn() As Global.System.Data.DataColumn
            Get
                Return m_Update_user_idColumn
            End Get
        End Property

        Friend ReadOnly Property Data_stateColumn() As Global.System.Data.DataColumn
            Get
                Return m_Data_stateColumn
            End Get
        End Property

        Public Sub AddInsurance_infoRow(ByVal row As Insurance_infoRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindByPrimaryKey(ByVal insurance_no as String, ByVal application_start_date as Date, ByVal payment as String, ByVal prefectures_kbn As Integer, ByVal public_money_area_kbn As Integer) As Insurance_infoRow
            Return CType(Me.Rows.Find(New Object() {insurance_no, application_start_date, payment, prefectures_kbn, public_money_area_kbn}), Insurance_infoRow)
        End Function

        Public Function GetEnumerator() as Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator()
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Insurance_infoTable = CType(MyBase.Clone(),  Insurance_infoTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Insurance_infoTable()
        End Function

        Friend Sub InitVars()
            ' テーブル列のプロパティを初期化します。
            m_Insurance_noColumn = MyBase.Columns("Insurance_no")
            m_Application_start_dateColumn = MyBase.Columns("Application_start_date")
            m_Application_end_dateColumn = MyBase.Columns("Application_end_date")
            m_PaymentColumn = MyBase.Columns("Payment")
            m_Law_noColumn = MyBase.Columns("Law_no")
            m_System_nameColumn = MyBase.Columns("System_name")
            m_System_name_shortColumn = MyBase.Columns("System_name_short")
            m_Insurance_or_publicColumn = MyBase.Columns("Insurance_or_public")
            m_Law_checkColumn = MyBase.Columns("Law_check")
            m_Inspection_checkColumn = MyBase.Columns("Inspection_check")
            m_Recipient_checkColumn = MyBase.Columns("Recipient_check")
            m_Insurance_subColumn = MyBase.Columns("Insurance_sub")
            m_Insurance_no_limit1Column = MyBase.Columns("Insurance_no_limit1")
            m_Insurance_no_limit2Column = MyBase.Columns("Insurance_no_limit2")
            m_Insurance_no_limit3Column = MyBase.Columns("Insurance_no_limit3")
            m_Age_startColumn = MyBase.Columns("Age_start")
            m_Age_endColumn = MyBase.Columns("Age_end")
            m_Unit_priceColumn = MyBase.Columns("Unit_price")
            m_Receipt_requestColumn = MyBase.Columns("Receipt_request")
            m_Receipt_1yen_viewColumn = MyBase.Columns("Receipt_1yen_view")
            m_Receipt_burden_checkColumn = MyBase.Columns("Receipt_burden_check")
            m_Outpatient_burdenColumn = MyBase.Columns("Outpatient_burden")
            m_Outpatient_cout_rateColumn = MyBase.Columns("Outpatient_cout_rate")
            m_Outpatient_cout_fixColumn = MyBase.Columns("Outpatient_cout_fix")
            m_Outpatient_cout_upperColumn = MyBase.Columns("Outpatient_cout_upper")
            m_Outpatient_day_upperColumn = MyBase.Columns("Outpatient_day_upper")
            m_Outpatient_day_countColumn = MyBase.Columns("Outpatient_day_count")
            m_Outpatient_month_in_upperColumn = MyBase.Columns("Outpatient_month_in_upper")
            m_Outpatient_month_out_upperColumn = MyBase.Columns("Outpatient_month_out_upper")
            m_Outpatient_month_countColumn = MyBase.Columns("Outpatient_month_count")
            m_Outpatient_drugColumn = MyBase.Columns("Outpatient_drug")
            m_Hosp_burdenColumn = MyBase.Columns("Hosp_burden")
            m_Hosp_cout_rateColumn = MyBase.Columns("Hosp_cout_rate")
            m_Hosp_cout_fixColumn = MyBase.Columns("Hosp_cout_fix")
            m_Hosp_cout_upperColumn = MyBase.Columns("Hosp_cout_upper")
            m_Hosp_day_upperColumn = MyBase.Columns("Hosp_day_upper")
            m_Hosp_day_countColumn = MyBase.Columns("Hosp_day_count")
            m_Hosp_month_upperColumn = MyBase.Columns("Hosp_month_upper")
            m_Hosp_month_countColumn = MyBase.Columns("Hosp_month_count")
            m_Hosp_eatColumn = MyBase.Columns("Hosp_eat")
            m_Hosp_eat_subsidyColumn = MyBase.Columns("Hosp_eat_subsidy")
            m_F_outpatient_burdenColumn = MyBase.Columns("F_outpatient_burden")
            m_F_outpatient_cout_rateColumn = MyBase.Columns("F_outpatient_cout_rate")
            m_F_outpatient_cout_fixColumn = MyBase.Columns("F_outpatient_cout_fix")
            m_F_outpatient_cout_upperColumn = MyBase.Columns("F_outpatient_cout_upper")
            m_F_outpatient_day_upperColumn = MyBase.Columns("F_outpatient_day_upper")
            m_F_outpatient_day_countColumn = MyBase.Columns("F_outpatient_day_count")
            m_F_outpatient_month_in_upperColumn = MyBase.Columns("F_outpatient_month_in_upper")
            m_F_outpatient_month_out_upperColumn = MyBase.Columns("F_outpatient_month_out_upper")
            m_F_outpatient_month_countColumn = MyBase.Columns("F_outpatient_month_count")
            m_F_outpatient_drugColumn = MyBase.Columns("F_outpatient_drug")
            m_F_hosp_burdenColumn = MyBase.Columns("F_hosp_burden")
            m_F_hosp_cout_rateColumn = MyBase.Columns("F_hosp_cout_rate")
            m_F_hosp_cout_fixColumn = MyBase.Columns("F_hosp_cout_fix")
            m_F_hosp_cout_upperColumn = MyBase.Columns("F_hosp_cout_upper")
            m_F_hosp_day_upperColumn = MyBase.Columns("F_hosp_day_upper")
            m_F_hosp_day_countColumn = MyBase.Columns("F_hosp_day_count")
            m_F_hosp_month_upperColumn = MyBase.Columns("F_hosp_month_upper")
            m_F_hosp_month_countColumn = MyBase.Columns("F_hosp_month_count")
            m_F_hosp_eatColumn = MyBase.Columns("F_hosp_eat")
            m_F_hosp_eat_subsidyColumn = MyBase.Columns("F_hosp_eat_subsidy")
            m_Low_income_outpatient_burdenColumn = MyBase.Columns("Low_income_outpatient_burden")
            m_Low_income_outpatient_cout_rateColumn = MyBase.Columns("Low_income_outpatient_cout_rate")
            m_Low_income_outpatient_cout_fixColumn = MyBase.Columns("Low_income_outpatient_cout_fix")
            m_Low_income_outpatient_cout_upperColumn = MyBase.Columns("Low_income_outpatient_cout_upper")
            m_Low_income_outpatient_day_upperColumn = MyBase.Columns("Low_income_outpatient_day_upper")
            m_Low_income_outpatient_day_countColumn = MyBase.Columns("Low_income_outpatient_day_count")
            m_Low_income_outpatient_month_in_upperColumn = MyBase.Columns("Low_income_outpatient_month_in_upper")
            m_Low_income_outpatient_month_out_upperColumn = MyBase.Columns("Low_income_outpatient_month_out_upper")
            m_Low_income_outpatient_month_countColumn = MyBase.Columns("Low_income_outpatient_month_count")
            m_Low_income_outpatient_drugColumn = MyBase.Columns("Low_income_outpatient_drug")
            m_Low_income_hosp_burdenColumn = MyBase.Columns("Low_income_hosp_burden")
            m_Low_income_hosp_cout_rateColumn = MyBase.Columns("Low_income_hosp_cout_rate")
            m_Low_income_hosp_cout_fixColumn = MyBase.Columns("Low_income_hosp_cout_fix")
            m_Low_income_hosp_cout_upperColumn = MyBase.Columns("Low_income_hosp_cout_upper")
            m_Low_income_hosp_day_upperColumn = MyBase.Columns("Low_income_hosp_day_upper")
            m_Low_income_hosp_day_countColumn = MyBase.Columns("Low_income_hosp_day_count")
            m_Low_income_hosp_month_upperColumn = MyBase.Columns("Low_income_hosp_month_upper")
            m_Low_income_hosp_month_countColumn = MyBase.Columns("Low_income_hosp_month_count")
            m_Low_income_hosp_eatColumn = MyBase.Columns("Low_income_hosp_eat")
            m_Low_income_hosp_eat_subsidyColumn = MyBase.Columns("Low_income_hosp_eat_subsidy")
            m_Low_pensions_outpatient_burdenColumn = MyBase.Columns("Low_pensions_outpatient_burden")
            m_Low_pensions_outpatient_cout_rateColumn = MyBase.Columns("Low_pensions_outpatient_cout_rate")
            m_Low_pensions_outpatient_cout_fixColumn = MyBase.Columns("Low_pensions_outpatient_cout_fix")
            m_Low_pensions_outpatient_cout_upperColumn = MyBase.Columns("Low_pensions_outpatient_cout_upper")
            m_Low_pensions_outpatient_day_upperColumn = MyBase.Columns("Low_pensions_outpatient_day_upper")
            m_Low_pensions_outpatient_day_countColumn = MyBase.Columns("Low_pensions_outpatient_day_count")
            m_Low_pensions_outpatient_month_in_upperColumn = MyBase.Columns("Low_pensions_outpatient_month_in_upper")
            m_Low_pensions_outpatient_month_out_uppertColumn = MyBase.Columns("Low_pensions_outpatient_month_out_uppert")
            m_Low_pensions_outpatient_month_countColumn = MyBase.Columns("Low_pensions_outpatient_month_count")
            m_Low_pensions_outpatient_drugColumn = MyBase.Columns("Low_pensions_outpatient_drug")
            m_Low_pensions_hosp_burdenColumn = MyBase.Columns("Low_pensions_hosp_burden")
            m_Low_pensions_hosp_cout_rateColumn = MyBase.Columns("Low_pensions_hosp_cout_rate")
            m_Low_pensions_hosp_cout_fixColumn = MyBase.Columns("Low_pensions_hosp_cout_fix")
            m_Low_pensions_hosp_cout_upperColumn = MyBase.Columns("Low_pensions_hosp_cout_upper")
            m_Low_pensions_hosp_day_upperColumn = MyBase.Columns("Low_pensions_hosp_day_upper")
            m_Low_pensions_hosp_day_countColumn = MyBase.Columns("Low_pensions_hosp_day_count")
            m_Low_pensions_hosp_month_upperColumn = MyBase.Columns("Low_pensions_hosp_month_upper")
            m_Low_pensions_hosp_month_countColumn = MyBase.Columns("Low_pensions_hosp_month_count")
            m_Low_pensions_hosp_eatColumn = MyBase.Columns("Low_pensions_hosp_eat")
            m_Low_pensions_hosp_eat_subsidyColumn = MyBase.Columns("Low_pensions_hosp_eat_subsidy")
            m_Prefectures_kbnColumn = MyBase.Columns("Prefectures_kbn")
            m_Public_money_area_kbnColumn = MyBase.Columns("Public_money_area_kbn")
            m_Hidden_flagColumn = MyBase.Columns("Hidden_flag")
            m_Start_dateColumn = MyBase.Columns("Start_date")
            m_End_dateColumn = MyBase.Columns("End_date")
            m_User_flgColumn = MyBase.Columns("User_flg")
            m_Create_dateColumn = MyBase.Columns("Create_date")
            m_Create_user_idColumn = MyBase.Columns("Create_user_id")
            m_Update_dateColumn = MyBase.Columns("Update_date")
            m_Update_user_idColumn = MyBase.Columns("Update_user_id")
            m_Data_stateColumn = MyBase.Columns("Data_state")
        End Sub

        Friend Sub InitClass()
            m_Insurance_noColumn = New Global.System.Data.DataColumn("Insurance_no", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Insurance_noColumn)
            m_Insurance_noColumn.AllowDBNull = False
            m_Insurance_noColumn.Caption = "Insurance_no"

            m_Application_start_dateColumn = New Global.System.Data.DataColumn("Application_start_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Application_start_dateColumn)
            m_Application_start_dateColumn.AllowDBNull = False
            m_Application_start_dateColumn.Caption = "Application_start_date"

            m_Application_end_dateColumn = New Global.System.Data.DataColumn("Application_end_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Application_end_dateColumn)
            m_Application_end_dateColumn.AllowDBNull = True
            m_Application_end_dateColumn.Caption = "Application_end_date"

            m_PaymentColumn = New Global.System.Data.DataColumn("Payment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_PaymentColumn)
            m_PaymentColumn.AllowDBNull = False
            m_PaymentColumn.Caption = "Payment"

            m_Law_noColumn = New Global.System.Data.DataColumn("Law_no", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Law_noColumn)
            m_Law_noColumn.AllowDBNull = True
            m_Law_noColumn.Caption = "Law_no"

            m_System_nameColumn = New Global.System.Data.DataColumn("System_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_System_nameColumn)
            m_System_nameColumn.AllowDBNull = True
            m_System_nameColumn.Caption = "System_name"

            m_System_name_shortColumn = New Global.System.Data.DataColumn("System_name_short", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_System_name_shortColumn)
            m_System_name_shortColumn.AllowDBNull = True
            m_System_name_shortColumn.Caption = "System_name_short"

            m_Insurance_or_publicColumn = New Global.System.Data.DataColumn("Insurance_or_public", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Insurance_or_publicColumn)
            m_Insurance_or_publicColumn.AllowDBNull = True
            m_Insurance_or_publicColumn.Caption = "Insurance_or_public"

            m_Law_checkColumn = New Global.System.Data.DataColumn("Law_check", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Law_checkColumn)
            m_Law_checkColumn.AllowDBNull = True
            m_Law_checkColumn.Caption = "Law_check"

            m_Inspection_checkColumn = New Global.System.Data.DataColumn("Inspection_check", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Inspection_checkColumn)
            m_Inspection_checkColumn.AllowDBNull = True
            m_Inspection_checkColumn.Caption = "Inspection_check"

            m_Recipient_checkColumn = New Global.System.Data.DataColumn("Recipient_check", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Recipient_checkColumn)
            m_Recipient_checkColumn.AllowDBNull = True
            m_Recipient_checkColumn.Caption = "Recipient_check"

            m_Insurance_subColumn = New Global.System.Data.DataColumn("Insurance_sub", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Insurance_subColumn)
            m_Insurance_subColumn.AllowDBNull = True
            m_Insurance_subColumn.Caption = "Insurance_sub"

            m_Insurance_no_limit1Column = New Global.System.Data.DataColumn("Insurance_no_limit1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Insurance_no_limit1Column)
            m_Insurance_no_limit1Column.AllowDBNull = True
            m_Insurance_no_limit1Column.Caption = "Insurance_no_limit1"

            m_Insurance_no_limit2Column = New Global.System.Data.DataColumn("Insurance_no_limit2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Insurance_no_limit2Column)
            m_Insurance_no_limit2Column.AllowDBNull = True
            m_Insurance_no_limit2Column.Caption = "Insurance_no_limit2"

            m_Insurance_no_limit3Column = New Global.System.Data.DataColumn("Insurance_no_limit3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Insurance_no_limit3Column)
            m_Insurance_no_limit3Column.AllowDBNull = True
            m_Insurance_no_limit3Column.Caption = "Insurance_no_limit3"

            m_Age_startColumn = New Global.System.Data.DataColumn("Age_start", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Age_startColumn)
            m_Age_startColumn.AllowDBNull = True
            m_Age_startColumn.Caption = "Age_start"

            m_Age_endColumn = New Global.System.Data.DataColumn("Age_end", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Age_endColumn)
            m_Age_endColumn.AllowDBNull = True
            m_Age_endColumn.Caption = "Age_end"

            m_Unit_priceColumn = New Global.System.Data.DataColumn("Unit_price", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Unit_priceColumn)
            m_Unit_priceColumn.AllowDBNull = True
            m_Unit_priceColumn.Caption = "Unit_price"

            m_Receipt_requestColumn = New Global.System.Data.DataColumn("Receipt_request", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Receipt_requestColumn)
            m_Receipt_requestColumn.AllowDBNull = True
            m_Receipt_requestColumn.Caption = "Receipt_request"

            m_Receipt_1yen_viewColumn = New Global.System.Data.DataColumn("Receipt_1yen_view", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Receipt_1yen_viewColumn)
            m_Receipt_1yen_viewColumn.AllowDBNull = True
            m_Receipt_1yen_viewColumn.Caption = "Receipt_1yen_view"

            m_Receipt_burden_checkColumn = New Global.System.Data.DataColumn("Receipt_burden_check", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Receipt_burden_checkColumn)
            m_Receipt_burden_checkColumn.AllowDBNull = True
            m_Receipt_burden_checkColumn.Caption = "Receipt_burden_check"

            m_Outpatient_burdenColumn = New Global.System.Data.DataColumn("Outpatient_burden", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Outpatient_burdenColumn)
            m_Outpatient_burdenColumn.AllowDBNull = True
            m_Outpatient_burdenColumn.Caption = "Outpatient_burden"

            m_Outpatient_cout_rateColumn = New Global.System.Data.DataColumn("Outpatient_cout_rate", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Outpatient_cout_rateColumn)
            m_Outpatient_cout_rateColumn.AllowDBNull = True
            m_Outpatient_cout_rateColumn.Caption = "Outpatient_cout_rate"

            m_Outpatient_cout_fixColumn = New Global.System.Data.DataColumn("Outpatient_cout_fix", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Outpatient_cout_fixColumn)
            m_Outpatient_cout_fixColumn.AllowDBNull = True
            m_Outpatient_cout_fixColumn.Caption = "Outpatient_cout_fix"

            m_Outpatient_cout_upperColumn = New Global.System.Data.DataColumn("Outpatient_cout_upper", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Outpatient_cout_upperColumn)
            m_Outpatient_cout_upperColumn.AllowDBNull = True
            m_Outpatient_cout_upperColumn.Caption = "Outpatient_cout_upper"

            m_Outpatient_day_upperColumn = New Global.System.Data.DataColumn("Outpatient_day_upper", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Outpatient_day_upperColumn)
            m_Outpatient_day_upperColumn.AllowDBNull = True
            m_Outpatient_day_upperColumn.Caption = "Outpatient_day_upper"

            m_Outpatient_day_countColumn = New Global.System.Data.DataColumn("Outpatient_day_count", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Outpatient_day_countColumn)
            m_Outpatient_day_countColumn.AllowDBNull = True
            m_Outpatient_day_countColumn.Caption = "Outpatient_day_count"

            m_Outpatient_month_in_upperColumn = New Global.System.Data.DataColumn("Outpatient_month_in_upper", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Outpatient_month_in_upperColumn)
            m_Outpatient_month_in_upperColumn.AllowDBNull = True
            m_Outpatient_month_in_upperColumn.Caption = "Outpatient_month_in_upper"

            m_Outpatient_month_out_upperColumn = New Global.System.Data.DataColumn("Outpatient_month_out_upper", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Outpatient_month_out_upperColumn)
            m_Outpatient_month_out_upperColumn.AllowDBNull = True
            m_Outpatient_month_out_upperColumn.Caption = "Outpatient_month_out_upper"

            m_Outpatient_month_countColumn = New Global.System.Data.DataColumn("Outpatient_month_count", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Outpatient_month_countColumn)
            m_Outpatient_month_countColumn.AllowDBNull = True
            m_Outpatient_month_countColumn.Caption = "Outpatient_month_count"

            m_Outpatient_drugColumn = New Global.System.Data.DataColumn("Outpatient_drug", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Outpatient_drugColumn)
            m_Outpatient_drugColumn.AllowDBNull = True
            m_Outpatient_drugColumn.Caption = "Outpatient_drug"

            m_Hosp_burdenColumn = New Global.System.Data.DataColumn("Hosp_burden", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Hosp_burdenColumn)
            m_Hosp_burdenColumn.AllowDBNull = True
            m_Hosp_burdenColumn.Caption = "Hosp_burden"

            m_Hosp_cout_rateColumn = New Global.System.Data.DataColumn("Hosp_cout_rate", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Hosp_cout_rateColumn)
            m_Hosp_cout_rateColumn.AllowDBNull = True
            m_Hosp_cout_rateColumn.Caption = "Hosp_cout_rate"

            m_Hosp_cout_fixColumn = New Global.System.Data.DataColumn("Hosp_cout_fix", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Hosp_cout_fixColumn)
            m_Hosp_cout_fixColumn.AllowDBNull = True
            m_Hosp_cout_fixColumn.Caption = "Hosp_cout_fix"

            m_Hosp_cout_upperColumn = New Global.System.Data.DataColumn("Hosp_cout_upper", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Hosp_cout_upperColumn)
            m_Hosp_cout_upperColumn.AllowDBNull = True
            m_Hosp_cout_upperColumn.Caption = "Hosp_cout_upper"

            m_Hosp_day_upperColumn = New Global.System.Data.DataColumn("Hosp_day_upper", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Hosp_day_upperColumn)
            m_Hosp_day_upperColumn.AllowDBNull = True
            m_Hosp_day_upperColumn.Caption = "Hosp_day_upper"

            m_Hosp_day_countColumn = New Global.System.Data.DataColumn("Hosp_day_count", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Hosp_day_countColumn)
            m_Hosp_day_countColumn.AllowDBNull = True
            m_Hosp_day_countColumn.Caption = "Hosp_day_count"

            m_Hosp_month_upperColumn = New Global.System.Data.DataColumn("Hosp_month_upper", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Hosp_month_upperColumn)
            m_Hosp_month_upperColumn.AllowDBNull = True
            m_Hosp_month_upperColumn.Caption = "Hosp_month_upper"

            m_Hosp_month_countColumn = New Global.System.Data.DataColumn("Hosp_month_count", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Hosp_month_countColumn)
            m_Hosp_month_countColumn.AllowDBNull = True
            m_Hosp_month_countColumn.Caption = "Hosp_month_count"

            m_Hosp_eatColumn = New Global.System.Data.DataColumn("Hosp_eat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Hosp_eatColumn)
            m_Hosp_eatColumn.AllowDBNull = True
            m_Hosp_eatColumn.Caption = "Hosp_eat"

            m_Hosp_eat_subsidyColumn = New Global.System.Data.DataColumn("Hosp_eat_subsidy", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Hosp_eat_subsidyColumn)
            m_Hosp_eat_subsidyColumn.AllowDBNull = True
            m_Hosp_eat_subsidyColumn.Caption = "Hosp_eat_subsidy"

            m_F_outpatient_burdenColumn = New Global.System.Data.DataColumn("F_outpatient_burden", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_F_outpatient_burdenColumn)
            m_F_outpatient_burdenColumn.AllowDBNull = True
            m_F_outpatient_burdenColumn.Caption = "F_outpatient_burden"

            m_F_outpatient_cout_rateColumn = New Global.System.Data.DataColumn("F_outpatient_cout_rate", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_F_outpatient_cout_rateColumn)
            m_F_outpatient_cout_rateColumn.AllowDBNull = True
            m_F_outpatient_cout_rateColumn.Caption = "F_outpatient_cout_rate"

            m_F_outpatient_cout_fixColumn = New Global.System.Data.DataColumn("F_outpatient_cout_fix", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_F_outpatient_cout_fixColumn)
            m_F_outpatient_cout_fixColumn.AllowDBNull = True
            m_F_outpatient_cout_fixColumn.Caption = "F_outpatient_cout_fix"

            m_F_outpatient_cout_upperColumn = New Global.System.Data.DataColumn("F_outpatient_cout_upper", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_F_outpatient_cout_upperColumn)
            m_F_outpatient_cout_upperColumn.AllowDBNull = True
            m_F_outpatient_cout_upperColumn.Caption = "F_outpatient_cout_upper"

            m_F_outpatient_day_upperColumn = New Global.System.Data.DataColumn("F_outpatient_day_upper", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_F_outpatient_day_upperColumn)
            m_F_outpatient_day_upperColumn.AllowDBNull = True
            m_F_outpatient_day_upperColumn.Caption = "F_outpatient_day_upper"

            m_F_outpatient_day_countColumn = New Global.System.Data.DataColumn("F_outpatient_day_count", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_F_outpatient_day_countColumn)
            m_F_outpatient_day_countColumn.AllowDBNull = True
            m_F_outpatient_day_countColumn.Caption = "F_outpatient_day_count"

            m_F_outpatient_month_in_upperColumn = New Global.System.Data.DataColumn("F_outpatient_month_in_upper", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_F_outpatient_month_in_upperColumn)
            m_F_outpatient_month_in_upperColumn.AllowDBNull = True
            m_F_outpatient_month_in_upperColumn.Caption = "F_outpatient_month_in_upper"

            m_F_outpatient_month_out_upperColumn = New Global.System.Data.DataColumn("F_outpatient_month_out_upper", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_F_outpatient_month_out_upperColumn)
            m_F_outpatient_month_out_upperColumn.AllowDBNull = True
            m_F_outpatient_month_out_upperColumn.Caption = "F_outpatient_month_out_upper"

            m_F_outpatient_month_countColumn = New Global.System.Data.DataColumn("F_outpatient_month_count", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_F_outpatient_month_countColumn)
            m_F_outpatient_month_countColumn.AllowDBNull = True
            m_F_outpatient_month_countColumn.Caption = "F_outpatient_month_count"

            m_F_outpatient_drugColumn = New Global.System.Data.DataColumn("F_outpatient_drug", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_F_outpatient_drugColumn)
            m_F_outpatient_drugColumn.AllowDBNull = True
            m_F_outpatient_drugColumn.Caption = "F_outpatient_drug"

            m_F_hosp_burdenColumn = New Global.System.Data.DataColumn("F_hosp_burden", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_F_hosp_burdenColumn)
            m_F_hosp_burdenColumn.AllowDBNull = True
            m_F_hosp_burdenColumn.Caption = "F_hosp_burden"

            m_F_hosp_cout_rateColumn = New Global.System.Data.DataColumn("F_hosp_cout_rate", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_F_hosp_cout_rateColumn)
            m_F_hosp_cout_rateColumn.AllowDBNull = True
            m_F_hosp_cout_rateColumn.Caption = "F_hosp_cout_rate"

            m_F_hosp_cout_fixColumn = New Global.System.Data.DataColumn("F_hosp_cout_fix", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_F_hosp_cout_fixColumn)
            m_F_hosp_cout_fixColumn.AllowDBNull = True
            m_F_hosp_cout_fixColumn.Caption = "F_hosp_cout_fix"

            m_F_hosp_cout_upperColumn = New Global.System.Data.DataColumn("F_hosp_cout_upper", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_F_hosp_cout_upperColumn)
            m_F_hosp_cout_upperColumn.AllowDBNull = True
            m_F_hosp_cout_upperColumn.Caption = "F_hosp_cout_upper"

            m_F_hosp_day_upperColumn = New Global.System.Data.DataColumn("F_hosp_day_upper", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_F_hosp_day_upperColumn)
            m_F_hosp_day_upperColumn.AllowDBNull = True
            m_F_hosp_day_upperColumn.Caption = "F_hosp_day_upper"

            m_F_hosp_day_countColumn = New Global.System.Data.DataColumn("F_hosp_day_count", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_F_hosp_day_countColumn)
            m_F_hosp_day_countColumn.AllowDBNull = True
            m_F_hosp_day_countColumn.Caption = "F_hosp_day_count"

            m_F_hosp_month_upperColumn = New Global.System.Data.DataColumn("F_hosp_month_upper", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_F_hosp_month_upperColumn)
            m_F_hosp_month_upperColumn.AllowDBNull = True
            m_F_hosp_month_upperColumn.Caption = "F_hosp_month_upper"

            m_F_hosp_month_countColumn = New Global.System.Data.DataColumn("F_hosp_month_count", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_F_hosp_month_countColumn)
            m_F_hosp_month_countColumn.AllowDBNull = True
            m_F_hosp_month_countColumn.Caption = "F_hosp_month_count"

            m_F_hosp_eatColumn = New Global.System.Data.DataColumn("F_hosp_eat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_F_hosp_eatColumn)
            m_F_hosp_eatColumn.AllowDBNull = True
            m_F_hosp_eatColumn.Caption = "F_hosp_eat"

            m_F_hosp_eat_subsidyColumn = New Global.System.Data.DataColumn("F_hosp_eat_subsidy", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_F_hosp_eat_subsidyColumn)
            m_F_hosp_eat_subsidyColumn.AllowDBNull = True
            m_F_hosp_eat_subsidyColumn.Caption = "F_hosp_eat_subsidy"

            m_Low_income_outpatient_burdenColumn = New Global.System.Data.DataColumn("Low_income_outpatient_burden", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Low_income_outpatient_burdenColumn)
            m_Low_income_outpatient_burdenColumn.AllowDBNull = True
            m_Low_income_outpatient_burdenColumn.Caption = "Low_income_outpatient_burden"

            m_Low_income_outpatient_cout_rateColumn = New Global.System.Data.DataColumn("Low_income_outpatient_cout_rate", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Low_income_outpatient_cout_rateColumn)
            m_Low_income_outpatient_cout_rateColumn.AllowDBNull = True
            m_Low_income_outpatient_cout_rateColumn.Caption = "Low_income_outpatient_cout_rate"

            m_Low_income_outpatient_cout_fixColumn = New Global.System.Data.DataColumn("Low_income_outpatient_cout_fix", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Low_income_outpatient_cout_fixColumn)
            m_Low_income_outpatient_cout_fixColumn.AllowDBNull = True
            m_Low_income_outpatient_cout_fixColumn.Caption = "Low_income_outpatient_cout_fix"

            m_Low_income_outpatient_cout_upperColumn = New Global.System.Data.DataColumn("Low_income_outpatient_cout_upper", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Low_income_outpatient_cout_upperColumn)
            m_Low_income_outpatient_cout_upperColumn.AllowDBNull = True
            m_Low_income_outpatient_cout_upperColumn.Caption = "Low_income_outpatient_cout_upper"

            m_Low_income_outpatient_day_upperColumn = New Global.System.Data.DataColumn("Low_income_outpatient_day_upper", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Low_income_outpatient_day_upperColumn)
            m_Low_income_outpatient_day_upperColumn.AllowDBNull = True
            m_Low_income_outpatient_day_upperColumn.Caption = "Low_income_outpatient_day_upper"

            m_Low_income_outpatient_day_countColumn = New Global.System.Data.DataColumn("Low_income_outpatient_day_count", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Low_income_outpatient_day_countColumn)
            m_Low_income_outpatient_day_countColumn.AllowDBNull = True
            m_Low_income_outpatient_day_countColumn.Caption = "Low_income_outpatient_day_count"

            m_Low_income_outpatient_month_in_upperColumn = New Global.System.Data.DataColumn("Low_income_outpatient_month_in_upper", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Low_income_outpatient_month_in_upperColumn)
            m_Low_income_outpatient_month_in_upperColumn.AllowDBNull = True
            m_Low_income_outpatient_month_in_upperColumn.Caption = "Low_income_outpatient_month_in_upper"

            m_Low_income_outpatient_month_out_upperColumn = New Global.System.Data.DataColumn("Low_income_outpatient_month_out_upper", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Low_income_outpatient_month_out_upperColumn)
            m_Low_income_outpatient_month_out_upperColumn.AllowDBNull = True
            m_Low_income_outpatient_month_out_upperColumn.Caption = "Low_income_outpatient_month_out_upper"

            m_Low_income_outpatient_month_countColumn = New Global.System.Data.DataColumn("Low_income_outpatient_month_count", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Low_income_outpatient_month_countColumn)
            m_Low_income_outpatient_month_countColumn.AllowDBNull = True
            m_Low_income_outpatient_month_countColumn.Caption = "Low_income_outpatient_month_count"

            m_Low_income_outpatient_drugColumn = New Global.System.Data.DataColumn("Low_income_outpatient_drug", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Low_income_outpatient_drugColumn)
            m_Low_income_outpatient_drugColumn.AllowDBNull = True
            m_Low_income_outpatient_drugColumn.Caption = "Low_income_outpatient_drug"

            m_Low_income_hosp_burdenColumn = New Global.System.Data.DataColumn("Low_income_hosp_burden", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Low_income_hosp_burdenColumn)
            m_Low_income_hosp_burdenColumn.AllowDBNull = True
            m_Low_income_hosp_burdenColumn.Caption = "Low_income_hosp_burden"

            m_Low_income_hosp_cout_rateColumn = New Global.System.Data.DataColumn("Low_income_hosp_cout_rate", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Low_income_hosp_cout_rateColumn)
            m_Low_income_hosp_cout_rateColumn.AllowDBNull = True
            m_Low_income_hosp_cout_rateColumn.Caption = "Low_income_hosp_cout_rate"

            m_Low_income_hosp_cout_fixColumn = New Global.System.Data.DataColumn("Low_income_hosp_cout_fix", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Low_income_hosp_cout_fixColumn)
            m_Low_income_hosp_cout_fixColumn.AllowDBNull = True
            m_Low_income_hosp_cout_fixColumn.Caption = "Low_income_hosp_cout_fix"

            m_Low_income_hosp_cout_upperColumn = New Global.System.Data.DataColumn("Low_income_hosp_cout_upper", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Low_income_hosp_cout_upperColumn)
            m_Low_income_hosp_cout_upperColumn.AllowDBNull = True
            m_Low_income_hosp_cout_upperColumn.Caption = "Low_income_hosp_cout_upper"

            m_Low_income_hosp_day_upperColumn = New Global.System.Data.DataColumn("Low_income_hosp_day_upper", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Low_income_hosp_day_upperColumn)
            m_Low_income_hosp_day_upperColumn.AllowDBNull = True
            m_Low_income_hosp_day_upperColumn.Caption = "Low_income_hosp_day_upper"

            m_Low_income_hosp_day_countColumn = New Global.System.Data.DataColumn("Low_income_hosp_day_count", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Low_income_hosp_day_countColumn)
            m_Low_income_hosp_day_countColumn.AllowDBNull = True
            m_Low_income_hosp_day_countColumn.Caption = "Low_income_hosp_day_count"

            m_Low_income_hosp_month_upperColumn = New Global.System.Data.DataColumn("Low_income_hosp_month_upper", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Low_income_hosp_month_upperColumn)
            m_Low_income_hosp_month_upperColumn.AllowDBNull = True
            m_Low_income_hosp_month_upperColumn.Caption = "Low_income_hosp_month_upper"

            m_Low_income_hosp_month_countColumn = New Global.System.Data.DataColumn("Low_income_hosp_month_count", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Low_income_hosp_month_countColumn)
            m_Low_income_hosp_month_countColumn.AllowDBNull = True
            m_Low_income_hosp_month_countColumn.Caption = "Low_income_hosp_month_count"

            m_Low_income_hosp_eatColumn = New Global.System.Data.DataColumn("Low_income_hosp_eat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Low_income_hosp_eatColumn)
            m_Low_income_hosp_eatColumn.AllowDBNull = True
            m_Low_income_hosp_eatColumn.Caption = "Low_income_hosp_eat"

            m_Low_income_hosp_eat_subsidyColumn = New Global.System.Data.DataColumn("Low_income_hosp_eat_subsidy", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Low_income_hosp_eat_subsidyColumn)
            m_Low_income_hosp_eat_subsidyColumn.AllowDBNull = True
            m_Low_income_hosp_eat_subsidyColumn.Caption = "Low_income_hosp_eat_subsidy"

            m_Low_pensions_outpatient_burdenColumn = New Global.System.Data.DataColumn("Low_pensions_outpatient_burden", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Low_pensions_outpatient_burdenColumn)
            m_Low_pensions_outpatient_burdenColumn.AllowDBNull = True
            m_Low_pensions_outpatient_burdenColumn.Caption = "Low_pensions_outpatient_burden"

            m_Low_pensions_outpatient_cout_rateColumn = New Global.System.Data.DataColumn("Low_pensions_outpatient_cout_rate", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Low_pensions_outpatient_cout_rateColumn)
            m_Low_pensions_outpatient_cout_rateColumn.AllowDBNull = True
            m_Low_pensions_outpatient_cout_rateColumn.Caption = "Low_pensions_outpatient_cout_rate"

            m_Low_pensions_outpatient_cout_fixColumn = New Global.System.Data.DataColumn("Low_pensions_outpatient_cout_fix", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Low_pensions_outpatient_cout_fixColumn)
            m_Low_pensions_outpatient_cout_fixColumn.AllowDBNull = True
            m_Low_pensions_outpatient_cout_fixColumn.Caption = "Low_pensions_outpatient_cout_fix"

            m_Low_pensions_outpatient_cout_upperColumn = New Global.System.Data.DataColumn("Low_pensions_outpatient_cout_upper", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Low_pensions_outpatient_cout_upperColumn)
            m_Low_pensions_outpatient_cout_upperColumn.AllowDBNull = True
            m_Low_pensions_outpatient_cout_upperColumn.Caption = "Low_pensions_outpatient_cout_upper"

            m_Low_pensions_outpatient_day_upperColumn = New Global.System.Data.DataColumn("Low_pensions_outpatient_day_upper", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Low_pensions_outpatient_day_upperColumn)
            m_Low_pensions_outpatient_day_upperColumn.AllowDBNull = True
            m_Low_pensions_outpatient_day_upperColumn.Caption = "Low_pensions_outpatient_day_upper"

            m_Low_pensions_outpatient_day_countColumn = New Global.System.Data.DataColumn("Low_pensions_outpatient_day_count", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Low_pensions_outpatient_day_countColumn)
            m_Low_pensions_outpatient_day_countColumn.AllowDBNull = True
            m_Low_pensions_outpatient_day_countColumn.Caption = "Low_pensions_outpatient_day_count"

            m_Low_pensions_outpatient_month_in_upperColumn = New Global.System.Data.DataColumn("Low_pensions_outpatient_month_in_upper", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Low_pensions_outpatient_month_in_upperColumn)
            m_Low_pensions_outpatient_month_in_upperColumn.AllowDBNull = True
            m_Low_pensions_outpatient_month_in_upperColumn.Caption = "Low_pensions_outpatient_month_in_upper"

            m_Low_pensions_outpatient_month_out_uppertColumn = New Global.System.Data.DataColumn("Low_pensions_outpatient_month_out_uppert", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Low_pensions_outpatient_month_out_uppertColumn)
            m_Low_pensions_outpatient_month_out_uppertColumn.AllowDBNull = True
            m_Low_pensions_outpatient_month_out_uppertColumn.Caption = "Low_pensions_outpatient_month_out_uppert"

            m_Low_pensions_outpatient_month_countColumn = New Global.System.Data.DataColumn("Low_pensions_outpatient_month_count", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Low_pensions_outpatient_month_countColumn)
            m_Low_pensions_outpatient_month_countColumn.AllowDBNull = True
            m_Low_pensions_outpatient_month_countColumn.Caption = "Low_pensions_outpatient_month_count"

            m_Low_pensions_outpatient_drugColumn = New Global.System.Data.DataColumn("Low_pensions_outpatient_drug", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Low_pensions_outpatient_drugColumn)
            m_Low_pensions_outpatient_drugColumn.AllowDBNull = True
            m_Low_pensions_outpatient_drugColumn.Caption = "Low_pensions_outpatient_drug"

            m_Low_pensions_hosp_burdenColumn = New Global.System.Data.DataColumn("Low_pensions_hosp_burden", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Low_pensions_hosp_burdenColumn)
            m_Low_pensions_hosp_burdenColumn.AllowDBNull = True
            m_Low_pensions_hosp_burdenColumn.Caption = "Low_pensions_hosp_burden"

            m_Low_pensions_hosp_cout_rateColumn = New Global.System.Data.DataColumn("Low_pensions_hosp_cout_rate", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Low_pensions_hosp_cout_rateColumn)
            m_Low_pensions_hosp_cout_rateColumn.AllowDBNull = True
            m_Low_pensions_hosp_cout_rateColumn.Caption = "Low_pensions_hosp_cout_rate"

            m_Low_pensions_hosp_cout_fixColumn = New Global.System.Data.DataColumn("Low_pensions_hosp_cout_fix", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Low_pensions_hosp_cout_fixColumn)
            m_Low_pensions_hosp_cout_fixColumn.AllowDBNull = True
            m_Low_pensions_hosp_cout_fixColumn.Caption = "Low_pensions_hosp_cout_fix"

            m_Low_pensions_hosp_cout_upperColumn = New Global.System.Data.DataColumn("Low_pensions_hosp_cout_upper", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Low_pensions_hosp_cout_upperColumn)
            m_Low_pensions_hosp_cout_upperColumn.AllowDBNull = True
            m_Low_pensions_hosp_cout_upperColumn.Caption = "Low_pensions_hosp_cout_upper"

            m_Low_pensions_hosp_day_upperColumn = New Global.System.Data.DataColumn("Low_pensions_hosp_day_upper", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Low_pensions_hosp_day_upperColumn)
            m_Low_pensions_hosp_day_upperColumn.AllowDBNull = True
            m_Low_pensions_hosp_day_upperColumn.Caption = "Low_pensions_hosp_day_upper"

            m_Low_pensions_hosp_day_countColumn = New Global.System.Data.DataColumn("Low_pensions_hosp_day_count", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Low_pensions_hosp_day_countColumn)
            m_Low_pensions_hosp_day_countColumn.AllowDBNull = True
            m_Low_pensions_hosp_day_countColumn.Caption = "Low_pensions_hosp_day_count"

            m_Low_pensions_hosp_month_upperColumn = New Global.System.Data.DataColumn("Low_pensions_hosp_month_upper", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Low_pensions_hosp_month_upperColumn)
            m_Low_pensions_hosp_month_upperColumn.AllowDBNull = True
            m_Low_pensions_hosp_month_upperColumn.Caption = "Low_pensions_hosp_month_upper"

            m_Low_pensions_hosp_month_countColumn = New Global.System.Data.DataColumn("Low_pensions_hosp_month_count", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Low_pensions_hosp_month_countColumn)
            m_Low_pensions_hosp_month_countColumn.AllowDBNull = True
            m_Low_pensions_hosp_month_countColumn.Caption = "Low_pensions_hosp_month_count"

            m_Low_pensions_hosp_eatColumn = New Global.System.Data.DataColumn("Low_pensions_hosp_eat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Low_pensions_hosp_eatColumn)
            m_Low_pensions_hosp_eatColumn.AllowDBNull = True
            m_Low_pensions_hosp_eatColumn.Caption = "Low_pensions_hosp_eat"

            m_Low_pensions_hosp_eat_subsidyColumn = New Global.System.Data.DataColumn("Low_pensions_hosp_eat_subsidy", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Low_pensions_hosp_eat_subsidyColumn)
            m_Low_pensions_hosp_eat_subsidyColumn.AllowDBNull = True
            m_Low_pensions_hosp_eat_subsidyColumn.Caption = "Low_pensions_hosp_eat_subsidy"

            m_Prefectures_kbnColumn = New Global.System.Data.DataColumn("Prefectures_kbn", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Prefectures_kbnColumn)
            m_Prefectures_kbnColumn.AllowDBNull = False
            m_Prefectures_kbnColumn.Caption = "Prefectures_kbn"

            m_Public_money_area_kbnColumn = New Global.System.Data.DataColumn("Public_money_area_kbn", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Public_money_area_kbnColumn)
            m_Public_money_area_kbnColumn.AllowDBNull = False
            m_Public_money_area_kbnColumn.Caption = "Public_money_area_kbn"

            m_Hidden_flagColumn = New Global.System.Data.DataColumn("Hidden_flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Hidden_flagColumn)
            m_Hidden_flagColumn.AllowDBNull = True
            m_Hidden_flagColumn.Caption = "Hidden_flag"

            m_Start_dateColumn = New Global.System.Data.DataColumn("Start_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Start_dateColumn)
            m_Start_dateColumn.AllowDBNull = True
            m_Start_dateColumn.Caption = "Start_date"

            m_End_dateColumn = New Global.System.Data.DataColumn("End_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_End_dateColumn)
            m_End_dateColumn.AllowDBNull = True
            m_End_dateColumn.Caption = "End_date"

            m_User_flgColumn = New Global.System.Data.DataColumn("User_flg", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_User_flgColumn)
            m_User_flgColumn.AllowDBNull = True
            m_User_flgColumn.Caption = "User_flg"

            m_Create_dateColumn = New Global.System.Data.DataColumn("Create_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Create_dateColumn)
            m_Create_dateColumn.AllowDBNull = False
            m_Create_dateColumn.Caption = "Create_date"

            m_Create_user_idColumn = New Global.System.Data.DataColumn("Create_user_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Create_user_idColumn)
            m_Create_user_idColumn.AllowDBNull = False
            m_Create_user_idColumn.Caption = "Create_user_id"

            m_Update_dateColumn = New Global.System.Data.DataColumn("Update_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Update_dateColumn)
            m_Update_dateColumn.AllowDBNull = False
            m_Update_dateColumn.Caption = "Update_date"

            m_Update_user_idColumn = New Global.System.Data.DataColumn("Update_user_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Update_user_idColumn)
            m_Update_user_idColumn.AllowDBNull = False
            m_Update_user_idColumn.Caption = "Update_user_id"

            m_Data_stateColumn = New global.System.Data.DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Data_stateColumn)
            m_Data_stateColumn.AllowDBNull = False
            m_Data_stateColumn.Caption = "Data_state"
        End Sub

        Public Function NewInsurance_infoRow() As Insurance_infoRow
            Return CType(Me.NewRow(),  Insurance_infoRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New  Insurance_infoRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Insurance_infoRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
        End Sub

        Public Sub RemoveInsurance_infoRow(ByVal row As Insurance_infoRow)
            Me.Rows.Remove(row)
         End Sub

        '''<summary>
        '''テーブルに新規レコードを追加します。
        '''</summary>
        Public Function AddInsurance_infoRow() As Insurance_infoRow
            Dim rowInsurance_infoRow As Insurance_infoRow = CType(Me.NewRow(), Insurance_infoRow)
            With rowInsurance_infoRow
                .ItemArray = New Object() {0}
            End With
            Me.Rows.Add(rowInsurance_infoRow)
            Return rowInsurance_infoRow
        End Function
    End Class
#End Region
End Namespace
