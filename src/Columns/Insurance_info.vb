' Supplies a fixed set of name strings through one class that cannot be instantiated. Each shared
' read-only property returns a private shared string spelled exactly like the property itself.
' Callers write a member such as Insurance_info.Payment instead of the literal "Payment", so a
' misspelled member is a compile error, while a misspelled literal would only fail wherever the
' text is later used. Nothing changes after type initialization: the field initializers set every
' value and no code in the class reassigns them. Of the 112 properties, 80 form four blocks that
' share the same 20 suffixes under different prefixes.
Namespace Columns
''' <summary>
''' NotInheritable together with the private constructor below leaves outside code no way to create
''' or derive an instance, so every member has to be Shared; an instance member added here could not
''' be reached by any caller.
''' </summary>
Public NotInheritable Class Insurance_info
    ''' <summary>
    ''' Declaring any constructor stops Visual Basic from generating its public parameterless one;
    ''' because this one is Private and empty, outside code cannot write New Insurance_info().
    ''' </summary>
    Private Sub New()

    End Sub

    ''' <summary>
    ''' Every property in this class follows this pattern: the getter returns the field declared
    ''' just after it, and that field's initializer is the same text as the property name, so
    ''' Insurance_no yields "Insurance_no". To add a name, add both a property and its field, and
    ''' keep the two spellings identical.
    ''' </summary>
    Public Shared ReadOnly Property Insurance_no() As String
        Get
            Return m_Insurance_no
        End Get
    End Property
    ''' <summary>
    ''' The field is Shared and Private but not ReadOnly, so only code inside this class could
    ''' assign it, and none does; it keeps its initializer value from the first access to any shared
    ''' member onward.
    ''' </summary>
    Private Shared m_Insurance_no As String = "Insurance_no"

    ''' <summary>
    ''' Application_start_date and Application_end_date form one start/end pair. Start_date and
    ''' End_date further down are a separate pair with different strings, so the two pairs cannot be
    ''' swapped for each other.
    ''' </summary>
    Public Shared ReadOnly Property Application_start_date() As String
        Get
            Return m_Application_start_date
        End Get
    End Property
    Private Shared m_Application_start_date As String = "Application_start_date"

    Public Shared ReadOnly Property Application_end_date() As String
        Get
            Return m_Application_end_date
        End Get
    End Property
    Private Shared m_Application_end_date As String = "Application_end_date"

    Public Shared ReadOnly Property Payment() As String
        Get
            Return m_Payment
        End Get
    End Property
    Private Shared m_Payment As String = "Payment"

    ''' <summary>
    ''' Law_no and Law_check below share the Law_ prefix, but each has its own field, and nothing in
    ''' the class ties one value to the other.
    ''' </summary>
    Public Shared ReadOnly Property Law_no() As String
        Get
            Return m_Law_no
        End Get
    End Property
    Private Shared m_Law_no As String = "Law_no"

    ''' <summary>
    ''' System_name_short is its own literal and is not derived from System_name, so renaming one
    ''' leaves the other's text unchanged.
    ''' </summary>
    Public Shared ReadOnly Property System_name() As String
        Get
            Return m_System_name
        End Get
    End Property
    Private Shared m_System_name As String = "System_name"

    Public Shared ReadOnly Property System_name_short() As String
        Get
            Return m_System_name_short
        End Get
    End Property
    Private Shared m_System_name_short As String = "System_name_short"

    Public Shared ReadOnly Property Insurance_or_public() As String
        Get
            Return m_Insurance_or_public
        End Get
    End Property
    Private Shared m_Insurance_or_public As String = "Insurance_or_public"

    ''' <summary>
    ''' Law_check, Inspection_check and Recipient_check form a run of three _check names, while
    ''' Receipt_burden_check further down belongs to the Receipt_ group; adding another check name
    ''' needs both a property and a field.
    ''' </summary>
    Public Shared ReadOnly Property Law_check() As String
        Get
            Return m_Law_check
        End Get
    End Property
    Private Shared m_Law_check As String = "Law_check"

    Public Shared ReadOnly Property Inspection_check() As String
        Get
            Return m_Inspection_check
        End Get
    End Property
    Private Shared m_Inspection_check As String = "Inspection_check"

    Public Shared ReadOnly Property Recipient_check() As String
        Get
            Return m_Recipient_check
        End Get
    End Property
    Private Shared m_Recipient_check As String = "Recipient_check"

    ''' <summary>
    ''' Insurance_sub stands alone; the next three names share the Insurance_no_limit stem and
    ''' differ only in a trailing digit.
    ''' </summary>
    Public Shared ReadOnly Property Insurance_sub() As String
        Get
            Return m_Insurance_sub
        End Get
    End Property
    Private Shared m_Insurance_sub As String = "Insurance_sub"

    ''' <summary>
    ''' Insurance_no_limit1 through Insurance_no_limit3 are separately numbered names, not an
    ''' indexed list. Building the text as "Insurance_no_limit" &amp; n matches a property only for
    ''' n from 1 to 3; for example, n = 2 gives "Insurance_no_limit2", which equals the value of
    ''' Insurance_no_limit2, and n = 4 matches no property here.
    ''' </summary>
    Public Shared ReadOnly Property Insurance_no_limit1() As String
        Get
            Return m_Insurance_no_limit1
        End Get
    End Property
    Private Shared m_Insurance_no_limit1 As String = "Insurance_no_limit1"

    Public Shared ReadOnly Property Insurance_no_limit2() As String
        Get
            Return m_Insurance_no_limit2
        End Get
    End Property
    Private Shared m_Insurance_no_limit2 As String = "Insurance_no_limit2"

    Public Shared ReadOnly Property Insurance_no_limit3() As String
        Get
            Return m_Insurance_no_limit3
        End Get
    End Property
    Private Shared m_Insurance_no_limit3 As String = "Insurance_no_limit3"

    ''' <summary>
    ''' Age_start and Age_end put the qualifier after the noun, the reverse of
    ''' Application_start_date and Application_end_date; each string follows its property name
    ''' exactly as written.
    ''' </summary>
    Public Shared ReadOnly Property Age_start() As String
        Get
            Return m_Age_start
        End Get
    End Property
    Private Shared m_Age_start As String = "Age_start"

    Public Shared ReadOnly Property Age_end() As String
        Get
            Return m_Age_end
        End Get
    End Property
    Private Shared m_Age_end As String = "Age_end"

    Public Shared ReadOnly Property Unit_price() As String
        Get
            Return m_Unit_price
        End Get
    End Property
    Private Shared m_Unit_price As String = "Unit_price"

    ''' <summary>
    ''' Receipt_request, Receipt_1yen_view and Receipt_burden_check share the Receipt_ prefix, and
    ''' the digit inside Receipt_1yen_view is part of the returned text.
    ''' </summary>
    Public Shared ReadOnly Property Receipt_request() As String
        Get
            Return m_Receipt_request
        End Get
    End Property
    Private Shared m_Receipt_request As String = "Receipt_request"

    Public Shared ReadOnly Property Receipt_1yen_view() As String
        Get
            Return m_Receipt_1yen_view
        End Get
    End Property
    Private Shared m_Receipt_1yen_view As String = "Receipt_1yen_view"

    Public Shared ReadOnly Property Receipt_burden_check() As String
        Get
            Return m_Receipt_burden_check
        End Get
    End Property
    Private Shared m_Receipt_burden_check As String = "Receipt_burden_check"

    ''' <summary>
    ''' This starts the first of four blocks built from one list of 20 suffixes: ten names beginning
    ''' with Outpatient_ and ten beginning with Hosp_. This unprefixed block capitalizes Outpatient
    ''' and Hosp, while the F_, Low_income_ and Low_pensions_ blocks repeat the same words in
    ''' lowercase after their prefix (Hosp_eat here versus F_hosp_eat later). Keep that casing when
    ''' adding a suffix to all four blocks.
    ''' </summary>
    Public Shared ReadOnly Property Outpatient_burden() As String
        Get
            Return m_Outpatient_burden
        End Get
    End Property
    Private Shared m_Outpatient_burden As String = "Outpatient_burden"

    ''' <summary>
    ''' The cout_rate, cout_fix and cout_upper trio comes right after burden, here and in all seven
    ''' other halves of the four blocks, and always in this order.
    ''' </summary>
    Public Shared ReadOnly Property Outpatient_cout_rate() As String
        Get
            Return m_Outpatient_cout_rate
        End Get
    End Property
    Private Shared m_Outpatient_cout_rate As String = "Outpatient_cout_rate"

    Public Shared ReadOnly Property Outpatient_cout_fix() As String
        Get
            Return m_Outpatient_cout_fix
        End Get
    End Property
    Private Shared m_Outpatient_cout_fix As String = "Outpatient_cout_fix"

    Public Shared ReadOnly Property Outpatient_cout_upper() As String
        Get
            Return m_Outpatient_cout_upper
        End Get
    End Property
    Private Shared m_Outpatient_cout_upper As String = "Outpatient_cout_upper"

    ''' <summary>
    ''' The day_upper and day_count pair follows cout_upper here and in each of the other seven
    ''' halves.
    ''' </summary>
    Public Shared ReadOnly Property Outpatient_day_upper() As String
        Get
            Return m_Outpatient_day_upper
        End Get
    End Property
    Private Shared m_Outpatient_day_upper As String = "Outpatient_day_upper"

    Public Shared ReadOnly Property Outpatient_day_count() As String
        Get
            Return m_Outpatient_day_count
        End Get
    End Property
    Private Shared m_Outpatient_day_count As String = "Outpatient_day_count"

    ''' <summary>
    ''' Outpatient names carry two monthly upper names, month_in_upper and month_out_upper, while
    ''' the Hosp_ half has a single month_upper. Code that maps an outpatient suffix to its hospital
    ''' counterpart therefore cannot assume a one-to-one match for these.
    ''' </summary>
    Public Shared ReadOnly Property Outpatient_month_in_upper() As String
        Get
            Return m_Outpatient_month_in_upper
        End Get
    End Property
    Private Shared m_Outpatient_month_in_upper As String = "Outpatient_month_in_upper"

    Public Shared ReadOnly Property Outpatient_month_out_upper() As String
        Get
            Return m_Outpatient_month_out_upper
        End Get
    End Property
    Private Shared m_Outpatient_month_out_upper As String = "Outpatient_month_out_upper"

    Public Shared ReadOnly Property Outpatient_month_count() As String
        Get
            Return m_Outpatient_month_count
        End Get
    End Property
    Private Shared m_Outpatient_month_count As String = "Outpatient_month_count"

    ''' <summary>
    ''' Outpatient_drug closes the outpatient half. The Hosp_ half has no drug name and ends with
    ''' eat and eat_subsidy instead, so both halves hold ten names but their final entries differ.
    ''' </summary>
    Public Shared ReadOnly Property Outpatient_drug() As String
        Get
            Return m_Outpatient_drug
        End Get
    End Property
    Private Shared m_Outpatient_drug As String = "Outpatient_drug"

    ''' <summary>
    ''' The Hosp_ half matches the outpatient half's order through day_count: burden, then the cout
    ''' trio, then the day pair.
    ''' </summary>
    Public Shared ReadOnly Property Hosp_burden() As String
        Get
            Return m_Hosp_burden
        End Get
    End Property
    Private Shared m_Hosp_burden As String = "Hosp_burden"

    Public Shared ReadOnly Property Hosp_cout_rate() As String
        Get
            Return m_Hosp_cout_rate
        End Get
    End Property
    Private Shared m_Hosp_cout_rate As String = "Hosp_cout_rate"

    Public Shared ReadOnly Property Hosp_cout_fix() As String
        Get
            Return m_Hosp_cout_fix
        End Get
    End Property
    Private Shared m_Hosp_cout_fix As String = "Hosp_cout_fix"

    Public Shared ReadOnly Property Hosp_cout_upper() As String
        Get
            Return m_Hosp_cout_upper
        End Get
    End Property
    Private Shared m_Hosp_cout_upper As String = "Hosp_cout_upper"

    Public Shared ReadOnly Property Hosp_day_upper() As String
        Get
            Return m_Hosp_day_upper
        End Get
    End Property
    Private Shared m_Hosp_day_upper As String = "Hosp_day_upper"

    Public Shared ReadOnly Property Hosp_day_count() As String
        Get
            Return m_Hosp_day_count
        End Get
    End Property
    Private Shared m_Hosp_day_count As String = "Hosp_day_count"

    ''' <summary>
    ''' Hosp_month_upper is the single counterpart of the outpatient pair month_in_upper and
    ''' month_out_upper.
    ''' </summary>
    Public Shared ReadOnly Property Hosp_month_upper() As String
        Get
            Return m_Hosp_month_upper
        End Get
    End Property
    Private Shared m_Hosp_month_upper As String = "Hosp_month_upper"

    Public Shared ReadOnly Property Hosp_month_count() As String
        Get
            Return m_Hosp_month_count
        End Get
    End Property
    Private Shared m_Hosp_month_count As String = "Hosp_month_count"

    ''' <summary>
    ''' Hosp_eat and Hosp_eat_subsidy close this block, and the same two suffixes close each of the
    ''' other three blocks.
    ''' </summary>
    Public Shared ReadOnly Property Hosp_eat() As String
        Get
            Return m_Hosp_eat
        End Get
    End Property
    Private Shared m_Hosp_eat As String = "Hosp_eat"

    Public Shared ReadOnly Property Hosp_eat_subsidy() As String
        Get
            Return m_Hosp_eat_subsidy
        End Get
    End Property
    Private Shared m_Hosp_eat_subsidy As String = "Hosp_eat_subsidy"

    ''' <summary>
    ''' This starts the second block: the same 20 suffixes as the unprefixed block, with an F_
    ''' prefix and lowercase outpatient or hosp, so F_outpatient_burden lines up with
    ''' Outpatient_burden. Each string still equals its property name; for example,
    ''' F_outpatient_cout_rate returns "F_outpatient_cout_rate".
    ''' </summary>
    Public Shared ReadOnly Property F_outpatient_burden() As String
        Get
            Return m_F_outpatient_burden
        End Get
    End Property
    Private Shared m_F_outpatient_burden As String = "F_outpatient_burden"

    Public Shared ReadOnly Property F_outpatient_cout_rate() As String
        Get
            Return m_F_outpatient_cout_rate
        End Get
    End Property
    Private Shared m_F_outpatient_cout_rate As String = "F_outpatient_cout_rate"

    Public Shared ReadOnly Property F_outpatient_cout_fix() As String
        Get
            Return m_F_outpatient_cout_fix
        End Get
    End Property
    Private Shared m_F_outpatient_cout_fix As String = "F_outpatient_cout_fix"

    Public Shared ReadOnly Property F_outpatient_cout_upper() As String
        Get
            Return m_F_outpatient_cout_upper
        End Get
    End Property
    Private Shared m_F_outpatient_cout_upper As String = "F_outpatient_cout_upper"

    Public Shared ReadOnly Property F_outpatient_day_upper() As String
        Get
            Return m_F_outpatient_day_upper
        End Get
    End Property
    Private Shared m_F_outpatient_day_upper As String = "F_outpatient_day_upper"

    Public Shared ReadOnly Property F_outpatient_day_count() As String
        Get
            Return m_F_outpatient_day_count
        End Get
    End Property
    Private Shared m_F_outpatient_day_count As String = "F_outpatient_day_count"

    Public Shared ReadOnly Property F_outpatient_month_in_upper() As String
        Get
            Return m_F_outpatient_month_in_upper
        End Get
    End Property
    Private Shared m_F_outpatient_month_in_upper As String = "F_outpatient_month_in_upper"

    Public Shared ReadOnly Property F_outpatient_month_out_upper() As String
        Get
            Return m_F_outpatient_month_out_upper
        End Get
    End Property
    Private Shared m_F_outpatient_month_out_upper As String = "F_outpatient_month_out_upper"

    Public Shared ReadOnly Property F_outpatient_month_count() As String
        Get
            Return m_F_outpatient_month_count
        End Get
    End Property
    Private Shared m_F_outpatient_month_count As String = "F_outpatient_month_count"

    Public Shared ReadOnly Property F_outpatient_drug() As String
        Get
            Return m_F_outpatient_drug
        End Get
    End Property
    Private Shared m_F_outpatient_drug As String = "F_outpatient_drug"

    ''' <summary>
    ''' F_hosp_burden opens the hospital half of the F_ block, which runs in the same order as
    ''' Hosp_burden through Hosp_eat_subsidy.
    ''' </summary>
    Public Shared ReadOnly Property F_hosp_burden() As String
        Get
            Return m_F_hosp_burden
        End Get
    End Property
    Private Shared m_F_hosp_burden As String = "F_hosp_burden"

    Public Shared ReadOnly Property F_hosp_cout_rate() As String
        Get
            Return m_F_hosp_cout_rate
        End Get
    End Property
    Private Shared m_F_hosp_cout_rate As String = "F_hosp_cout_rate"

    Public Shared ReadOnly Property F_hosp_cout_fix() As String
        Get
            Return m_F_hosp_cout_fix
        End Get
    End Property
    Private Shared m_F_hosp_cout_fix As String = "F_hosp_cout_fix"

    Public Shared ReadOnly Property F_hosp_cout_upper() As String
        Get
            Return m_F_hosp_cout_upper
        End Get
    End Property
    Private Shared m_F_hosp_cout_upper As String = "F_hosp_cout_upper"

    Public Shared ReadOnly Property F_hosp_day_upper() As String
        Get
            Return m_F_hosp_day_upper
        End Get
    End Property
    Private Shared m_F_hosp_day_upper As String = "F_hosp_day_upper"

    Public Shared ReadOnly Property F_hosp_day_count() As String
        Get
            Return m_F_hosp_day_count
        End Get
    End Property
    Private Shared m_F_hosp_day_count As String = "F_hosp_day_count"

    Public Shared ReadOnly Property F_hosp_month_upper() As String
        Get
            Return m_F_hosp_month_upper
        End Get
    End Property
    Private Shared m_F_hosp_month_upper As String = "F_hosp_month_upper"

    Public Shared ReadOnly Property F_hosp_month_count() As String
        Get
            Return m_F_hosp_month_count
        End Get
    End Property
    Private Shared m_F_hosp_month_count As String = "F_hosp_month_count"

    Public Shared ReadOnly Property F_hosp_eat() As String
        Get
            Return m_F_hosp_eat
        End Get
    End Property
    Private Shared m_F_hosp_eat As String = "F_hosp_eat"

    ''' <summary>
    ''' This is the last F_ name, making it the 40th of the 80 block names, since the unprefixed and
    ''' F_ blocks hold 20 each.
    ''' </summary>
    Public Shared ReadOnly Property F_hosp_eat_subsidy() As String
        Get
            Return m_F_hosp_eat_subsidy
        End Get
    End Property
    Private Shared m_F_hosp_eat_subsidy As String = "F_hosp_eat_subsidy"

    ''' <summary>
    ''' This starts the third block, prefix Low_income_, with the same 20 suffixes in the same
    ''' order, so Low_income_outpatient_burden lines up with F_outpatient_burden and
    ''' Outpatient_burden.
    ''' </summary>
    Public Shared ReadOnly Property Low_income_outpatient_burden() As String
        Get
            Return m_Low_income_outpatient_burden
        End Get
    End Property
    Private Shared m_Low_income_outpatient_burden As String = "Low_income_outpatient_burden"

    Public Shared ReadOnly Property Low_income_outpatient_cout_rate() As String
        Get
            Return m_Low_income_outpatient_cout_rate
        End Get
    End Property
    Private Shared m_Low_income_outpatient_cout_rate As String = "Low_income_outpatient_cout_rate"

    Public Shared ReadOnly Property Low_income_outpatient_cout_fix() As String
        Get
            Return m_Low_income_outpatient_cout_fix
        End Get
    End Property
    Private Shared m_Low_income_outpatient_cout_fix As String = "Low_income_outpatient_cout_fix"

    Public Shared ReadOnly Property Low_income_outpatient_cout_upper() As String
        Get
            Return m_Low_income_outpatient_cout_upper
        End Get
    End Property
    Private Shared m_Low_income_outpatient_cout_upper As String = "Low_income_outpatient_cout_upper"

    Public Shared ReadOnly Property Low_income_outpatient_day_upper() As String
        Get
            Return m_Low_income_outpatient_day_upper
        End Get
    End Property
    Private Shared m_Low_income_outpatient_day_upper As String = "Low_income_outpatient_day_upper"

    Public Shared ReadOnly Property Low_income_outpatient_day_count() As String
        Get
            Return m_Low_income_outpatient_day_count
        End Get
    End Property
    Private Shared m_Low_income_outpatient_day_count As String = "Low_income_outpatient_day_count"

    Public Shared ReadOnly Property Low_income_outpatient_month_in_upper() As String
        Get
            Return m_Low_income_outpatient_month_in_upper
        End Get
    End Property
    Private Shared m_Low_income_outpatient_month_in_upper As String = "Low_income_outpatient_month_in_upper"

    Public Shared ReadOnly Property Low_income_outpatient_month_out_upper() As String
        Get
            Return m_Low_income_outpatient_month_out_upper
        End Get
    End Property
    Private Shared m_Low_income_outpatient_month_out_upper As String = "Low_income_outpatient_month_out_upper"

    Public Shared ReadOnly Property Low_income_outpatient_month_count() As String
        Get
            Return m_Low_income_outpatient_month_count
        End Get
    End Property
    Private Shared m_Low_income_outpatient_month_count As String = "Low_income_outpatient_month_count"

    Public Shared ReadOnly Property Low_income_outpatient_drug() As String
        Get
            Return m_Low_income_outpatient_drug
        End Get
    End Property
    Private Shared m_Low_income_outpatient_drug As String = "Low_income_outpatient_drug"

    ''' <summary>
    ''' Low_income_hosp_burden opens the hospital half of the third block.
    ''' </summary>
    Public Shared ReadOnly Property Low_income_hosp_burden() As String
        Get
            Return m_Low_income_hosp_burden
        End Get
    End Property
    Private Shared m_Low_income_hosp_burden As String = "Low_income_hosp_burden"

    Public Shared ReadOnly Property Low_income_hosp_cout_rate() As String
        Get
            Return m_Low_income_hosp_cout_rate
        End Get
    End Property
    Private Shared m_Low_income_hosp_cout_rate As String = "Low_income_hosp_cout_rate"

    Public Shared ReadOnly Property Low_income_hosp_cout_fix() As String
        Get
            Return m_Low_income_hosp_cout_fix
        End Get
    End Property
    Private Shared m_Low_income_hosp_cout_fix As String = "Low_income_hosp_cout_fix"

    Public Shared ReadOnly Property Low_income_hosp_cout_upper() As String
        Get
            Return m_Low_income_hosp_cout_upper
        End Get
    End Property
    Private Shared m_Low_income_hosp_cout_upper As String = "Low_income_hosp_cout_upper"

    Public Shared ReadOnly Property Low_income_hosp_day_upper() As String
        Get
            Return m_Low_income_hosp_day_upper
        End Get
    End Property
    Private Shared m_Low_income_hosp_day_upper As String = "Low_income_hosp_day_upper"

    Public Shared ReadOnly Property Low_income_hosp_day_count() As String
        Get
            Return m_Low_income_hosp_day_count
        End Get
    End Property
    Private Shared m_Low_income_hosp_day_count As String = "Low_income_hosp_day_count"

    Public Shared ReadOnly Property Low_income_hosp_month_upper() As String
        Get
            Return m_Low_income_hosp_month_upper
        End Get
    End Property
    Private Shared m_Low_income_hosp_month_upper As String = "Low_income_hosp_month_upper"

    Public Shared ReadOnly Property Low_income_hosp_month_count() As String
        Get
            Return m_Low_income_hosp_month_count
        End Get
    End Property
    Private Shared m_Low_income_hosp_month_count As String = "Low_income_hosp_month_count"

    Public Shared ReadOnly Property Low_income_hosp_eat() As String
        Get
            Return m_Low_income_hosp_eat
        End Get
    End Property
    Private Shared m_Low_income_hosp_eat As String = "Low_income_hosp_eat"

    Public Shared ReadOnly Property Low_income_hosp_eat_subsidy() As String
        Get
            Return m_Low_income_hosp_eat_subsidy
        End Get
    End Property
    Private Shared m_Low_income_hosp_eat_subsidy As String = "Low_income_hosp_eat_subsidy"

    ''' <summary>
    ''' This starts the fourth and last block, prefix Low_pensions_, which uses the same suffix
    ''' order as the other three.
    ''' </summary>
    Public Shared ReadOnly Property Low_pensions_outpatient_burden() As String
        Get
            Return m_Low_pensions_outpatient_burden
        End Get
    End Property
    Private Shared m_Low_pensions_outpatient_burden As String = "Low_pensions_outpatient_burden"

    Public Shared ReadOnly Property Low_pensions_outpatient_cout_rate() As String
        Get
            Return m_Low_pensions_outpatient_cout_rate
        End Get
    End Property
    Private Shared m_Low_pensions_outpatient_cout_rate As String = "Low_pensions_outpatient_cout_rate"

    Public Shared ReadOnly Property Low_pensions_outpatient_cout_fix() As String
        Get
            Return m_Low_pensions_outpatient_cout_fix
        End Get
    End Property
    Private Shared m_Low_pensions_outpatient_cout_fix As String = "Low_pensions_outpatient_cout_fix"

    Public Shared ReadOnly Property Low_pensions_outpatient_cout_upper() As String
        Get
            Return m_Low_pensions_outpatient_cout_upper
        End Get
    End Property
    Private Shared m_Low_pensions_outpatient_cout_upper As String = "Low_pensions_outpatient_cout_upper"

    Public Shared ReadOnly Property Low_pensions_outpatient_day_upper() As String
        Get
            Return m_Low_pensions_outpatient_day_upper
        End Get
    End Property
    Private Shared m_Low_pensions_outpatient_day_upper As String = "Low_pensions_outpatient_day_upper"

    Public Shared ReadOnly Property Low_pensions_outpatient_day_count() As String
        Get
            Return m_Low_pensions_outpatient_day_count
        End Get
    End Property
    Private Shared m_Low_pensions_outpatient_day_count As String = "Low_pensions_outpatient_day_count"

    Public Shared ReadOnly Property Low_pensions_outpatient_month_in_upper() As String
        Get
            Return m_Low_pensions_outpatient_month_in_upper
        End Get
    End Property
    Private Shared m_Low_pensions_outpatient_month_in_upper As String = "Low_pensions_outpatient_month_in_upper"

    ''' <summary>
    ''' Both this property and its string end in uppert, not in the month_out_upper ending used by
    ''' the other three blocks. A name built as "Low_pensions_" &amp; "outpatient_month_out_upper"
    ''' therefore does not equal this property's value, so refer to the property itself.
    ''' </summary>
    Public Shared ReadOnly Property Low_pensions_outpatient_month_out_uppert() As String
        Get
            Return m_Low_pensions_outpatient_month_out_uppert
        End Get
    End Property
    Private Shared m_Low_pensions_outpatient_month_out_uppert As String = "Low_pensions_outpatient_month_out_uppert"

    Public Shared ReadOnly Property Low_pensions_outpatient_month_count() As String
        Get
            Return m_Low_pensions_outpatient_month_count
        End Get
    End Property
    Private Shared m_Low_pensions_outpatient_month_count As String = "Low_pensions_outpatient_month_count"

    Public Shared ReadOnly Property Low_pensions_outpatient_drug() As String
        Get
            Return m_Low_pensions_outpatient_drug
        End Get
    End Property
    Private Shared m_Low_pensions_outpatient_drug As String = "Low_pensions_outpatient_drug"

    ''' <summary>
    ''' Low_pensions_hosp_burden opens the hospital half of the fourth block.
    ''' </summary>
    Public Shared ReadOnly Property Low_pensions_hosp_burden() As String
        Get
            Return m_Low_pensions_hosp_burden
        End Get
    End Property
    Private Shared m_Low_pensions_hosp_burden As String = "Low_pensions_hosp_burden"

    Public Shared ReadOnly Property Low_pensions_hosp_cout_rate() As String
        Get
            Return m_Low_pensions_hosp_cout_rate
        End Get
    End Property
    Private Shared m_Low_pensions_hosp_cout_rate As String = "Low_pensions_hosp_cout_rate"

    Public Shared ReadOnly Property Low_pensions_hosp_cout_fix() As String
        Get
            Return m_Low_pensions_hosp_cout_fix
        End Get
    End Property
    Private Shared m_Low_pensions_hosp_cout_fix As String = "Low_pensions_hosp_cout_fix"

    Public Shared ReadOnly Property Low_pensions_hosp_cout_upper() As String
        Get
            Return m_Low_pensions_hosp_cout_upper
        End Get
    End Property
    Private Shared m_Low_pensions_hosp_cout_upper As String = "Low_pensions_hosp_cout_upper"

    Public Shared ReadOnly Property Low_pensions_hosp_day_upper() As String
        Get
            Return m_Low_pensions_hosp_day_upper
        End Get
    End Property
    Private Shared m_Low_pensions_hosp_day_upper As String = "Low_pensions_hosp_day_upper"

    Public Shared ReadOnly Property Low_pensions_hosp_day_count() As String
        Get
            Return m_Low_pensions_hosp_day_count
        End Get
    End Property
    Private Shared m_Low_pensions_hosp_day_count As String = "Low_pensions_hosp_day_count"

    Public Shared ReadOnly Property Low_pensions_hosp_month_upper() As String
        Get
            Return m_Low_pensions_hosp_month_upper
        End Get
    End Property
    Private Shared m_Low_pensions_hosp_month_upper As String = "Low_pensions_hosp_month_upper"

    Public Shared ReadOnly Property Low_pensions_hosp_month_count() As String
        Get
            Return m_Low_pensions_hosp_month_count
        End Get
    End Property
    Private Shared m_Low_pensions_hosp_month_count As String = "Low_pensions_hosp_month_count"

    Public Shared ReadOnly Property Low_pensions_hosp_eat() As String
        Get
            Return m_Low_pensions_hosp_eat
        End Get
    End Property
    Private Shared m_Low_pensions_hosp_eat As String = "Low_pensions_hosp_eat"

    Public Shared ReadOnly Property Low_pensions_hosp_eat_subsidy() As String
        Get
            Return m_Low_pensions_hosp_eat_subsidy
        End Get
    End Property
    ''' <summary>
    ''' This closes the fourth block and completes the 80 block names; the 11 names after it stand
    ''' alone.
    ''' </summary>
    Private Shared m_Low_pensions_hosp_eat_subsidy As String = "Low_pensions_hosp_eat_subsidy"

    ''' <summary>
    ''' Prefectures_kbn and Public_money_area_kbn both end in _kbn, but each is a separate literal,
    ''' so changing the ending of one leaves the other unchanged.
    ''' </summary>
    Public Shared ReadOnly Property Prefectures_kbn() As String
        Get
            Return m_Prefectures_kbn
        End Get
    End Property
    Private Shared m_Prefectures_kbn As String = "Prefectures_kbn"

    Public Shared ReadOnly Property Public_money_area_kbn() As String
        Get
            Return m_Public_money_area_kbn
        End Get
    End Property
    Private Shared m_Public_money_area_kbn As String = "Public_money_area_kbn"

    ''' <summary>
    ''' Hidden_flag ends in _flag while User_flg below ends in _flg, so code that groups names by
    ''' suffix has to treat the two endings separately.
    ''' </summary>
    Public Shared ReadOnly Property Hidden_flag() As String
        Get
            Return m_Hidden_flag
        End Get
    End Property
    Private Shared m_Hidden_flag As String = "Hidden_flag"

    ''' <summary>
    ''' Start_date, End_date and User_flg also appear in Insurer_info with the same strings. Each
    ''' class keeps its own private field, so editing the text in one class does not change the
    ''' other.
    ''' </summary>
    Public Shared ReadOnly Property Start_date() As String
        Get
            Return m_Start_date
        End Get
    End Property
    Private Shared m_Start_date As String = "Start_date"

    Public Shared ReadOnly Property End_date() As String
        Get
            Return m_End_date
        End Get
    End Property
    Private Shared m_End_date As String = "End_date"

    Public Shared ReadOnly Property User_flg() As String
        Get
            Return m_User_flg
        End Get
    End Property
    Private Shared m_User_flg As String = "User_flg"

    ''' <summary>
    ''' Create_date, Create_user_id, Update_date, Update_user_id and Data_state end this class and
    ''' every other class shown, always with identical strings, and each class holds its own copies.
    ''' </summary>
    Public Shared ReadOnly Property Create_date() As String
        Get
            Return m_Create_date
        End Get
    End Property
    Private Shared m_Create_date As String = "Create_date"

    Public Shared ReadOnly Property Create_user_id() As String
        Get
            Return m_Create_user_id
        End Get
    End Property
    Private Shared m_Create_user_id As String = "Create_user_id"

    Public Shared ReadOnly Property Update_date() As String
        Get
            Return m_Update_date
        End Get
    End Property
    Private Shared m_Update_date As String = "Update_date"

    Public Shared ReadOnly Property Update_user_id() As String
        Get
            Return m_Update_user_id
        End Get
    End Property
    Private Shared m_Update_user_id As String = "Update_user_id"

    ''' <summary>
    ''' Data_state is the last name in the class; a new name here needs its property and private
    ''' field added as a pair, like every name above.
    ''' </summary>
    Public Shared ReadOnly Property Data_state() As String
        Get
            Return m_Data_state
        End Get
    End Property
    Private Shared m_Data_state As String = "Data_state"

End Class
End Namespace
