Option Strict Off
Option Explicit On

Namespace Schema
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Insurance_infoRow
        Inherits System.Data.DataRow

        Private m_Insurance_infoTable As Insurance_infoTable

        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)

            Me.m_Insurance_infoTable = CType(Me.Table, Insurance_infoTable)
        End Sub

        Public Property Insurance_no() As String
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Insurance_noColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Insurance_infoTable.Insurance_noColumn) = value
            End Set
        End Property

        Public Property Application_start_date() As Date
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Application_start_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Insurance_infoTable.Application_start_dateColumn) = value
            End Set
        End Property

        Public Property Application_end_date() As Date
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Application_end_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Insurance_infoTable.Application_end_dateColumn) = value
            End Set
        End Property

        Public Property Payment() As String
            Get
                Return CType(Me(Me.m_Insurance_infoTable.PaymentColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Insurance_infoTable.PaymentColumn) = value
            End Set
        End Property

        Public Property Law_no() As String
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Law_noColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Insurance_infoTable.Law_noColumn) = value
            End Set
        End Property

        Public Property System_name() As String
            Get
                Return CType(Me(Me.m_Insurance_infoTable.System_nameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Insurance_infoTable.System_nameColumn) = value
            End Set
        End Property

        Public Property System_name_short() As String
            Get
                Return CType(Me(Me.m_Insurance_infoTable.System_name_shortColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Insurance_infoTable.System_name_shortColumn) = value
            End Set
        End Property

        Public Property Insurance_or_public() As String
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Insurance_or_publicColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Insurance_infoTable.Insurance_or_publicColumn) = value
            End Set
        End Property

        Public Property Law_check() As String
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Law_checkColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Insurance_infoTable.Law_checkColumn) = value
            End Set
        End Property

        Public Property Inspection_check() As String
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Inspection_checkColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Insurance_infoTable.Inspection_checkColumn) = value
            End Set
        End Property

        Public Property Recipient_check() As String
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Recipient_checkColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Insurance_infoTable.Recipient_checkColumn) = value
            End Set
        End Property

        Public Property Insurance_sub() As String
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Insurance_subColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Insurance_infoTable.Insurance_subColumn) = value
            End Set
        End Property

        Public Property Insurance_no_limit1() As String
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Insurance_no_limit1Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Insurance_infoTable.Insurance_no_limit1Column) = value
            End Set
        End Property

        Public Property Insurance_no_limit2() As String
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Insurance_no_limit2Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Insurance_infoTable.Insurance_no_limit2Column) = value
            End Set
        End Property

        Public Property Insurance_no_limit3() As String
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Insurance_no_limit3Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Insurance_infoTable.Insurance_no_limit3Column) = value
            End Set
        End Property

        Public Property Age_start() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Age_startColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.Age_startColumn) = value
            End Set
        End Property

        Public Property Age_end() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Age_endColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.Age_endColumn) = value
            End Set
        End Property

        Public Property Unit_price() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Unit_priceColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.Unit_priceColumn) = value
            End Set
        End Property

        Public Property Receipt_request() As String
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Receipt_requestColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Insurance_infoTable.Receipt_requestColumn) = value
            End Set
        End Property

        Public Property Receipt_1yen_view() As String
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Receipt_1yen_viewColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Insurance_infoTable.Receipt_1yen_viewColumn) = value
            End Set
        End Property

        Public Property Receipt_burden_check() As String
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Receipt_burden_checkColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Insurance_infoTable.Receipt_burden_checkColumn) = value
            End Set
        End Property

        Public Property Outpatient_burden() As String
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Outpatient_burdenColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Insurance_infoTable.Outpatient_burdenColumn) = value
            End Set
        End Property

        Public Property Outpatient_cout_rate() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Outpatient_cout_rateColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.Outpatient_cout_rateColumn) = value
            End Set
        End Property

        Public Property Outpatient_cout_fix() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Outpatient_cout_fixColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.Outpatient_cout_fixColumn) = value
            End Set
        End Property

        Public Property Outpatient_cout_upper() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Outpatient_cout_upperColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.Outpatient_cout_upperColumn) = value
            End Set
        End Property

        Public Property Outpatient_day_upper() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Outpatient_day_upperColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.Outpatient_day_upperColumn) = value
            End Set
        End Property

        Public Property Outpatient_day_count() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Outpatient_day_countColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.Outpatient_day_countColumn) = value
            End Set
        End Property

        Public Property Outpatient_month_in_upper() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Outpatient_month_in_upperColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.Outpatient_month_in_upperColumn) = value
            End Set
        End Property

        Public Property Outpatient_month_out_upper() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Outpatient_month_out_upperColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.Outpatient_month_out_upperColumn) = value
            End Set
        End Property

        Public Property Outpatient_month_count() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Outpatient_month_countColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.Outpatient_month_countColumn) = value
            End Set
        End Property

        Public Property Outpatient_drug() As String
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Outpatient_drugColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Insurance_infoTable.Outpatient_drugColumn) = value
            End Set
        End Property

        Public Property Hosp_burden() As String
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Hosp_burdenColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Insurance_infoTable.Hosp_burdenColumn) = value
            End Set
        End Property

        Public Property Hosp_cout_rate() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Hosp_cout_rateColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.Hosp_cout_rateColumn) = value
            End Set
        End Property

        Public Property Hosp_cout_fix() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Hosp_cout_fixColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.Hosp_cout_fixColumn) = value
            End Set
        End Property

        Public Property Hosp_cout_upper() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Hosp_cout_upperColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.Hosp_cout_upperColumn) = value
            End Set
        End Property

        Public Property Hosp_day_upper() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Hosp_day_upperColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.Hosp_day_upperColumn) = value
            End Set
        End Property

        Public Property Hosp_day_count() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Hosp_day_countColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.Hosp_day_countColumn) = value
            End Set
        End Property

        Public Property Hosp_month_upper() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Hosp_month_upperColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.Hosp_month_upperColumn) = value
            End Set
        End Property

        Public Property Hosp_month_count() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Hosp_month_countColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.Hosp_month_countColumn) = value
            End Set
        End Property

        Public Property Hosp_eat() As String
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Hosp_eatColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Insurance_infoTable.Hosp_eatColumn) = value
            End Set
        End Property

        Public Property Hosp_eat_subsidy() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Hosp_eat_subsidyColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.Hosp_eat_subsidyColumn) = value
            End Set
        End Property

        Public Property F_outpatient_burden() As String
            Get
                Return CType(Me(Me.m_Insurance_infoTable.F_outpatient_burdenColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Insurance_infoTable.F_outpatient_burdenColumn) = value
            End Set
        End Property

        Public Property F_outpatient_cout_rate() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.F_outpatient_cout_rateColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.F_outpatient_cout_rateColumn) = value
            End Set
        End Property

        Public Property F_outpatient_cout_fix() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.F_outpatient_cout_fixColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.F_outpatient_cout_fixColumn) = value
            End Set
        End Property

        Public Property F_outpatient_cout_upper() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.F_outpatient_cout_upperColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.F_outpatient_cout_upperColumn) = value
            End Set
        End Property

        Public Property F_outpatient_day_upper() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.F_outpatient_day_upperColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.F_outpatient_day_upperColumn) = value
            End Set
        End Property

        Public Property F_outpatient_day_count() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.F_outpatient_day_countColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.F_outpatient_day_countColumn) = value
            End Set
        End Property

        Public Property F_outpatient_month_in_upper() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.F_outpatient_month_in_upperColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.F_outpatient_month_in_upperColumn) = value
            End Set
        End Property

        Public Property F_outpatient_month_out_upper() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.F_outpatient_month_out_upperColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.F_outpatient_month_out_upperColumn) = value
            End Set
        End Property

        Public Property F_outpatient_month_count() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.F_outpatient_month_countColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.F_outpatient_month_countColumn) = value
            End Set
        End Property

        Public Property F_outpatient_drug() As String
            Get
                Return CType(Me(Me.m_Insurance_infoTable.F_outpatient_drugColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Insurance_infoTable.F_outpatient_drugColumn) = value
            End Set
        End Property

        Public Property F_hosp_burden() As String
            Get
                Return CType(Me(Me.m_Insurance_infoTable.F_hosp_burdenColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Insurance_infoTable.F_hosp_burdenColumn) = value
            End Set
        End Property

        Public Property F_hosp_cout_rate() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.F_hosp_cout_rateColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.F_hosp_cout_rateColumn) = value
            End Set
        End Property

        Public Property F_hosp_cout_fix() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.F_hosp_cout_fixColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.F_hosp_cout_fixColumn) = value
            End Set
        End Property

        Public Property F_hosp_cout_upper() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.F_hosp_cout_upperColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.F_hosp_cout_upperColumn) = value
            End Set
        End Property

        Public Property F_hosp_day_upper() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.F_hosp_day_upperColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.F_hosp_day_upperColumn) = value
            End Set
        End Property

        Public Property F_hosp_day_count() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.F_hosp_day_countColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.F_hosp_day_countColumn) = value
            End Set
        End Property

        Public Property F_hosp_month_upper() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.F_hosp_month_upperColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.F_hosp_month_upperColumn) = value
            End Set
        End Property

        Public Property F_hosp_month_count() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.F_hosp_month_countColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.F_hosp_month_countColumn) = value
            End Set
        End Property

        Public Property F_hosp_eat() As String
            Get
                Return CType(Me(Me.m_Insurance_infoTable.F_hosp_eatColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Insurance_infoTable.F_hosp_eatColumn) = value
            End Set
        End Property

        Public Property F_hosp_eat_subsidy() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.F_hosp_eat_subsidyColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.F_hosp_eat_subsidyColumn) = value
            End Set
        End Property

        Public Property Low_income_outpatient_burden() As String
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Low_income_outpatient_burdenColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Insurance_infoTable.Low_income_outpatient_burdenColumn) = value
            End Set
        End Property

        Public Property Low_income_outpatient_cout_rate() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Low_income_outpatient_cout_rateColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.Low_income_outpatient_cout_rateColumn) = value
            End Set
        End Property

        Public Property Low_income_outpatient_cout_fix() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Low_income_outpatient_cout_fixColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.Low_income_outpatient_cout_fixColumn) = value
            End Set
        End Property

        Public Property Low_income_outpatient_cout_upper() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Low_income_outpatient_cout_upperColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.Low_income_outpatient_cout_upperColumn) = value
            End Set
        End Property

        Public Property Low_income_outpatient_day_upper() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Low_income_outpatient_day_upperColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.Low_income_outpatient_day_upperColumn) = value
            End Set
        End Property

        Public Property Low_income_outpatient_day_count() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Low_income_outpatient_day_countColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.Low_income_outpatient_day_countColumn) = value
            End Set
        End Property

        Public Property Low_income_outpatient_month_in_upper() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Low_income_outpatient_month_in_upperColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.Low_income_outpatient_month_in_upperColumn) = value
            End Set
        End Property

        Public Property Low_income_outpatient_month_out_upper() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Low_income_outpatient_month_out_upperColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.Low_income_outpatient_month_out_upperColumn) = value
            End Set
        End Property

        Public Property Low_income_outpatient_month_count() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Low_income_outpatient_month_countColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.Low_income_outpatient_month_countColumn) = value
            End Set
        End Property

        Public Property Low_income_outpatient_drug() As String
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Low_income_outpatient_drugColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Insurance_infoTable.Low_income_outpatient_drugColumn) = value
            End Set
        End Property

        Public Property Low_income_hosp_burden() As String
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Low_income_hosp_burdenColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Insurance_infoTable.Low_income_hosp_burdenColumn) = value
            End Set
        End Property

        Public Property Low_income_hosp_cout_rate() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Low_income_hosp_cout_rateColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.Low_income_hosp_cout_rateColumn) = value
            End Set
        End Property

        Public Property Low_income_hosp_cout_fix() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Low_income_hosp_cout_fixColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.Low_income_hosp_cout_fixColumn) = value
            End Set
        End Property

        Public Property Low_income_hosp_cout_upper() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Low_income_hosp_cout_upperColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.Low_income_hosp_cout_upperColumn) = value
            End Set
        End Property

        Public Property Low_income_hosp_day_upper() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Low_income_hosp_day_upperColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.Low_income_hosp_day_upperColumn) = value
            End Set
        End Property

        Public Property Low_income_hosp_day_count() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Low_income_hosp_day_countColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.Low_income_hosp_day_countColumn) = value
            End Set
        End Property

        Public Property Low_income_hosp_month_upper() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Low_income_hosp_month_upperColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.Low_income_hosp_month_upperColumn) = value
            End Set
        End Property

        Public Property Low_income_hosp_month_count() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Low_income_hosp_month_countColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.Low_income_hosp_month_countColumn) = value
            End Set
        End Property

        Public Property Low_income_hosp_eat() As String
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Low_income_hosp_eatColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Insurance_infoTable.Low_income_hosp_eatColumn) = value
            End Set
        End Property

        Public Property Low_income_hosp_eat_subsidy() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Low_income_hosp_eat_subsidyColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.Low_income_hosp_eat_subsidyColumn) = value
            End Set
        End Property

        Public Property Low_pensions_outpatient_burden() As String
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Low_pensions_outpatient_burdenColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Insurance_infoTable.Low_pensions_outpatient_burdenColumn) = value
            End Set
        End Property

        Public Property Low_pensions_outpatient_cout_rate() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Low_pensions_outpatient_cout_rateColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.Low_pensions_outpatient_cout_rateColumn) = value
            End Set
        End Property

        Public Property Low_pensions_outpatient_cout_fix() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Low_pensions_outpatient_cout_fixColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.Low_pensions_outpatient_cout_fixColumn) = value
            End Set
        End Property

        Public Property Low_pensions_outpatient_cout_upper() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Low_pensions_outpatient_cout_upperColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.Low_pensions_outpatient_cout_upperColumn) = value
            End Set
        End Property

        Public Property Low_pensions_outpatient_day_upper() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Low_pensions_outpatient_day_upperColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.Low_pensions_outpatient_day_upperColumn) = value
            End Set
        End Property

        Public Property Low_pensions_outpatient_day_count() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Low_pensions_outpatient_day_countColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.Low_pensions_outpatient_day_countColumn) = value
            End Set
        End Property

        Public Property Low_pensions_outpatient_month_in_upper() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Low_pensions_outpatient_month_in_upperColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.Low_pensions_outpatient_month_in_upperColumn) = value
            End Set
        End Property

        Public Property Low_pensions_outpatient_month_out_uppert() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Low_pensions_outpatient_month_out_uppertColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.Low_pensions_outpatient_month_out_uppertColumn) = value
            End Set
        End Property

        Public Property Low_pensions_outpatient_month_count() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Low_pensions_outpatient_month_countColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.Low_pensions_outpatient_month_countColumn) = value
            End Set
        End Property

        Public Property Low_pensions_outpatient_drug() As String
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Low_pensions_outpatient_drugColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Insurance_infoTable.Low_pensions_outpatient_drugColumn) = value
            End Set
        End Property

        Public Property Low_pensions_hosp_burden() As String
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Low_pensions_hosp_burdenColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Insurance_infoTable.Low_pensions_hosp_burdenColumn) = value
            End Set
        End Property

        Public Property Low_pensions_hosp_cout_rate() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Low_pensions_hosp_cout_rateColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.Low_pensions_hosp_cout_rateColumn) = value
            End Set
        End Property

        Public Property Low_pensions_hosp_cout_fix() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Low_pensions_hosp_cout_fixColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.Low_pensions_hosp_cout_fixColumn) = value
            End Set
        End Property

        Public Property Low_pensions_hosp_cout_upper() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Low_pensions_hosp_cout_upperColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.Low_pensions_hosp_cout_upperColumn) = value
            End Set
        End Property

        Public Property Low_pensions_hosp_day_upper() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Low_pensions_hosp_day_upperColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.Low_pensions_hosp_day_upperColumn) = value
            End Set
        End Property

        Public Property Low_pensions_hosp_day_count() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Low_pensions_hosp_day_countColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.Low_pensions_hosp_day_countColumn) = value
            End Set
        End Property

        Public Property Low_pensions_hosp_month_upper() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Low_pensions_hosp_month_upperColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.Low_pensions_hosp_month_upperColumn) = value
            End Set
        End Property

        Public Property Low_pensions_hosp_month_count() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Low_pensions_hosp_month_countColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.Low_pensions_hosp_month_countColumn) = value
            End Set
        End Property

        Public Property Low_pensions_hosp_eat() As String
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Low_pensions_hosp_eatColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Insurance_infoTable.Low_pensions_hosp_eatColumn) = value
            End Set
        End Property

        Public Property Low_pensions_hosp_eat_subsidy() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Low_pensions_hosp_eat_subsidyColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.Low_pensions_hosp_eat_subsidyColumn) = value
            End Set
        End Property

        Public Property Prefectures_kbn() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Prefectures_kbnColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.Prefectures_kbnColumn) = value
            End Set
        End Property

        Public Property Public_money_area_kbn() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Public_money_area_kbnColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.Public_money_area_kbnColumn) = value
            End Set
        End Property

        Public Property Hidden_flag() As Boolean
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Hidden_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_Insurance_infoTable.Hidden_flagColumn) = value
            End Set
        End Property

        Public Property Start_date() As Date
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Start_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Insurance_infoTable.Start_dateColumn) = value
            End Set
        End Property

        Public Property End_date() As Date
            Get
                Return CType(Me(Me.m_Insurance_infoTable.End_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Insurance_infoTable.End_dateColumn) = value
            End Set
        End Property

        Public Property User_flg() As Boolean
            Get
                Return CType(Me(Me.m_Insurance_infoTable.User_flgColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_Insurance_infoTable.User_flgColumn) = value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Create_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Insurance_infoTable.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.Create_user_idColumn) = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Update_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Insurance_infoTable.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Insurance_infoTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Insurance_infoTable.Update_user_idColumn) = value
            End Set
        End Property

        Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
            Get
                Return CType(CType(Me(Me.m_Insurance_infoTable.Data_stateColumn), Integer), Global.FENDAZA.Common.Enums.DataState)
            End Get
            Set(ByVal value As Global.FENDAZA.Common.Enums.DataState)
                Me(Me.m_Insurance_infoTable.Data_stateColumn) = value
            End Set
        End Property

        Public Function IsInsurance_noColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Insurance_noColumn)
        End Function

        Public Function IsApplication_start_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Application_start_dateColumn)
        End Function

        Public Function IsApplication_end_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Application_end_dateColumn)
        End Function

        Public Function IsPaymentColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.PaymentColumn)
        End Function

        Public Function IsLaw_noColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Law_noColumn)
        End Function

        Public Function IsSystem_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.System_nameColumn)
        End Function

        Public Function IsSystem_name_shortColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.System_name_shortColumn)
        End Function

        Public Function IsInsurance_or_publicColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Insurance_or_publicColumn)
        End Function

        Public Function IsLaw_checkColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Law_checkColumn)
        End Function

        Public Function IsInspection_checkColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Inspection_checkColumn)
        End Function

        Public Function IsRecipient_checkColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Recipient_checkColumn)
        End Function

        Public Function IsInsurance_subColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Insurance_subColumn)
        End Function

        Public Function IsInsurance_no_limit1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Insurance_no_limit1Column)
        End Function

        Public Function IsInsurance_no_limit2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Insurance_no_limit2Column)
        End Function

        Public Function IsInsurance_no_limit3ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Insurance_no_limit3Column)
        End Function

        Public Function IsAge_startColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Age_startColumn)
        End Function

        Public Function IsAge_endColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Age_endColumn)
        End Function

        Public Function IsUnit_priceColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Unit_priceColumn)
        End Function

        Public Function IsReceipt_requestColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Receipt_requestColumn)
        End Function

        Public Function IsReceipt_1yen_viewColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Receipt_1yen_viewColumn)
        End Function

        Public Function IsReceipt_burden_checkColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Receipt_burden_checkColumn)
        End Function

        Public Function IsOutpatient_burdenColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Outpatient_burdenColumn)
        End Function

        Public Function IsOutpatient_cout_rateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Outpatient_cout_rateColumn)
        End Function

        Public Function IsOutpatient_cout_fixColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Outpatient_cout_fixColumn)
        End Function

        Public Function IsOutpatient_cout_upperColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Outpatient_cout_upperColumn)
        End Function

        Public Function IsOutpatient_day_upperColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Outpatient_day_upperColumn)
        End Function

        Public Function IsOutpatient_day_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Outpatient_day_countColumn)
        End Function

        Public Function IsOutpatient_month_in_upperColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Outpatient_month_in_upperColumn)
        End Function

        Public Function IsOutpatient_month_out_upperColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Outpatient_month_out_upperColumn)
        End Function

        Public Function IsOutpatient_month_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Outpatient_month_countColumn)
        End Function

        Public Function IsOutpatient_drugColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Outpatient_drugColumn)
        End Function

        Public Function IsHosp_burdenColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Hosp_burdenColumn)
        End Function

        Public Function IsHosp_cout_rateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Hosp_cout_rateColumn)
        End Function

        Public Function IsHosp_cout_fixColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Hosp_cout_fixColumn)
        End Function

        Public Function IsHosp_cout_upperColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Hosp_cout_upperColumn)
        End Function

        Public Function IsHosp_day_upperColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Hosp_day_upperColumn)
        End Function

        Public Function IsHosp_day_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Hosp_day_countColumn)
        End Function

        Public Function IsHosp_month_upperColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Hosp_month_upperColumn)
        End Function

        Public Function IsHosp_month_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Hosp_month_countColumn)
        End Function

        Public Function IsHosp_eatColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Hosp_eatColumn)
        End Function

        Public Function IsHosp_eat_subsidyColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Hosp_eat_subsidyColumn)
        End Function

        Public Function IsF_outpatient_burdenColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.F_outpatient_burdenColumn)
        End Function

        Public Function IsF_outpatient_cout_rateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.F_outpatient_cout_rateColumn)
        End Function

        Public Function IsF_outpatient_cout_fixColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.F_outpatient_cout_fixColumn)
        End Function

        Public Function IsF_outpatient_cout_upperColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.F_outpatient_cout_upperColumn)
        End Function

        Public Function IsF_outpatient_day_upperColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.F_outpatient_day_upperColumn)
        End Function

        Public Function IsF_outpatient_day_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.F_outpatient_day_countColumn)
        End Function

        Public Function IsF_outpatient_month_in_upperColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.F_outpatient_month_in_upperColumn)
        End Function

        Public Function IsF_outpatient_month_out_upperColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.F_outpatient_month_out_upperColumn)
        End Function

        Public Function IsF_outpatient_month_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.F_outpatient_month_countColumn)
        End Function

        Public Function IsF_outpatient_drugColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.F_outpatient_drugColumn)
        End Function

        Public Function IsF_hosp_burdenColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.F_hosp_burdenColumn)
        End Function

        Public Function IsF_hosp_cout_rateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.F_hosp_cout_rateColumn)
        End Function

        Public Function IsF_hosp_cout_fixColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.F_hosp_cout_fixColumn)
        End Function

        Public Function IsF_hosp_cout_upperColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.F_hosp_cout_upperColumn)
        End Function

        Public Function IsF_hosp_day_upperColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.F_hosp_day_upperColumn)
        End Function

        Public Function IsF_hosp_day_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.F_hosp_day_countColumn)
        End Function

        Public Function IsF_hosp_month_upperColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.F_hosp_month_upperColumn)
        End Function

        Public Function IsF_hosp_month_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.F_hosp_month_countColumn)
        End Function

        Public Function IsF_hosp_eatColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.F_hosp_eatColumn)
        End Function

        Public Function IsF_hosp_eat_subsidyColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.F_hosp_eat_subsidyColumn)
        End Function

        Public Function IsLow_income_outpatient_burdenColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Low_income_outpatient_burdenColumn)
        End Function

        Public Function IsLow_income_outpatient_cout_rateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Low_income_outpatient_cout_rateColumn)
        End Function

        Public Function IsLow_income_outpatient_cout_fixColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Low_income_outpatient_cout_fixColumn)
        End Function

        Public Function IsLow_income_outpatient_cout_upperColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Low_income_outpatient_cout_upperColumn)
        End Function

        Public Function IsLow_income_outpatient_day_upperColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Low_income_outpatient_day_upperColumn)
        End Function

        Public Function IsLow_income_outpatient_day_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Low_income_outpatient_day_countColumn)
        End Function

        Public Function IsLow_income_outpatient_month_in_upperColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Low_income_outpatient_month_in_upperColumn)
        End Function

        Public Function IsLow_income_outpatient_month_out_upperColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Low_income_outpatient_month_out_upperColumn)
        End Function

        Public Function IsLow_income_outpatient_month_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Low_income_outpatient_month_countColumn)
        End Function

        Public Function IsLow_income_outpatient_drugColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Low_income_outpatient_drugColumn)
        End Function

        Public Function IsLow_income_hosp_burdenColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Low_income_hosp_burdenColumn)
        End Function

        Public Function IsLow_income_hosp_cout_rateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Low_income_hosp_cout_rateColumn)
        End Function

        Public Function IsLow_income_hosp_cout_fixColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Low_income_hosp_cout_fixColumn)
        End Function

        Public Function IsLow_income_hosp_cout_upperColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Low_income_hosp_cout_upperColumn)
        End Function

        Public Function IsLow_income_hosp_day_upperColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Low_income_hosp_day_upperColumn)
        End Function

        Public Function IsLow_income_hosp_day_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Low_income_hosp_day_countColumn)
        End Function

        Public Function IsLow_income_hosp_month_upperColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Low_income_hosp_month_upperColumn)
        End Function

        Public Function IsLow_income_hosp_month_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Low_income_hosp_month_countColumn)
        End Function

        Public Function IsLow_income_hosp_eatColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Low_income_hosp_eatColumn)
        End Function

        Public Function IsLow_income_hosp_eat_subsidyColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Low_income_hosp_eat_subsidyColumn)
        End Function

        Public Function IsLow_pensions_outpatient_burdenColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Low_pensions_outpatient_burdenColumn)
        End Function

        Public Function IsLow_pensions_outpatient_cout_rateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Low_pensions_outpatient_cout_rateColumn)
        End Function

        Public Function IsLow_pensions_outpatient_cout_fixColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Low_pensions_outpatient_cout_fixColumn)
        End Function

        Public Function IsLow_pensions_outpatient_cout_upperColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Low_pensions_outpatient_cout_upperColumn)
        End Function

        Public Function IsLow_pensions_outpatient_day_upperColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Low_pensions_outpatient_day_upperColumn)
        End Function

        Public Function IsLow_pensions_outpatient_day_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Low_pensions_outpatient_day_countColumn)
        End Function

        Public Function IsLow_pensions_outpatient_month_in_upperColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Low_pensions_outpatient_month_in_upperColumn)
        End Function

        Public Function IsLow_pensions_outpatient_month_out_uppertColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Low_pensions_outpatient_month_out_uppertColumn)
        End Function

        Public Function IsLow_pensions_outpatient_month_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Low_pensions_outpatient_month_countColumn)
        End Function

        Public Function IsLow_pensions_outpatient_drugColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Low_pensions_outpatient_drugColumn)
        End Function

        Public Function IsLow_pensions_hosp_burdenColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Low_pensions_hosp_burdenColumn)
        End Function

        Public Function IsLow_pensions_hosp_cout_rateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Low_pensions_hosp_cout_rateColumn)
        End Function

        Public Function IsLow_pensions_hosp_cout_fixColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Low_pensions_hosp_cout_fixColumn)
        End Function

        Public Function IsLow_pensions_hosp_cout_upperColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Low_pensions_hosp_cout_upperColumn)
        End Function

        Public Function IsLow_pensions_hosp_day_upperColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Low_pensions_hosp_day_upperColumn)
        End Function

        Public Function IsLow_pensions_hosp_day_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Low_pensions_hosp_day_countColumn)
        End Function

        Public Function IsLow_pensions_hosp_month_upperColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Low_pensions_hosp_month_upperColumn)
        End Function

        Public Function IsLow_pensions_hosp_month_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Low_pensions_hosp_month_countColumn)
        End Function

        Public Function IsLow_pensions_hosp_eatColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Low_pensions_hosp_eatColumn)
        End Function

        Public Function IsLow_pensions_hosp_eat_subsidyColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Low_pensions_hosp_eat_subsidyColumn)
        End Function

        Public Function IsPrefectures_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Prefectures_kbnColumn)
        End Function

        Public Function IsPublic_money_area_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Public_money_area_kbnColumn)
        End Function

        Public Function IsHidden_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Hidden_flagColumn)
        End Function

        Public Function IsStart_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Start_dateColumn)
        End Function

        Public Function IsEnd_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.End_dateColumn)
        End Function

        Public Function IsUser_flgColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.User_flgColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Insurance_infoTable.Data_stateColumn)
        End Function

        Public Sub SetInsurance_noColumnNull()
            Me(Me.m_Insurance_infoTable.Insurance_noColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetApplication_start_dateColumnNull()
            Me(Me.m_Insurance_infoTable.Application_start_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetApplication_end_dateColumnNull()
            Me(Me.m_Insurance_infoTable.Application_end_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPaymentColumnNull()
            Me(Me.m_Insurance_infoTable.PaymentColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetLaw_noColumnNull()
            Me(Me.m_Insurance_infoTable.Law_noColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetSystem_nameColumnNull()
            Me(Me.m_Insurance_infoTable.System_nameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetSystem_name_shortColumnNull()
            Me(Me.m_Insurance_infoTable.System_name_shortColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetInsurance_or_publicColumnNull()
            Me(Me.m_Insurance_infoTable.Insurance_or_publicColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetLaw_checkColumnNull()
            Me(Me.m_Insurance_infoTable.Law_checkColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetInspection_checkColumnNull()
            Me(Me.m_Insurance_infoTable.Inspection_checkColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetRecipient_checkColumnNull()
            Me(Me.m_Insurance_infoTable.Recipient_checkColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetInsurance_subColumnNull()
            Me(Me.m_Insurance_infoTable.Insurance_subColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetInsurance_no_limit1ColumnNull()
            Me(Me.m_Insurance_infoTable.Insurance_no_limit1Column) = System.Convert.DBNull
        End Sub

        Public Sub SetInsurance_no_limit2ColumnNull()
            Me(Me.m_Insurance_infoTable.Insurance_no_limit2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetInsurance_no_limit3ColumnNull()
            Me(Me.m_Insurance_infoTable.Insurance_no_limit3Column) = System.Convert.DBNull
        End Sub

        Public Sub SetAge_startColumnNull()
            Me(Me.m_Insurance_infoTable.Age_startColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetAge_endColumnNull()
            Me(Me.m_Insurance_infoTable.Age_endColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUnit_priceColumnNull()
            Me(Me.m_Insurance_infoTable.Unit_priceColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetReceipt_requestColumnNull()
            Me(Me.m_Insurance_infoTable.Receipt_requestColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetReceipt_1yen_viewColumnNull()
            Me(Me.m_Insurance_infoTable.Receipt_1yen_viewColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetReceipt_burden_checkColumnNull()
            Me(Me.m_Insurance_infoTable.Receipt_burden_checkColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetOutpatient_burdenColumnNull()
            Me(Me.m_Insurance_infoTable.Outpatient_burdenColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetOutpatient_cout_rateColumnNull()
            Me(Me.m_Insurance_infoTable.Outpatient_cout_rateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetOutpatient_cout_fixColumnNull()
            Me(Me.m_Insurance_infoTable.Outpatient_cout_fixColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetOutpatient_cout_upperColumnNull()
            Me(Me.m_Insurance_infoTable.Outpatient_cout_upperColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetOutpatient_day_upperColumnNull()
            Me(Me.m_Insurance_infoTable.Outpatient_day_upperColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetOutpatient_day_countColumnNull()
            Me(Me.m_Insurance_infoTable.Outpatient_day_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetOutpatient_month_in_upperColumnNull()
            Me(Me.m_Insurance_infoTable.Outpatient_month_in_upperColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetOutpatient_month_out_upperColumnNull()
            Me(Me.m_Insurance_infoTable.Outpatient_month_out_upperColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetOutpatient_month_countColumnNull()
            Me(Me.m_Insurance_infoTable.Outpatient_month_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetOutpatient_drugColumnNull()
            Me(Me.m_Insurance_infoTable.Outpatient_drugColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetHosp_burdenColumnNull()
            Me(Me.m_Insurance_infoTable.Hosp_burdenColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetHosp_cout_rateColumnNull()
            Me(Me.m_Insurance_infoTable.Hosp_cout_rateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetHosp_cout_fixColumnNull()
            Me(Me.m_Insurance_infoTable.Hosp_cout_fixColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetHosp_cout_upperColumnNull()
            Me(Me.m_Insurance_infoTable.Hosp_cout_upperColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetHosp_day_upperColumnNull()
            Me(Me.m_Insurance_infoTable.Hosp_day_upperColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetHosp_day_countColumnNull()
            Me(Me.m_Insurance_infoTable.Hosp_day_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetHosp_month_upperColumnNull()
            Me(Me.m_Insurance_infoTable.Hosp_month_upperColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetHosp_month_countColumnNull()
            Me(Me.m_Insurance_infoTable.Hosp_month_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetHosp_eatColumnNull()
            Me(Me.m_Insurance_infoTable.Hosp_eatColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetHosp_eat_subsidyColumnNull()
            Me(Me.m_Insurance_infoTable.Hosp_eat_subsidyColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetF_outpatient_burdenColumnNull()
            Me(Me.m_Insurance_infoTable.F_outpatient_burdenColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetF_outpatient_cout_rateColumnNull()
            Me(Me.m_Insurance_infoTable.F_outpatient_cout_rateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetF_outpatient_cout_fixColumnNull()
            Me(Me.m_Insurance_infoTable.F_outpatient_cout_fixColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetF_outpatient_cout_upperColumnNull()
            Me(Me.m_Insurance_infoTable.F_outpatient_cout_upperColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetF_outpatient_day_upperColumnNull()
            Me(Me.m_Insurance_infoTable.F_outpatient_day_upperColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetF_outpatient_day_countColumnNull()
            Me(Me.m_Insurance_infoTable.F_outpatient_day_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetF_outpatient_month_in_upperColumnNull()
            Me(Me.m_Insurance_infoTable.F_outpatient_month_in_upperColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetF_outpatient_month_out_upperColumnNull()
            Me(Me.m_Insurance_infoTable.F_outpatient_month_out_upperColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetF_outpatient_month_countColumnNull()
            Me(Me.m_Insurance_infoTable.F_outpatient_month_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetF_outpatient_drugColumnNull()
            Me(Me.m_Insurance_infoTable.F_outpatient_drugColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetF_hosp_burdenColumnNull()
            Me(Me.m_Insurance_infoTable.F_hosp_burdenColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetF_hosp_cout_rateColumnNull()
            Me(Me.m_Insurance_infoTable.F_hosp_cout_rateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetF_hosp_cout_fixColumnNull()
            Me(Me.m_Insurance_infoTable.F_hosp_cout_fixColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetF_hosp_cout_upperColumnNull()
            Me(Me.m_Insurance_infoTable.F_hosp_cout_upperColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetF_hosp_day_upperColumnNull()
            Me(Me.m_Insurance_infoTable.F_hosp_day_upperColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetF_hosp_day_countColumnNull()
            Me(Me.m_Insurance_infoTable.F_hosp_day_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetF_hosp_month_upperColumnNull()
            Me(Me.m_Insurance_infoTable.F_hosp_month_upperColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetF_hosp_month_countColumnNull()
            Me(Me.m_Insurance_infoTable.F_hosp_month_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetF_hosp_eatColumnNull()
            Me(Me.m_Insurance_infoTable.F_hosp_eatColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetF_hosp_eat_subsidyColumnNull()
            Me(Me.m_Insurance_infoTable.F_hosp_eat_subsidyColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetLow_income_outpatient_burdenColumnNull()
            Me(Me.m_Insurance_infoTable.Low_income_outpatient_burdenColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetLow_income_outpatient_cout_rateColumnNull()
            Me(Me.m_Insurance_infoTable.Low_income_outpatient_cout_rateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetLow_income_outpatient_cout_fixColumnNull()
            Me(Me.m_Insurance_infoTable.Low_income_outpatient_cout_fixColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetLow_income_outpatient_cout_upperColumnNull()
            Me(Me.m_Insurance_infoTable.Low_income_outpatient_cout_upperColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetLow_income_outpatient_day_upperColumnNull()
            Me(Me.m_Insurance_infoTable.Low_income_outpatient_day_upperColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetLow_income_outpatient_day_countColumnNull()
            Me(Me.m_Insurance_infoTable.Low_income_outpatient_day_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetLow_income_outpatient_month_in_upperColumnNull()
            Me(Me.m_Insurance_infoTable.Low_income_outpatient_month_in_upperColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetLow_income_outpatient_month_out_upperColumnNull()
            Me(Me.m_Insurance_infoTable.Low_income_outpatient_month_out_upperColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetLow_income_outpatient_month_countColumnNull()
            Me(Me.m_Insurance_infoTable.Low_income_outpatient_month_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetLow_income_outpatient_drugColumnNull()
            Me(Me.m_Insurance_infoTable.Low_income_outpatient_drugColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetLow_income_hosp_burdenColumnNull()
            Me(Me.m_Insurance_infoTable.Low_income_hosp_burdenColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetLow_income_hosp_cout_rateColumnNull()
            Me(Me.m_Insurance_infoTable.Low_income_hosp_cout_rateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetLow_income_hosp_cout_fixColumnNull()
            Me(Me.m_Insurance_infoTable.Low_income_hosp_cout_fixColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetLow_income_hosp_cout_upperColumnNull()
            Me(Me.m_Insurance_infoTable.Low_income_hosp_cout_upperColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetLow_income_hosp_day_upperColumnNull()
            Me(Me.m_Insurance_infoTable.Low_income_hosp_day_upperColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetLow_income_hosp_day_countColumnNull()
            Me(Me.m_Insurance_infoTable.Low_income_hosp_day_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetLow_income_hosp_month_upperColumnNull()
            Me(Me.m_Insurance_infoTable.Low_income_hosp_month_upperColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetLow_income_hosp_month_countColumnNull()
            Me(Me.m_Insurance_infoTable.Low_income_hosp_month_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetLow_income_hosp_eatColumnNull()
            Me(Me.m_Insurance_infoTable.Low_income_hosp_eatColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetLow_income_hosp_eat_subsidyColumnNull()
            Me(Me.m_Insurance_infoTable.Low_income_hosp_eat_subsidyColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetLow_pensions_outpatient_burdenColumnNull()
            Me(Me.m_Insurance_infoTable.Low_pensions_outpatient_burdenColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetLow_pensions_outpatient_cout_rateColumnNull()
            Me(Me.m_Insurance_infoTable.Low_pensions_outpatient_cout_rateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetLow_pensions_outpatient_cout_fixColumnNull()
            Me(Me.m_Insurance_infoTable.Low_pensions_outpatient_cout_fixColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetLow_pensions_outpatient_cout_upperColumnNull()
            Me(Me.m_Insurance_infoTable.Low_pensions_outpatient_cout_upperColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetLow_pensions_outpatient_day_upperColumnNull()
            Me(Me.m_Insurance_infoTable.Low_pensions_outpatient_day_upperColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetLow_pensions_outpatient_day_countColumnNull()
            Me(Me.m_Insurance_infoTable.Low_pensions_outpatient_day_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetLow_pensions_outpatient_month_in_upperColumnNull()
            Me(Me.m_Insurance_infoTable.Low_pensions_outpatient_month_in_upperColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetLow_pensions_outpatient_month_out_uppertColumnNull()
            Me(Me.m_Insurance_infoTable.Low_pensions_outpatient_month_out_uppertColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetLow_pensions_outpatient_month_countColumnNull()
            Me(Me.m_Insurance_infoTable.Low_pensions_outpatient_month_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetLow_pensions_outpatient_drugColumnNull()
            Me(Me.m_Insurance_infoTable.Low_pensions_outpatient_drugColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetLow_pensions_hosp_burdenColumnNull()
            Me(Me.m_Insurance_infoTable.Low_pensions_hosp_burdenColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetLow_pensions_hosp_cout_rateColumnNull()
            Me(Me.m_Insurance_infoTable.Low_pensions_hosp_cout_rateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetLow_pensions_hosp_cout_fixColumnNull()
            Me(Me.m_Insurance_infoTable.Low_pensions_hosp_cout_fixColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetLow_pensions_hosp_cout_upperColumnNull()
            Me(Me.m_Insurance_infoTable.Low_pensions_hosp_cout_upperColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetLow_pensions_hosp_day_upperColumnNull()
            Me(Me.m_Insurance_infoTable.Low_pensions_hosp_day_upperColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetLow_pensions_hosp_day_countColumnNull()
            Me(Me.m_Insurance_infoTable.Low_pensions_hosp_day_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetLow_pensions_hosp_month_upperColumnNull()
            Me(Me.m_Insurance_infoTable.Low_pensions_hosp_month_upperColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetLow_pensions_hosp_month_countColumnNull()
            Me(Me.m_Insurance_infoTable.Low_pensions_hosp_month_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetLow_pensions_hosp_eatColumnNull()
            Me(Me.m_Insurance_infoTable.Low_pensions_hosp_eatColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetLow_pensions_hosp_eat_subsidyColumnNull()
            Me(Me.m_Insurance_infoTable.Low_pensions_hosp_eat_subsidyColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPrefectures_kbnColumnNull()
            Me(Me.m_Insurance_infoTable.Prefectures_kbnColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPublic_money_area_kbnColumnNull()
            Me(Me.m_Insurance_infoTable.Public_money_area_kbnColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetHidden_flagColumnNull()
            Me(Me.m_Insurance_infoTable.Hidden_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetStart_dateColumnNull()
            Me(Me.m_Insurance_infoTable.Start_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetEnd_dateColumnNull()
            Me(Me.m_Insurance_infoTable.End_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUser_flgColumnNull()
            Me(Me.m_Insurance_infoTable.User_flgColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Insurance_infoTable.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Insurance_infoTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Insurance_infoTable.Update_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Insurance_infoTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetData_stateColumnNull()
            Me(Me.m_Insurance_infoTable.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class

End Namespace
