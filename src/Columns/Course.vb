' Publishes fixed name strings through shared read-only properties, each returning a private field
' whose text equals the property name, so Course.Amount yields "Amount". The class cannot be
' instantiated or inherited and keeps no instance state. Patient_id and Treatment_id carry the
' same text as the Contact_search_view properties of those names.
Namespace Columns
    Public NotInheritable Class Course

        ''' <summary>
        ''' Private so that the class is used only through its Shared properties.
        ''' </summary>
        Private Sub New()
        End Sub

        Public Shared ReadOnly Property Course_id() As String
            Get
                Return m_Course_id
            End Get
        End Property
        Private Shared m_Course_id As String = "Course_id"

        Public Shared ReadOnly Property Patient_id() As String
            Get
                Return m_Patient_id
            End Get
        End Property
        Private Shared m_Patient_id As String = "Patient_id"

        ''' <summary>
        ''' Accounting_unit_id appears in no other class in these files, and it returns its own name
        ''' unchanged.
        ''' </summary>
        Public Shared ReadOnly Property Accounting_unit_id() As String
            Get
                Return m_Accounting_unit_id
            End Get
        End Property
        Private Shared m_Accounting_unit_id As String = "Accounting_unit_id"

        Public Shared ReadOnly Property Treatment_id() As String
            Get
                Return m_Treatment_id
            End Get
        End Property
        Private Shared m_Treatment_id As String = "Treatment_id"

        ''' <summary>
        ''' Amount, Amount_before, Discount_rate and Discount_amount are four independent strings.
        ''' Nothing in this class computes one from another; each getter just returns its literal.
        ''' </summary>
        Public Shared ReadOnly Property Amount() As String
            Get
                Return m_Amount
            End Get
        End Property
        Private Shared m_Amount As String = "Amount"

        ''' <summary>
        ''' Contract_count and All_count are likewise separate names, with no arithmetic behind them
        ''' here.
        ''' </summary>
        Public Shared ReadOnly Property Contract_count() As String
            Get
                Return m_Contract_count
            End Get
        End Property
        Private Shared m_Contract_count As String = "Contract_count"

        Public Shared ReadOnly Property All_count() As String
            Get
                Return m_All_count
            End Get
        End Property
        Private Shared m_All_count As String = "All_count"

        ''' <summary>
        ''' The three dates Contract_date, Start_date and Expire_date each map to their own text.
        ''' The class enforces no ordering between them.
        ''' </summary>
        Public Shared ReadOnly Property Contract_date() As String
            Get
                Return m_Contract_date
            End Get
        End Property
        Private Shared m_Contract_date As String = "Contract_date"

        Public Shared ReadOnly Property Start_date() As String
            Get
                Return m_Start_date
            End Get
        End Property
        Private Shared m_Start_date As String = "Start_date"

        Public Shared ReadOnly Property Expire_date() As String
            Get
                Return m_Expire_date
            End Get
        End Property
        Private Shared m_Expire_date As String = "Expire_date"

        ''' <summary>
        ''' Tempreg_flag and Cancel_flag are two independent flag names, and each is spelled exactly
        ''' as its property.
        ''' </summary>
        Public Shared ReadOnly Property Tempreg_flag() As String
            Get
                Return m_Tempreg_flag
            End Get
        End Property
        Private Shared m_Tempreg_flag As String = "Tempreg_flag"

        Public Shared ReadOnly Property Cancel_flag() As String
            Get
                Return m_Cancel_flag
            End Get
        End Property
        Private Shared m_Cancel_flag As String = "Cancel_flag"

        Public Shared ReadOnly Property Remarks() As String
            Get
                Return m_Remarks
            End Get
        End Property
        Private Shared m_Remarks As String = "Remarks"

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

        ''' <summary>
        ''' Discount_id sits with the other discount names but, like them, is only the literal
        ''' "Discount_id".
        ''' </summary>
        Public Shared ReadOnly Property Discount_id() As String
            Get
                Return m_Discount_id
            End Get
        End Property
        Private Shared m_Discount_id As String = "Discount_id"

        ''' <summary>
        ''' These closing six names match the trailing entries of Contact_search_view,
        ''' Contact_template and Contraindication.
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
        Private Shared m_Data_state As String = "Data_state"

    End Class
End Namespace
