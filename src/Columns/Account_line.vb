' Supplies name strings as shared read-only properties, each backed by a private shared field
' initialized to the member's own name. The strings never change after shared initialization, and
' the private constructor prevents instances. The class ends with the same six names, Base_id
' through Data_state, used by the other two classes in this namespace.
Namespace Columns
''' <summary>
''' NotInheritable with a private constructor: the type exists only to expose its shared name
''' properties.
''' </summary>
Public NotInheritable Class Account_line
    ''' <summary>
    ''' Private and empty, so no outside code can create an Account_line. Its members are all
    ''' Shared.
    ''' </summary>
    Private Sub New()
    End Sub
    ''' <summary>
    ''' Each getter below has no setter and returns its field unchanged. Callers always receive the
    ''' literal that was set at initialization.
    ''' </summary>
    Public Shared ReadOnly Property Account_line_id() As String
        Get
            Return m_Account_line_id
        End Get
    End Property
    Private Shared m_Account_line_id As String = "Account_line_id"
    Public Shared ReadOnly Property Account_id() As String
        Get
            Return m_Account_id
        End Get
    End Property
    Private Shared m_Account_id As String = "Account_id"
    Public Shared ReadOnly Property Pay_date() As String
        Get
            Return m_Pay_date
        End Get
    End Property
    Private Shared m_Pay_date As String = "Pay_date"
    Public Shared ReadOnly Property Account_item_kbn() As String
        Get
            Return m_Account_item_kbn
        End Get
    End Property
    Private Shared m_Account_item_kbn As String = "Account_item_kbn"
    ''' <summary>
    ''' Treatment_id, Course_id, Goods_id and Actions_id are four independent names. This class does
    ''' not say which of them applies to any given line.
    ''' </summary>
    Public Shared ReadOnly Property Treatment_id() As String
        Get
            Return m_Treatment_id
        End Get
    End Property
    Private Shared m_Treatment_id As String = "Treatment_id"
    Public Shared ReadOnly Property Course_id() As String
        Get
            Return m_Course_id
        End Get
    End Property
    Private Shared m_Course_id As String = "Course_id"
    Public Shared ReadOnly Property Goods_id() As String
        Get
            Return m_Goods_id
        End Get
    End Property
    Private Shared m_Goods_id As String = "Goods_id"
    Public Shared ReadOnly Property Actions_id() As String
        Get
            Return m_Actions_id
        End Get
    End Property
    Private Shared m_Actions_id As String = "Actions_id"
    Public Shared ReadOnly Property Quantity() As String
        Get
            Return m_Quantity
        End Get
    End Property
    Private Shared m_Quantity As String = "Quantity"
    Public Shared ReadOnly Property Staff_id() As String
        Get
            Return m_Staff_id
        End Get
    End Property
    Private Shared m_Staff_id As String = "Staff_id"
    ''' <summary>
    ''' The digit sits inside the name, "Staff2_id", rather than at the end. Analysis_item_id1 and
    ''' Analysis_item_id2, by contrast, put it at the end. Any text lookup must follow each spelling
    ''' exactly.
    ''' </summary>
    Public Shared ReadOnly Property Staff2_id() As String
        Get
            Return m_Staff2_id
        End Get
    End Property
    Private Shared m_Staff2_id As String = "Staff2_id"
    Public Shared ReadOnly Property Amount() As String
        Get
            Return m_Amount
        End Get
    End Property
    Private Shared m_Amount As String = "Amount"
    Public Shared ReadOnly Property No_tax_flag() As String
        Get
            Return m_No_tax_flag
        End Get
    End Property
    Private Shared m_No_tax_flag As String = "No_tax_flag"
    ''' <summary>
    ''' Amount, Amount_true, Amount_before, Discount_rate and Discount_amount are separate literals.
    ''' No arithmetic among them happens in this class.
    ''' </summary>
    Public Shared ReadOnly Property Amount_true() As String
        Get
            Return m_Amount_true
        End Get
    End Property
    Private Shared m_Amount_true As String = "Amount_true"
    Public Shared ReadOnly Property Course_balance() As String
        Get
            Return m_Course_balance
        End Get
    End Property
    Private Shared m_Course_balance As String = "Course_balance"
    Public Shared ReadOnly Property Course_account_kbn() As String
        Get
            Return m_Course_account_kbn
        End Get
    End Property
    Private Shared m_Course_account_kbn As String = "Course_account_kbn"
    Public Shared ReadOnly Property Point_flag() As String
        Get
            Return m_Point_flag
        End Get
    End Property
    Private Shared m_Point_flag As String = "Point_flag"
    Public Shared ReadOnly Property Reservation_line_id() As String
        Get
            Return m_Reservation_line_id
        End Get
    End Property
    Private Shared m_Reservation_line_id As String = "Reservation_line_id"
    Public Shared ReadOnly Property Amount_before() As String
        Get
            Return m_Amount_before
        End Get
    End Property
    Private Shared m_Amount_before As String = "Amount_before"
    Public Shared ReadOnly Property Discount_rate() As String
        Get
            Return m_Discount_rate
        End Get
    End Property
    Private Shared m_Discount_rate As String = "Discount_rate"
    Public Shared ReadOnly Property Discount_amount() As String
        Get
            Return m_Discount_amount
        End Get
    End Property
    Private Shared m_Discount_amount As String = "Discount_amount"
    Public Shared ReadOnly Property Analysis_item_id1() As String
        Get
            Return m_Analysis_item_id1
        End Get
    End Property
    Private Shared m_Analysis_item_id1 As String = "Analysis_item_id1"
    Public Shared ReadOnly Property Analysis_item_id2() As String
        Get
            Return m_Analysis_item_id2
        End Get
    End Property
    Private Shared m_Analysis_item_id2 As String = "Analysis_item_id2"
    ''' <summary>
    ''' Base_id through Data_state share their literals with the same members of
    ''' Account_insurance_view and Account_layout. For example, Account_line.Create_date returns
    ''' "Create_date", just as the other two classes do.
    ''' </summary>
    Public Shared ReadOnly Property Base_id() As String
        Get
            Return m_Base_id
        End Get
    End Property
    Private Shared m_Base_id As String = "Base_id"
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
    Public Shared ReadOnly Property Data_state() As String
        Get
            Return m_Data_state
        End Get
    End Property
    ''' <summary>
    ''' This is the last field. It is never reassigned, so Data_state keeps returning "Data_state".
    ''' </summary>
    Private Shared m_Data_state As String = "Data_state"
End Class
End Namespace
