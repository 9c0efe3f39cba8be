Namespace Columns
    ''' <summary>
    ''' Column names for the Ex_base table. Each shared property returns a string equal to its own
    ''' name, so callers write Ex_base.Ex_base_id instead of a literal. A renamed column then has to
    ''' change only in this class.
    ''' </summary>
    Public NotInheritable Class Ex_base
        ''' <summary>
        ''' Ex_base_id and Base_id are two separate keys with different strings. A reader of an
        ''' Ex_base row gets the row's own id from this property and the separate Base_id column
        ''' from the other one. Swapping the two reads the wrong column, and nothing fails at
        ''' compile time.
        ''' </summary>
        Public Shared ReadOnly Property Ex_base_id() As String
            Get
                ' The getter only returns the shared field, so every call yields the same string,
                ' "Ex_base_id". No Ex_base instance is needed, or possible, to reach it.
                Return m_Ex_base_id
            End Get
        End Property
        ''' <summary>
        ''' Ex_area_id is declared in no other class of this namespace. Code that needs this column
        ''' name has to take it from Ex_base.
        ''' </summary>
        Public Shared ReadOnly Property Ex_area_id() As String
            Get
                Return m_Ex_area_id
            End Get
        End Property
        ''' <summary>
        ''' Ex_base_name is the only name column in this class. Ex_base_id and Ex_area_id have no
        ''' matching name column here.
        ''' </summary>
        Public Shared ReadOnly Property Ex_base_name() As String
            Get
                Return m_Ex_base_name
            End Get
        End Property
        ''' <summary>
        ''' Base_id returns "Base_id". Estimation, Estimation_exam, Estimation_line,
        ''' Estimation_view, Expression, Expression_group, Exclusion_control, Exinfo_item,
        ''' Exinfo_option and Exinfo_value all return this same string for their own Base_id, so a
        ''' key taken from any of them names the same column.
        ''' </summary>
        Public Shared ReadOnly Property Base_id() As String
            Get
                Return m_Base_id
            End Get
        End Property
        ''' <summary>
        ''' VB matches identifiers without regard to case, so Ex_base.create_date compiles to this
        ''' same property. The string it returns still keeps the exact casing of the literal in
        ''' m_Create_date.
        ''' </summary>
        Public Shared ReadOnly Property Create_date() As String
            Get
                Return m_Create_date
            End Get
        End Property
        ''' <summary>
        ''' Create_user_id and Update_user_id are separate keys, as are Create_date and Update_date.
        ''' This class holds only their names and does not relate their values to each other.
        ''' </summary>
        Public Shared ReadOnly Property Create_user_id() As String
            Get
                Return m_Create_user_id
            End Get
        End Property
        Public Shared ReadOnly Property Update_date() As String
            Get
                Return m_Update_date
            End Get
        End Property
        Public Shared ReadOnly Property Update_user_id() As String
            Get
                Return m_Update_user_id
            End Get
        End Property
        ''' <summary>
        ''' Each property is ReadOnly with a getter only, so callers cannot assign a new column name
        ''' through the class. A change of name has to be made in the field initializer.
        ''' </summary>
        Public Shared ReadOnly Property Data_state() As String
            Get
                Return m_Data_state
            End Get
        End Property

#Region "プライベート変数定義"
        ''' <summary>
        ''' These strings must match the database column names exactly. The compiler does not check
        ''' them, so a wrong value shows up only where the name is used at run time.
        ''' </summary>
        Private Shared m_Ex_base_id As String = "Ex_base_id"
        ''' <summary>
        ''' The fields are Private Shared without ReadOnly, so only code inside Ex_base could
        ''' reassign them. The shown code sets each one only in its initializer, which has run by
        ''' the time a getter reads the field, so each property keeps returning the literal shown
        ''' here.
        ''' </summary>
        Private Shared m_Ex_area_id As String = "Ex_area_id"
        Private Shared m_Ex_base_name As String = "Ex_base_name"
        ''' <summary>
        ''' m_Base_id and m_Ex_base_id differ only by the Ex_ prefix in their literals, and that
        ''' prefix is all that keeps the two keys apart.
        ''' </summary>
        Private Shared m_Base_id As String = "Base_id"
        Private Shared m_Create_date As String = "Create_date"
        Private Shared m_Create_user_id As String = "Create_user_id"
        Private Shared m_Update_date As String = "Update_date"
        Private Shared m_Update_user_id As String = "Update_user_id"
        ''' <summary>
        ''' Data_state comes last in both the property list and the field list. The order is only
        ''' for reading: no value depends on where a field is declared.
        ''' </summary>
        Private Shared m_Data_state As String = "Data_state"
#End Region

        ''' <summary>
        ''' The private constructor stops any instance being created. Every member is Shared and is
        ''' reached through the class name.
        ''' </summary>
        Private Sub New()
        End Sub
    End Class

    ''' <summary>
    ''' Column names for the Estimation header. Estimation_exam, Estimation_line and Estimation_view
    ''' each carry a column under the same string, Estimation_id.
    ''' </summary>
    Public NotInheritable Class Estimation
        ''' <summary>
        ''' Estimation, Estimation_exam, Estimation_line and Estimation_view each declare an
        ''' Estimation_id property returning the string "Estimation_id". When code matches a header
        ''' to its exam rows or lines, it can take the key from whichever of the four classes is at
        ''' hand.
        ''' </summary>
        Public Shared ReadOnly Property Estimation_id() As String
            Get
                Return m_Estimation_id
            End Get
        End Property
        ''' <summary>
        ''' Patient_id is also declared, with the same string, in Estimation_view and Exinfo_value.
        ''' One key therefore names the patient column in estimation headers, in the combined row
        ''' set and in stored extra info values.
        ''' </summary>
        Public Shared ReadOnly Property Patient_id() As String
            Get
                Return m_Patient_id
            End Get
        End Property
        ''' <summary>
        ''' Estimation_date is a separate key from Estimation_expire further down. This class gives
        ''' no rule relating the two dates.
        ''' </summary>
        Public Shared ReadOnly Property Estimation_date() As String
            Get
                Return m_Estimation_date
            End Get
        End Property
        ''' <summary>
        ''' Estimation_name sits right after Estimation_date here, but Estimation_view declares it
        ''' much later, among its line columns. Only the returned string matters, so the two classes
        ''' may order their declarations differently without effect.
        ''' </summary>
        Public Shared ReadOnly Property Estimation_name() As String
            Get
                Return m_Estimation_name
            End Get
        End Property
        ''' <summary>
        ''' Estimation_amount_total_at, Estimation_amount_total_tax and Estimation_amount_total are
        ''' three distinct keys. This class holds only their names and does not relate their values
        ''' to one another.
        ''' </summary>
        Public Shared ReadOnly Property Estimation_amount_total_at() As String
            Get
                Return m_Estimation_amount_total_at
            End Get
        End Property
        Public Shared ReadOnly Property Estimation_amount_total_tax() As String
            Get
                Return m_Estimation_amount_total_tax
            End Get
        End Property
        ''' <summary>
        ''' Estimation_amount_total returns "Estimation_amount_total", while
        ''' Estimation_exam.Amount_total returns "Amount_total". A key from one class will not name
        ''' the other class's total column.
        ''' </summary>
        Public Shared ReadOnly Property Estimation_amount_total() As String
            Get
                Return m_Estimation_amount_total
            End Get
        End Property
        ''' <summary>
        ''' Estimation_amount_deposit is declared again in Estimation_view with the same string, so
        ''' a deposit key from either class names the same column.
        ''' </summary>
        Public Shared ReadOnly Property Estimation_amount_deposit() As String
            Get
                Return m_Estimation_amount_deposit
            End Get
        End Property
        ''' <summary>
        ''' Remarks is a header-level name here. Estimation_view declares it with the same string,
        ''' and no other class in this namespace does.
        ''' </summary>
        Public Shared ReadOnly Property Remarks() As String
            Get
                Return m_Remarks
            End Get
        End Property
        ''' <summary>
        ''' Estimation_view declares no property for Age, Print_estimation_flag, Fixed_flag or
        ''' Accounting_unit_id. Code that reads these four from the combined row set would have to
        ''' take the key from this class.
        ''' </summary>
        Public Shared ReadOnly Property Age() As String
            Get
                Return m_Age
            End Get
        End Property
        ''' <summary>
        ''' Estimation_line declares no Discount_id. Estimation_view is the only other class here
        ''' that declares one, and there it sits among the line discount columns.
        ''' </summary>
        Public Shared ReadOnly Property Discount_id() As String
            Get
                Return m_Discount_id
            End Get
        End Property
        ''' <summary>
        ''' Print_estimation_flag and Fixed_flag are flag column names only. This class does not say
        ''' what values those columns hold or what they mean.
        ''' </summary>
        Public Shared ReadOnly Property Print_estimation_flag() As String
            Get
                Return m_Print_estimation_flag
            End Get
        End Property
        ''' <summary>
        ''' Staff1_id and Staff2_id put the digit in the middle, while Estimation_view's Staff_name1
        ''' and Staff_job_name1 put it at the end. A name built from another by pattern would come
        ''' out wrong; take each key from its own property.
        ''' </summary>
        Public Shared ReadOnly Property Staff1_id() As String
            Get
                Return m_Staff1_id
            End Get
        End Property
        Public Shared ReadOnly Property Staff2_id() As String
            Get
                Return m_Staff2_id
            End Get
        End Property
        ''' <summary>
        ''' Estimation_expire differs from the Expire_date key in Exinfo_item and Exinfo_option. The
        ''' two strings are different, so neither key reads the other's column.
        ''' </summary>
        Public Shared ReadOnly Property Estimation_expire() As String
            Get
                Return m_Estimation_expire
            End Get
        End Property
        ''' <summary>
        ''' Fixed_flag is declared only in this class among those shown here.
        ''' </summary>
        Public Shared ReadOnly Property Fixed_flag() As String
            Get
                Return m_Fixed_flag
            End Get
        End Property
        ''' <summary>
        ''' Accounting_unit_id appears in no other class of this namespace.
        ''' </summary>
        Public Shared ReadOnly Property Accounting_unit_id() As String
            Get
                Return m_Accounting_unit_id
            End Get
        End Property
        ''' <summary>
        ''' Base_id and the five audit columns below repeat, with the same strings, in most classes
        ''' of this file. Renaming one of them means changing it in every class that declares it.
        ''' </summary>
        Public Shared ReadOnly Property Base_id() As String
            Get
                Return m_Base_id
            End Get
        End Property
        Public Shared ReadOnly Property Create_date() As String
            Get
                Return m_Create_date
            End Get
        End Property
        Public Shared ReadOnly Property Create_user_id() As String
            Get
                Return m_Create_user_id
            End Get
        End Property
        Public Shared ReadOnly Property Update_date() As String
            Get
                Return m_Update_date
            End Get
        End Property
        Public Shared ReadOnly Property Update_user_id() As String
            Get
                Return m_Update_user_id
            End Get
        End Property
        Public Shared ReadOnly Property Data_state() As String
            Get
                Return m_Data_state
            End Get
        End Property

#Region "プライベート変数定義"
        ''' <summary>
        ''' Each field's value is its name without the m_ prefix. Keep that pairing when adding a
        ''' column, or the property name will no longer tell callers which column they get.
        ''' </summary>
        Private Shared m_Estimation_id As String = "Estimation_id"
        ''' <summary>
        ''' The fields follow the same order as the properties above. That makes it easy to check
        ''' that each property returns its own field, which matters because a getter pointed at the
        ''' wrong field would still compile.
        ''' </summary>
        Private Shared m_Patient_id As String = "Patient_id"
        Private Shared m_Estimation_date As String = "Estimation_date"
        Private Shared m_Estimation_name As String = "Estimation_name"
        ''' <summary>
        ''' m_Estimation_amount_total_at and m_Estimation_amount_total_tax each spell out their
        ''' whole literal, suffix included. A typo in a suffix would quietly turn a key into one of
        ''' its neighbours or into a name that matches no column.
        ''' </summary>
        Private Shared m_Estimation_amount_total_at As String = "Estimation_amount_total_at"
        Private Shared m_Estimation_amount_total_tax As String = "Estimation_amount_total_tax"
        Private Shared m_Estimation_amount_total As String = "Estimation_amount_total"
        Private Shared m_Estimation_amount_deposit As String = "Estimation_amount_deposit"
        Private Shared m_Remarks As String = "Remarks"
        Private Shared m_Age As String = "Age"
        Private Shared m_Discount_id As String = "Discount_id"
        Private Shared m_Print_estimation_flag As String = "Print_estimation_flag"
        Private Shared m_Staff1_id As String = "Staff1_id"
        Private Shared m_Staff2_id As String = "Staff2_id"
        Private Shared m_Estimation_expire As String = "Estimation_expire"
        Private Shared m_Fixed_flag As String = "Fixed_flag"
        Private Shared m_Accounting_unit_id As String = "Accounting_unit_id"
        ''' <summary>
        ''' m_Base_id and the audit fields below hold the same literals as the matching fields in
        ''' Ex_base. Each class owns its own field, so editing a literal here changes only
        ''' Estimation's key.
        ''' </summary>
        Private Shared m_Base_id As String = "Base_id"
        Private Shared m_Create_date As String = "Create_date"
        Private Shared m_Create_user_id As String = "Create_user_id"
        Private Shared m_Update_date As String = "Update_date"
        Private Shared m_Update_user_id As String = "Update_user_id"
        Private Shared m_Data_state As String = "Data_state"
#End Region

        ''' <summary>
        ''' Private for the same reason as in the other classes: this class only holds shared names.
        ''' </summary>
        Private Sub New()
        End Sub
    End Class

    ''' <summary>
    ''' Column names for the exam rows of an estimation. Besides Estimation_id, shared with
    ''' Estimation, a row has a Seq, an Institution_id, a Payee and an Amount_total of its own.
    ''' </summary>
    Public NotInheritable Class Estimation_exam
        ''' <summary>
        ''' Estimation_id here returns the same string as Estimation.Estimation_id, so code can use
        ''' one key name on both header and exam rows.
        ''' </summary>
        Public Shared ReadOnly Property Estimation_id() As String
            Get
                Return m_Estimation_id
            End Get
        End Property
        ''' <summary>
        ''' Seq is only a column name here. Nothing in this class numbers exam rows or keeps them in
        ''' order.
        ''' </summary>
        Public Shared ReadOnly Property Seq() As String
            Get
                Return m_Seq
            End Get
        End Property
        ''' <summary>
        ''' Institution_id is declared only in Estimation_exam, so exam rows are the only ones shown
        ''' here with a key for it.
        ''' </summary>
        Public Shared ReadOnly Property Institution_id() As String
            Get
                Return m_Institution_id
            End Get
        End Property
        ''' <summary>
        ''' Payee is declared only in Estimation_exam. It holds a column name, not a payee value.
        ''' </summary>
        Public Shared ReadOnly Property Payee() As String
            Get
                Return m_Payee
            End Get
        End Property
        ''' <summary>
        ''' Amount_total here, Amount in Estimation_line and Estimation_amount_total in Estimation
        ''' are three different strings. Each names a different amount column, and none can stand in
        ''' for another.
        ''' </summary>
        Public Shared ReadOnly Property Amount_total() As String
            Get
                Return m_Amount_total
            End Get
        End Property
        ''' <summary>
        ''' Base_id and the audit keys below repeat the pattern of the other estimation classes. The
        ''' strings are identical across them.
        ''' </summary>
        Public Shared ReadOnly Property Base_id() As String
            Get
                Return m_Base_id
            End Get
        End Property
        Public Shared ReadOnly Property Create_date() As String
            Get
                Return m_Create_date
            End Get
        End Property
        Public Shared ReadOnly Property Create_user_id() As String
            Get
                Return m_Create_user_id
            End Get
        End Property
        Public Shared ReadOnly Property Update_date() As String
            Get
                Return m_Update_date
            End Get
        End Property
        Public Shared ReadOnly Property Update_user_id() As String
            Get
                Return m_Update_user_id
            End Get
        End Property
        Public Shared ReadOnly Property Data_state() As String
            Get
                Return m_Data_state
            End Get
        End Property

#Region "プライベート変数定義"
        ''' <summary>
        ''' m_Estimation_id must keep the literal "Estimation_id" so this class still matches the
        ''' header class.
        ''' </summary>
        Private Shared m_Estimation_id As String = "Estimation_id"
        Private Shared m_Seq As String = "Seq"
        Private Shared m_Institution_id As String = "Institution_id"
        Private Shared m_Payee As String = "Payee"
        Private Shared m_Amount_total As String = "Amount_total"
        Private Shared m_Base_id As String = "Base_id"
        ''' <summary>
        ''' The five audit literals here are the same as in every other class of the file that
        ''' declares them.
        ''' </summary>
        Private Shared m_Create_date As String = "Create_date"
        Private Shared m_Create_user_id As String = "Create_user_id"
        Private Shared m_Update_date As String = "Update_date"
        Private Shared m_Update_user_id As String = "Update_user_id"
        Private Shared m_Data_state As String = "Data_state"
#End Region

        ''' <summary>
        ''' With only a private constructor and NotInheritable, both New Estimation_exam() outside
        ''' the class and a derived class fail to compile, so the shared properties are the only way
        ''' in.
        ''' </summary>
        Private Sub New()
        End Sub
    End Class

    ''' <summary>
    ''' Column names for the lines of an estimation. Each line has its own Estimation_line_id and
    ''' points to its header through Estimation_id. Treatment_id, Course_id, Goods_id and Actions_id
    ''' are four separate columns kept alongside Account_item_kbn.
    ''' </summary>
    Public NotInheritable Class Estimation_line
        ''' <summary>
        ''' Estimation_line_id is the line's own key, while Estimation_id below is the header key
        ''' shared with Estimation. Mixing them up compiles but reads a different column.
        ''' </summary>
        Public Shared ReadOnly Property Estimation_line_id() As String
            Get
                Return m_Estimation_line_id
            End Get
        End Property
        ''' <summary>
        ''' Estimation_id links a line to its header by name only. Nothing in this class checks that
        ''' a header with that id exists.
        ''' </summary>
        Public Shared ReadOnly Property Estimation_id() As String
            Get
                Return m_Estimation_id
            End Get
        End Property
        ''' <summary>
        ''' Account_item_kbn is declared here and in Estimation_view, with the same string in both.
        ''' </summary>
        Public Shared ReadOnly Property Account_item_kbn() As String
            Get
                Return m_Account_item_kbn
            End Get
        End Property
        ''' <summary>
        ''' Treatment_id, Course_id, Goods_id and Actions_id are four independent keys. This class
        ''' gives no rule about which of them a line fills for a given Account_item_kbn.
        ''' </summary>
        Public Shared ReadOnly Property Treatment_id() As String
            Get
                Return m_Treatment_id
            End Get
        End Property
        ''' <summary>
        ''' Course_id has a matching property in Estimation_view but no Course_name anywhere in this
        ''' file.
        ''' </summary>
        Public Shared ReadOnly Property Course_id() As String
            Get
                Return m_Course_id
            End Get
        End Property
        ''' <summary>
        ''' Goods_id pairs with Goods_name only in Estimation_view. This class has the id key alone.
        ''' </summary>
        Public Shared ReadOnly Property Goods_id() As String
            Get
                Return m_Goods_id
            End Get
        End Property
        ''' <summary>
        ''' Actions_id likewise gains an Actions_name key only in Estimation_view.
        ''' </summary>
        Public Shared ReadOnly Property Actions_id() As String
            Get
                Return m_Actions_id
            End Get
        End Property
        ''' <summary>
        ''' Quantity and Amount are separate keys. This class does not derive one column from the
        ''' other.
        ''' </summary>
        Public Shared ReadOnly Property Quantity() As String
            Get
                Return m_Quantity
            End Get
        End Property
        ''' <summary>
        ''' Staff_id here carries no number, unlike Staff1_id and Staff2_id in Estimation.
        ''' Estimation_view declares no Staff_id, so the combined row set class has no key for a
        ''' line's staff column.
        ''' </summary>
        Public Shared ReadOnly Property Staff_id() As String
            Get
                Return m_Staff_id
            End Get
        End Property
        ''' <summary>
        ''' Amount returns "Amount", the same string as Estimation_view.Amount and Equipment.Amount.
        ''' Keys from these three classes compare equal even though they belong to different tables.
        ''' </summary>
        Public Shared ReadOnly Property Amount() As String
            Get
                Return m_Amount
            End Get
        End Property
        ''' <summary>
        ''' No_tax_flag is a name only. This class does not say which values the column takes or how
        ''' they affect tax.
        ''' </summary>
        Public Shared ReadOnly Property No_tax_flag() As String
            Get
                Return m_No_tax_flag
            End Get
        End Property
        ''' <summary>
        ''' Amount_before, Discount_rate and Discount_amount are three distinct columns next to
        ''' Amount. Each needs its own key when read or written.
        ''' </summary>
        Public Shared ReadOnly Property Amount_before() As String
            Get
                Return m_Amount_before
            End Get
        End Property
        Public Shared ReadOnly Property Discount_rate() As String
            Get
                Return m_Discount_rate
            End Get
        End Property
        Public Shared ReadOnly Property Discount_amount() As String
            Get
                Return m_Discount_amount
            End Get
        End Property
        ''' <summary>
        ''' Estimation_comment is a line-level name. Estimation has no property for it, and
        ''' Estimation_view carries it under the same string.
        ''' </summary>
        Public Shared ReadOnly Property Estimation_comment() As String
            Get
                Return m_Estimation_comment
            End Get
        End Property
        ''' <summary>
        ''' Seq here is the same string as Seq in Estimation_exam, Expression and the Exinfo
        ''' classes. The key alone does not say which table it came from.
        ''' </summary>
        Public Shared ReadOnly Property Seq() As String
            Get
                Return m_Seq
            End Get
        End Property
        ''' <summary>
        ''' Base_id and the audit keys appear on lines as well as headers, with identical strings in
        ''' both classes.
        ''' </summary>
        Public Shared ReadOnly Property Base_id() As String
            Get
                Return m_Base_id
            End Get
        End Property
        Public Shared ReadOnly Property Create_date() As String
            Get
                Return m_Create_date
            End Get
        End Property
        Public Shared ReadOnly Property Create_user_id() As String
            Get
                Return m_Create_user_id
            End Get
        End Property
        Public Shared ReadOnly Property Update_date() As String
            Get
                Return m_Update_date
            End Get
        End Property
        Public Shared ReadOnly Property Update_user_id() As String
            Get
                Return m_Update_user_id
            End Get
        End Property
        Public Shared ReadOnly Property Data_state() As String
            Get
                Return m_Data_state
            End Get
        End Property

#Region "プライベート変数定義"
        ''' <summary>
        ''' m_Estimation_line_id and m_Estimation_id differ only by the _line part of their
        ''' literals, and that part is what separates the line key from the header key.
        ''' </summary>
        Private Shared m_Estimation_line_id As String = "Estimation_line_id"
        Private Shared m_Estimation_id As String = "Estimation_id"
        Private Shared m_Account_item_kbn As String = "Account_item_kbn"
        Private Shared m_Treatment_id As String = "Treatment_id"
        Private Shared m_Course_id As String = "Course_id"
        Private Shared m_Goods_id As String = "Goods_id"
        Private Shared m_Actions_id As String = "Actions_id"
        Private Shared m_Quantity As String = "Quantity"
        Private Shared m_Staff_id As String = "Staff_id"
        Private Shared m_Amount As String = "Amount"
        Private Shared m_No_tax_flag As String = "No_tax_flag"
        Private Shared m_Amount_before As String = "Amount_before"
        Private Shared m_Discount_rate As String = "Discount_rate"
        Private Shared m_Discount_amount As String = "Discount_amount"
        Private Shared m_Estimation_comment As String = "Estimation_comment"
        ''' <summary>
        ''' m_Seq holds "Seq", the same literal that several other classes in this file use for
        ''' their own Seq fields.
        ''' </summary>
        Private Shared m_Seq As String = "Seq"
        Private Shared m_Base_id As String = "Base_id"
        Private Shared m_Create_date As String = "Create_date"
        Private Shared m_Create_user_id As String = "Create_user_id"
        Private Shared m_Update_date As String = "Update_date"
        Private Shared m_Update_user_id As String = "Update_user_id"
        Private Shared m_Data_state As String = "Data_state"
#End Region

        ''' <summary>
        ''' The private constructor matches every other class here: nothing can create an
        ''' Estimation_line, and all access goes through the class name.
        ''' </summary>
        Private Sub New()
        End Sub
    End Class

    ''' <summary>
    ''' Column names for a combined row set. It holds header columns from Estimation, line columns
    ''' from Estimation_line, and name columns that neither of those classes declares. Shared
    ''' columns use the same strings as in Estimation and Estimation_line, so one key reads the same
    ''' column on either side.
    ''' </summary>
    Public NotInheritable Class Estimation_view
        ''' <summary>
        ''' Estimation_view declares Estimation_id once, although both Estimation and
        ''' Estimation_line declare it. A single key therefore names the column in the combined row
        ''' set.
        ''' </summary>
        Public Shared ReadOnly Property Estimation_id() As String
            Get
                Return m_Estimation_id
            End Get
        End Property
        ''' <summary>
        ''' Patient_id here is the same string as in Estimation, so header code can read the patient
        ''' column of the combined set without switching classes.
        ''' </summary>
        Public Shared ReadOnly Property Patient_id() As String
            Get
                Return m_Patient_id
            End Get
        End Property
        Public Shared ReadOnly Property Estimation_date() As String
            Get
                Return m_Estimation_date
            End Get
        End Property
        ''' <summary>
        ''' The three total keys match Estimation's strings exactly. Estimation_view declares them
        ''' in the same relative order, but only the strings matter.
        ''' </summary>
        Public Shared ReadOnly Property Estimation_amount_total_at() As String
            Get
                Return m_Estimation_amount_total_at
            End Get
        End Property
        Public Shared ReadOnly Property Estimation_amount_total_tax() As String
            Get
                Return m_Estimation_amount_total_tax
            End Get
        End Property
        Public Shared ReadOnly Property Estimation_amount_total() As String
            Get
                Return m_Estimation_amount_total
            End Get
        End Property
        ''' <summary>
        ''' Remarks is the last of the header-first group; Estimation_line_id, the first line-level
        ''' key, follows.
        ''' </summary>
        Public Shared ReadOnly Property Remarks() As String
            Get
                Return m_Remarks
            End Get
        End Property
        ''' <summary>
        ''' From here the line-level names begin, mixed in with header names further down. The
        ''' declaration order has no effect on the values, since each property returns only its own
        ''' field.
        ''' </summary>
        Public Shared ReadOnly Property Estimation_line_id() As String
            Get
                ' Estimation_line_id is present here but Seq and Staff_id from Estimation_line are
                ' not. Code that needs either of those on the combined set has no key for it in
                ' this class.
                Return m_Estimation_line_id
            End Get
        End Property
        ''' <summary>
        ''' Account_item_kbn returns the same string as in Estimation_line.
        ''' </summary>
        Public Shared ReadOnly Property Account_item_kbn() As String
            Get
                Return m_Account_item_kbn
            End Get
        End Property
        Public Shared ReadOnly Property Treatment_id() As String
            Get
                Return m_Treatment_id
            End Get
        End Property
        ''' <summary>
        ''' Treatment_name, Goods_name and Actions_name are declared only in this class. No name
        ''' column is declared for Course_id, so a course is reachable here only through Course_id.
        ''' </summary>
        Public Shared ReadOnly Property Treatment_name() As String
            Get
                Return m_Treatment_name
            End Get
        End Property
        ''' <summary>
        ''' Course_id is the only one of the four item ids here without a name key beside it.
        ''' </summary>
        Public Shared ReadOnly Property Course_id() As String
            Get
                Return m_Course_id
            End Get
        End Property
        ''' <summary>
        ''' Goods_id and Goods_name below are a pair: the id matches Estimation_line's key, and the
        ''' name key exists only in this class.
        ''' </summary>
        Public Shared ReadOnly Property Goods_id() As String
            Get
                Return m_Goods_id
            End Get
        End Property
        Public Shared ReadOnly Property Goods_name() As String
            Get
                Return m_Goods_name
            End Get
        End Property
        ''' <summary>
        ''' Actions_id and Actions_name follow the same pairing as Goods_id and Goods_name.
        ''' </summary>
        Public Shared ReadOnly Property Actions_id() As String
            Get
                Return m_Actions_id
            End Get
        End Property
        Public Shared ReadOnly Property Actions_name() As String
            Get
                Return m_Actions_name
            End Get
        End Property
        ''' <summary>
        ''' Amount, Amount_before, Discount_rate and Discount_amount use the same strings as in
        ''' Estimation_line, so discount code written against either class reads the same columns.
        ''' </summary>
        Public Shared ReadOnly Property Amount() As String
            Get
                Return m_Amount
            End Get
        End Property
        Public Shared ReadOnly Property No_tax_flag() As String
            Get
                Return m_No_tax_flag
            End Get
        End Property
        Public Shared ReadOnly Property Amount_before() As String
            Get
                Return m_Amount_before
            End Get
        End Property
        Public Shared ReadOnly Property Discount_rate() As String
            Get
                Return m_Discount_rate
            End Get
        End Property
        Public Shared ReadOnly Property Discount_amount() As String
            Get
                Return m_Discount_amount
            End Get
        End Property
        ''' <summary>
        ''' Discount_id comes from the header side, since only Estimation among the source classes
        ''' declares it, yet here it is placed among the line discount keys.
        ''' </summary>
        Public Shared ReadOnly Property Discount_id() As String
            Get
                Return m_Discount_id
            End Get
        End Property
        ''' <summary>
        ''' Estimation_name and Estimation_amount_deposit are header columns declared after the line
        ''' columns. The position has no effect on the strings they return.
        ''' </summary>
        Public Shared ReadOnly Property Estimation_name() As String
            Get
                Return m_Estimation_name
            End Get
        End Property
        Public Shared ReadOnly Property Estimation_amount_deposit() As String
            Get
                Return m_Estimation_amount_deposit
            End Get
        End Property
        ''' <summary>
        ''' Staff1_id and Staff2_id match Estimation's strings. Each is paired by number with
        ''' Staff_name and Staff_job_name keys further down.
        ''' </summary>
        Public Shared ReadOnly Property Staff1_id() As String
            Get
                Return m_Staff1_id
            End Get
        End Property
        Public Shared ReadOnly Property Staff2_id() As String
            Get
                Return m_Staff2_id
            End Get
        End Property
        ''' <summary>
        ''' Staff_name1, Staff_name2, Staff_job_name1 and Staff_job_name2 exist only in this class.
        ''' Estimation and Estimation_line have no counterpart for them.
        ''' </summary>
        Public Shared ReadOnly Property Staff_name1() As String
            Get
                Return m_Staff_name1
            End Get
        End Property
        Public Shared ReadOnly Property Staff_name2() As String
            Get
                Return m_Staff_name2
            End Get
        End Property
        Public Shared ReadOnly Property Staff_job_name1() As String
            Get
                Return m_Staff_job_name1
            End Get
        End Property
        Public Shared ReadOnly Property Staff_job_name2() As String
            Get
                Return m_Staff_job_name2
            End Get
        End Property
        ''' <summary>
        ''' Estimation_expire returns the same string as in Estimation.
        ''' </summary>
        Public Shared ReadOnly Property Estimation_expire() As String
            Get
                Return m_Estimation_expire
            End Get
        End Property
        ''' <summary>
        ''' Estimation_comment is the line-level comment key from Estimation_line. Remarks above is
        ''' the header-level one.
        ''' </summary>
        Public Shared ReadOnly Property Estimation_comment() As String
            Get
                Return m_Estimation_comment
            End Get
        End Property
        ''' <summary>
        ''' Quantity sits near the end here but right after Actions_id in Estimation_line. Only the
        ''' string is compared, so the order does not matter.
        ''' </summary>
        Public Shared ReadOnly Property Quantity() As String
            Get
                Return m_Quantity
            End Get
        End Property
        ''' <summary>
        ''' Both Estimation and Estimation_line declare Base_id and the audit keys, but this class
        ''' declares each only once. The key alone cannot say whether a value belongs to the header
        ''' or the line.
        ''' </summary>
        Public Shared ReadOnly Property Base_id() As String
            Get
                Return m_Base_id
            End Get
        End Property
        Public Shared ReadOnly Property Create_date() As String
            Get
                Return m_Create_date
            End Get
        End Property
        Public Shared ReadOnly Property Create_user_id() As String
            Get
                Return m_Create_user_id
            End Get
        End Property
        Public Shared ReadOnly Property Update_date() As String
            Get
                Return m_Update_date
            End Get
        End Property
        Public Shared ReadOnly Property Update_user_id() As String
            Get
                Return m_Update_user_id
            End Get
        End Property
        Public Shared ReadOnly Property Data_state() As String
            Get
                Return m_Data_state
            End Get
        End Property

#Region "プライベート変数定義"
        ''' <summary>
        ''' The strings here must stay equal to the matching ones in Estimation and Estimation_line.
        ''' Code that uses either class's key on this row set relies on that.
        ''' </summary>
        Private Shared m_Estimation_id As String = "Estimation_id"
        Private Shared m_Patient_id As String = "Patient_id"
        Private Shared m_Estimation_date As String = "Estimation_date"
        Private Shared m_Estimation_amount_total_at As String = "Estimation_amount_total_at"
        Private Shared m_Estimation_amount_total_tax As String = "Estimation_amount_total_tax"
        Private Shared m_Estimation_amount_total As String = "Estimation_amount_total"
        Private Shared m_Remarks As String = "Remarks"
        Private Shared m_Estimation_line_id As String = "Estimation_line_id"
        Private Shared m_Account_item_kbn As String = "Account_item_kbn"
        Private Shared m_Treatment_id As String = "Treatment_id"
        ''' <summary>
        ''' m_Treatment_name, m_Goods_name and m_Actions_name have no counterpart field in
        ''' Estimation_line, so their literals are checked against no other class.
        ''' </summary>
        Private Shared m_Treatment_name As String = "Treatment_name"
        Private Shared m_Course_id As String = "Course_id"
        Private Shared m_Goods_id As String = "Goods_id"
        Private Shared m_Goods_name As String = "Goods_name"
        Private Shared m_Actions_id As String = "Actions_id"
        Private Shared m_Actions_name As String = "Actions_name"
        Private Shared m_Amount As String = "Amount"
        Private Shared m_No_tax_flag As String = "No_tax_flag"
        Private Shared m_Amount_before As String = "Amount_before"
        Private Shared m_Discount_rate As String = "Discount_rate"
        Private Shared m_Discount_amount As String = "Discount_amount"
        Private Shared m_Discount_id As String = "Discount_id"
        Private Shared m_Estimation_name As String = "Estimation_name"
        Private Shared m_Estimation_amount_deposit As String = "Estimation_amount_deposit"
        Private Shared m_Staff1_id As String = "Staff1_id"
        Private Shared m_Staff2_id As String = "Staff2_id"
        ''' <summary>
        ''' m_Staff_name1 through m_Staff_job_name2 put the number at the end of the literal, so the
        ''' pairing with m_Staff1_id rests only on these spellings.
        ''' </summary>
        Private Shared m_Staff_name1 As String = "Staff_name1"
        Private Shared m_Staff_name2 As String = "Staff_name2"
        Private Shared m_Staff_job_name1 As String = "Staff_job_name1"
        Private Shared m_Staff_job_name2 As String = "Staff_job_name2"
        Private Shared m_Estimation_expire As String = "Estimation_expire"
        Private Shared m_Estimation_comment As String = "Estimation_comment"
        Private Shared m_Quantity As String = "Quantity"
        Private Shared m_Base_id As String = "Base_id"
        Private Shared m_Create_date As String = "Create_date"
        Private Shared m_Create_user_id As String = "Create_user_id"
        Private Shared m_Update_date As String = "Update_date"
        Private Shared m_Update_user_id As String = "Update_user_id"
        Private Shared m_Data_state As String = "Data_state"
#End Region

        ''' <summary>
        ''' A private constructor, as in every class here, keeps Estimation_view a holder of shared
        ''' names only.
        ''' </summary>
        Private Sub New()
        End Sub
    End Class

    ''' <summary>
    ''' Column names for the equipment master. Unlike the estimation classes it declares no Base_id.
    ''' It has Base_name instead, plus Start_date, End_date and Hidden_flag.
    ''' </summary>
    Public NotInheritable Class Equipment
        ''' <summary>
        ''' Henkou_kbn also appears in Existence with the same string. Kanjihenkou_kbn and
        ''' Kanahenkou_kbn further down are different keys.
        ''' </summary>
        Public Shared ReadOnly Property Henkou_kbn() As String
            Get
                Return m_Henkou_kbn
            End Get
        End Property
        ''' <summary>
        ''' Master_kind is declared only in Equipment. Existence has Master_code1 and Master_name1
        ''' but no Master_kind.
        ''' </summary>
        Public Shared ReadOnly Property Master_kind() As String
            Get
                Return m_Master_kind
            End Get
        End Property
        ''' <summary>
        ''' Apart from the two audit user ids, no property of Equipment ends in _id. This class does
        ''' not mark which column identifies a row.
        ''' </summary>
        Public Shared ReadOnly Property Equipment_code() As String
            Get
                Return m_Equipment_code
            End Get
        End Property
        ''' <summary>
        ''' Each name ending in _keta is a column of its own, separate from the column it is named
        ''' after. Equipment_name_keta and Equipment_name need separate keys.
        ''' </summary>
        Public Shared ReadOnly Property Equipment_name_keta() As String
            Get
                Return m_Equipment_name_keta
            End Get
        End Property
        ''' <summary>
        ''' Equipment_name and Equipment_kananame are distinct keys, each with its own _keta column
        ''' before it.
        ''' </summary>
        Public Shared ReadOnly Property Equipment_name() As String
            Get
                Return m_Equipment_name
            End Get
        End Property
        ''' <summary>
        ''' Equipment_kananame_keta follows the same _keta naming as Equipment_name_keta and is a
        ''' column of its own.
        ''' </summary>
        Public Shared ReadOnly Property Equipment_kananame_keta() As String
            Get
                Return m_Equipment_kananame_keta
            End Get
        End Property
        Public Shared ReadOnly Property Equipment_kananame() As String
            Get
                Return m_Equipment_kananame
            End Get
        End Property
        ''' <summary>
        ''' Kikaku_code, Kikaku_name_keta and Kikaku_name repeat the code, _keta and name pattern of
        ''' the Equipment_ keys.
        ''' </summary>
        Public Shared ReadOnly Property Kikaku_code() As String
            Get
                Return m_Kikaku_code
            End Get
        End Property
        Public Shared ReadOnly Property Kikaku_name_keta() As String
            Get
                Return m_Kikaku_name_keta
            End Get
        End Property
        Public Shared ReadOnly Property Kikaku_name() As String
            Get
                Return m_Kikaku_name
            End Get
        End Property
        ''' <summary>
        ''' Amount_kind and Amount are separate keys. Amount returns the same string as
        ''' Estimation_line.Amount, so the key alone does not say which table it belongs to.
        ''' </summary>
        Public Shared ReadOnly Property Amount_kind() As String
            Get
                Return m_Amount_kind
            End Get
        End Property
        Public Shared ReadOnly Property Amount() As String
            Get
                Return m_Amount
            End Get
        End Property
        Public Shared ReadOnly Property Nameshiyou_kbn() As String
            Get
                Return m_Nameshiyou_kbn
            End Get
        End Property
        ''' <summary>
        ''' Age_kasan_kbn, Lower_age and Upper_age are three names only. This class does not enforce
        ''' any order between the lower and upper columns.
        ''' </summary>
        Public Shared ReadOnly Property Age_kasan_kbn() As String
            Get
                Return m_Age_kasan_kbn
            End Get
        End Property
        Public Shared ReadOnly Property Lower_age() As String
            Get
                Return m_Lower_age
            End Get
        End Property
        Public Shared ReadOnly Property Upper_age() As String
            Get
                Return m_Upper_age
            End Get
        End Property
        ''' <summary>
        ''' Old_amount_kind and Old_amount are separate from Amount_kind and Amount. Reading one
        ''' pair does not give the other.
        ''' </summary>
        Public Shared ReadOnly Property Old_amount_kind() As String
            Get
                Return m_Old_amount_kind
            End Get
        End Property
        Public Shared ReadOnly Property Old_amount() As String
            Get
                Return m_Old_amount
            End Get
        End Property
        ''' <summary>
        ''' Kanjihenkou_kbn and Kanahenkou_kbn end in henkou_kbn but return different strings from
        ''' Henkou_kbn, so each needs its own property.
        ''' </summary>
        Public Shared ReadOnly Property Kanjihenkou_kbn() As String
            Get
                Return m_Kanjihenkou_kbn
            End Get
        End Property
        Public Shared ReadOnly Property Kanahenkou_kbn() As String
            Get
                Return m_Kanahenkou_kbn
            End Get
        End Property
        Public Shared ReadOnly Property Sanso_kbn() As String
            Get
                Return m_Sanso_kbn
            End Get
        End Property
        ''' <summary>
        ''' Material_kbn1 is the only numbered Material_kbn key declared here.
        ''' </summary>
        Public Shared ReadOnly Property Material_kbn1() As String
            Get
                Return m_Material_kbn1
            End Get
        End Property
        ''' <summary>
        ''' Upper_price and Upper_point are separate keys. The class holds no rule linking them.
        ''' </summary>
        Public Shared ReadOnly Property Upper_price() As String
            Get
                Return m_Upper_price
            End Get
        End Property
        Public Shared ReadOnly Property Upper_point() As String
            Get
                Return m_Upper_point
            End Get
        End Property
        ''' <summary>
        ''' Yobi1 to Yobi4 are not declared together: Yobi1 comes before Order_no, and Yobi2 to
        ''' Yobi4 come after Dpc. Moving them has no effect, since each property returns only its
        ''' own field.
        ''' </summary>
        Public Shared ReadOnly Property Yobi1() As String
            Get
                Return m_Yobi1
            End Get
        End Property
        ''' <summary>
        ''' Order_no is declared between Yobi1 and Haishikanren. Its string is independent of its
        ''' position.
        ''' </summary>
        Public Shared ReadOnly Property Order_no() As String
            Get
                Return m_Order_no
            End Get
        End Property
        ''' <summary>
        ''' Haishikanren and Haishi_date share a prefix but are different strings, so neither key
        ''' reads the other's column.
        ''' </summary>
        Public Shared ReadOnly Property Haishikanren() As String
            Get
                Return m_Haishikanren
            End Get
        End Property
        ''' <summary>
        ''' Henkou_date, Keika_date and Haishi_date are three separate date keys. Henkou_date and
        ''' Haishi_date match the strings used in Existence; Keika_date appears only here.
        ''' </summary>
        Public Shared ReadOnly Property Henkou_date() As String
            Get
                Return m_Henkou_date
            End Get
        End Property
        Public Shared ReadOnly Property Keika_date() As String
            Get
                Return m_Keika_date
            End Get
        End Property
        Public Shared ReadOnly Property Haishi_date() As String
            Get
                Return m_Haishi_date
            End Get
        End Property
        ''' <summary>
        ''' Kokuji_beppyou_no and Kokuji_kubun_no are distinct keys, declared only in Equipment.
        ''' </summary>
        Public Shared ReadOnly Property Kokuji_beppyou_no() As String
            Get
                Return m_Kokuji_beppyou_no
            End Get
        End Property
        Public Shared ReadOnly Property Kokuji_kubun_no() As String
            Get
                Return m_Kokuji_kubun_no
            End Get
        End Property
        ''' <summary>
        ''' Dpc is declared only in this class and is followed by Yobi2 to Yobi4.
        ''' </summary>
        Public Shared ReadOnly Property Dpc() As String
            Get
                Return m_Dpc
            End Get
        End Property
        Public Shared ReadOnly Property Yobi2() As String
            Get
                Return m_Yobi2
            End Get
        End Property
        Public Shared ReadOnly Property Yobi3() As String
            Get
                Return m_Yobi3
            End Get
        End Property
        Public Shared ReadOnly Property Yobi4() As String
            Get
                Return m_Yobi4
            End Get
        End Property
        ''' <summary>
        ''' Base_name is declared here in place of the Base_id found in the estimation, expression
        ''' and Exinfo classes.
        ''' </summary>
        Public Shared ReadOnly Property Base_name() As String
            Get
                Return m_Base_name
            End Get
        End Property
        ''' <summary>
        ''' Start_date and End_date match the strings in Existence. This class does not check that
        ''' one comes before the other.
        ''' </summary>
        Public Shared ReadOnly Property Start_date() As String
            Get
                Return m_Start_date
            End Get
        End Property
        Public Shared ReadOnly Property End_date() As String
            Get
                Return m_End_date
            End Get
        End Property
        ''' <summary>
        ''' Hidden_flag is declared only in Equipment. Existence, which is otherwise close to it,
        ''' has none.
        ''' </summary>
        Public Shared ReadOnly Property Hidden_flag() As String
            Get
                Return m_Hidden_flag
            End Get
        End Property
        ''' <summary>
        ''' The audit keys here match the other classes, but with no Base_id before them.
        ''' </summary>
        Public Shared ReadOnly Property Create_date() As String
            Get
                Return m_Create_date
            End Get
        End Property
        Public Shared ReadOnly Property Create_user_id() As String
            Get
                Return m_Create_user_id
            End Get
        End Property
        Public Shared ReadOnly Property Update_date() As String
            Get
                Return m_Update_date
            End Get
        End Property
        Public Shared ReadOnly Property Update_user_id() As String
            Get
                Return m_Update_user_id
            End Get
        End Property
        Public Shared ReadOnly Property Data_state() As String
            Get
                Return m_Data_state
            End Get
        End Property

#Region "プライベート変数定義"
        ''' <summary>
        ''' Each value here also equals its field name without m_. Henkou_kbn, Henkou_date and
        ''' Haishi_date use the same strings in Existence.
        ''' </summary>
        Private Shared m_Henkou_kbn As String = "Henkou_kbn"
        Private Shared m_Master_kind As String = "Master_kind"
        Private Shared m_Equipment_code As String = "Equipment_code"
        Private Shared m_Equipment_name_keta As String = "Equipment_name_keta"
        Private Shared m_Equipment_name As String = "Equipment_name"
        Private Shared m_Equipment_kananame_keta As String = "Equipment_kananame_keta"
        Private Shared m_Equipment_kananame As String = "Equipment_kananame"
        Private Shared m_Kikaku_code As String = "Kikaku_code"
        Private Shared m_Kikaku_name_keta As String = "Kikaku_name_keta"
        Private Shared m_Kikaku_name As String = "Kikaku_name"
        Private Shared m_Amount_kind As String = "Amount_kind"
        Private Shared m_Amount As String = "Amount"
        Private Shared m_Nameshiyou_kbn As String = "Nameshiyou_kbn"
        Private Shared m_Age_kasan_kbn As String = "Age_kasan_kbn"
        Private Shared m_Lower_age As String = "Lower_age"
        Private Shared m_Upper_age As String = "Upper_age"
        Private Shared m_Old_amount_kind As String = "Old_amount_kind"
        Private Shared m_Old_amount As String = "Old_amount"
        Private Shared m_Kanjihenkou_kbn As String = "Kanjihenkou_kbn"
        Private Shared m_Kanahenkou_kbn As String = "Kanahenkou_kbn"
        Private Shared m_Sanso_kbn As String = "Sanso_kbn"
        Private Shared m_Material_kbn1 As String = "Material_kbn1"
        Private Shared m_Upper_price As String = "Upper_price"
        Private Shared m_Upper_point As String = "Upper_point"
        ''' <summary>
        ''' m_Yobi1 to m_Yobi4 keep plain numbered literals. A key for any fifth column of that kind
        ''' would have to be added as a new field and property.
        ''' </summary>
        Private Shared m_Yobi1 As String = "Yobi1"
        Private Shared m_Order_no As String = "Order_no"
        Private Shared m_Haishikanren As String = "Haishikanren"
        Private Shared m_Henkou_date As String = "Henkou_date"
        Private Shared m_Keika_date As String = "Keika_date"
        Private Shared m_Haishi_date As String = "Haishi_date"
        Private Shared m_Kokuji_beppyou_no As String = "Kokuji_beppyou_no"
        Private Shared m_Kokuji_kubun_no As String = "Kokuji_kubun_no"
        Private Shared m_Dpc As String = "Dpc"
        Private Shared m_Yobi2 As String = "Yobi2"
        Private Shared m_Yobi3 As String = "Yobi3"
        Private Shared m_Yobi4 As String = "Yobi4"
        ''' <summary>
        ''' m_Base_name holds "Base_name", a different string from "Base_id", so Base_id from
        ''' another class does not name this column.
        ''' </summary>
        Private Shared m_Base_name As String = "Base_name"
        Private Shared m_Start_date As String = "Start_date"
        Private Shared m_End_date As String = "End_date"
        Private Shared m_Hidden_flag As String = "Hidden_flag"
        Private Shared m_Create_date As String = "Create_date"
        Private Shared m_Create_user_id As String = "Create_user_id"
        Private Shared m_Update_date As String = "Update_date"
        Private Shared m_Update_user_id As String = "Update_user_id"
        Private Shared m_Data_state As String = "Data_state"
#End Region

        ''' <summary>
        ''' The constructor is private here too, so Equipment is never instantiated.
        ''' </summary>
        Private Sub New()
        End Sub
    End Class

    ''' <summary>
    ''' Column names for the existence master. Like Equipment it declares no Base_id. Henkou_kbn,
    ''' Henkou_date, Haishi_date, Start_date and End_date carry the same strings as in Equipment.
    ''' </summary>
    Public NotInheritable Class Existence
        ''' <summary>
        ''' Existence_id is this class's own row key. Equipment has no matching _id property.
        ''' </summary>
        Public Shared ReadOnly Property Existence_id() As String
            Get
                Return m_Existence_id
            End Get
        End Property
        ''' <summary>
        ''' Henkou_kbn returns the same string as Equipment.Henkou_kbn.
        ''' </summary>
        Public Shared ReadOnly Property Henkou_kbn() As String
            Get
                Return m_Henkou_kbn
            End Get
        End Property
        ''' <summary>
        ''' Master_code1 and Master_name1 pair a code key with a name key.
        ''' </summary>
        Public Shared ReadOnly Property Master_code1() As String
            Get
                Return m_Master_code1
            End Get
        End Property
        Public Shared ReadOnly Property Master_name1() As String
            Get
                Return m_Master_name1
            End Get
        End Property
        ''' <summary>
        ''' Check_code and Check_name form a second code and name pair, with no _keta keys as in
        ''' Equipment.
        ''' </summary>
        Public Shared ReadOnly Property Check_code() As String
            Get
                Return m_Check_code
            End Get
        End Property
        Public Shared ReadOnly Property Check_name() As String
            Get
                Return m_Check_name
            End Get
        End Property
        ''' <summary>
        ''' Other1 is a single numbered key with no Other2 declared.
        ''' </summary>
        Public Shared ReadOnly Property Other1() As String
            Get
                Return m_Other1
            End Get
        End Property
        ''' <summary>
        ''' Henkou_date and Haishi_date match Equipment's strings.
        ''' </summary>
        Public Shared ReadOnly Property Henkou_date() As String
            Get
                Return m_Henkou_date
            End Get
        End Property
        Public Shared ReadOnly Property Haishi_date() As String
            Get
                Return m_Haishi_date
            End Get
        End Property
        ''' <summary>
        ''' Start_date and End_date are names only. Any rule about the span is kept outside this
        ''' class.
        ''' </summary>
        Public Shared ReadOnly Property Start_date() As String
            Get
                Return m_Start_date
            End Get
        End Property
        Public Shared ReadOnly Property End_date() As String
            Get
                Return m_End_date
            End Get
        End Property
        ''' <summary>
        ''' Existence has the five audit keys but no Base_id, Base_name or Hidden_flag.
        ''' </summary>
        Public Shared ReadOnly Property Create_date() As String
            Get
                Return m_Create_date
            End Get
        End Property
        Public Shared ReadOnly Property Create_user_id() As String
            Get
                Return m_Create_user_id
            End Get
        End Property
        Public Shared ReadOnly Property Update_date() As String
            Get
                Return m_Update_date
            End Get
        End Property
        Public Shared ReadOnly Property Update_user_id() As String
            Get
                Return m_Update_user_id
            End Get
        End Property
        Public Shared ReadOnly Property Data_state() As String
            Get
                Return m_Data_state
            End Get
        End Property

#Region "プライベート変数定義"
        ''' <summary>
        ''' Master_code1, Master_name1 and Other1 have no siblings with other numbers in this class.
        ''' Only the numbered names shown here are available as keys.
        ''' </summary>
        Private Shared m_Existence_id As String = "Existence_id"
        ''' <summary>
        ''' m_Henkou_kbn's literal must stay equal to Equipment's if code uses either class's key on
        ''' both masters.
        ''' </summary>
        Private Shared m_Henkou_kbn As String = "Henkou_kbn"
        Private Shared m_Master_code1 As String = "Master_code1"
        Private Shared m_Master_name1 As String = "Master_name1"
        Private Shared m_Check_code As String = "Check_code"
        Private Shared m_Check_name As String = "Check_name"
        Private Shared m_Other1 As String = "Other1"
        Private Shared m_Henkou_date As String = "Henkou_date"
        Private Shared m_Haishi_date As String = "Haishi_date"
        Private Shared m_Start_date As String = "Start_date"
        Private Shared m_End_date As String = "End_date"
        Private Shared m_Create_date As String = "Create_date"
        Private Shared m_Create_user_id As String = "Create_user_id"
        Private Shared m_Update_date As String = "Update_date"
        Private Shared m_Update_user_id As String = "Update_user_id"
        Private Shared m_Data_state As String = "Data_state"
#End Region

        ''' <summary>
        ''' Private, so Existence is reachable only through its shared properties.
        ''' </summary>
        Private Sub New()
        End Sub
    End Class

    ''' <summary>
    ''' Column names for expressions. A row carries Group_id, the same string as in
    ''' Expression_group, and a Seq of its own.
    ''' </summary>
    Public NotInheritable Class Expression
        ''' <summary>
        ''' Expression_id is the row key. Group_id below ties a row to Expression_group by name
        ''' only.
        ''' </summary>
        Public Shared ReadOnly Property Expression_id() As String
            Get
                Return m_Expression_id
            End Get
        End Property
        ''' <summary>
        ''' This property is named ac but returns the string "Expression". Callers reach that column
        ''' through Expression.ac, because no property named Expression is declared.
        ''' </summary>
        Public Shared ReadOnly Property ac() As String
            Get
                Return m_Expression
            End Get
        End Property
        ''' <summary>
        ''' Group_id must return the same string as Expression_group.Group_id for a single key to
        ''' serve both classes.
        ''' </summary>
        Public Shared ReadOnly Property Group_id() As String
            Get
                Return m_Group_id
            End Get
        End Property
        ''' <summary>
        ''' Seq in Expression and Seq in Expression_group are the same string, yet each names its
        ''' own table's column.
        ''' </summary>
        Public Shared ReadOnly Property Seq() As String
            Get
                Return m_Seq
            End Get
        End Property
        ''' <summary>
        ''' Base_id and the audit keys use the same strings as the estimation classes.
        ''' </summary>
        Public Shared ReadOnly Property Base_id() As String
            Get
                Return m_Base_id
            End Get
        End Property
        Public Shared ReadOnly Property Create_date() As String
            Get
                Return m_Create_date
            End Get
        End Property
        Public Shared ReadOnly Property Create_user_id() As String
            Get
                Return m_Create_user_id
            End Get
        End Property
        Public Shared ReadOnly Property Update_date() As String
            Get
                Return m_Update_date
            End Get
        End Property
        Public Shared ReadOnly Property Update_user_id() As String
            Get
                Return m_Update_user_id
            End Get
        End Property
        Public Shared ReadOnly Property Data_state() As String
            Get
                Return m_Data_state
            End Get
        End Property

#Region "プライベート変数定義"
        ''' <summary>
        ''' m_Expression_id keeps the usual pairing of the field name with its literal.
        ''' </summary>
        Private Shared m_Expression_id As String = "Expression_id"
        ''' <summary>
        ''' The field keeps the name m_Expression and the value "Expression". Renaming the public
        ''' property ac would not change the column string.
        ''' </summary>
        Private Shared m_Expression As String = "Expression"
        ''' <summary>
        ''' m_Group_id's literal is the only link to Expression_group. Changing it here alone would
        ''' split the shared key.
        ''' </summary>
        Private Shared m_Group_id As String = "Group_id"
        Private Shared m_Seq As String = "Seq"
        Private Shared m_Base_id As String = "Base_id"
        Private Shared m_Create_date As String = "Create_date"
        Private Shared m_Create_user_id As String = "Create_user_id"
        Private Shared m_Update_date As String = "Update_date"
        Private Shared m_Update_user_id As String = "Update_user_id"
        Private Shared m_Data_state As String = "Data_state"
#End Region

        ''' <summary>
        ''' Private for the same reason as in the other classes: this class only holds shared names.
        ''' </summary>
        Private Sub New()
        End Sub
    End Class

    ''' <summary>
    ''' Column names for expression groups. Group_id is the same string used in Expression, so one
    ''' key matches both sides.
    ''' </summary>
    Public NotInheritable Class Expression_group
        ''' <summary>
        ''' Group_id is the group's own key here and the referring key in Expression.
        ''' </summary>
        Public Shared ReadOnly Property Group_id() As String
            Get
                Return m_Group_id
            End Get
        End Property
        ''' <summary>
        ''' Group_name is declared only in this class. Expression has no name key for its group.
        ''' </summary>
        Public Shared ReadOnly Property Group_name() As String
            Get
                Return m_Group_name
            End Get
        End Property
        ''' <summary>
        ''' Seq is a column name only. The class does not order groups itself.
        ''' </summary>
        Public Shared ReadOnly Property Seq() As String
            Get
                Return m_Seq
            End Get
        End Property
        Public Shared ReadOnly Property Base_id() As String
            Get
                Return m_Base_id
            End Get
        End Property
        Public Shared ReadOnly Property Create_date() As String
            Get
                Return m_Create_date
            End Get
        End Property
        Public Shared ReadOnly Property Create_user_id() As String
            Get
                Return m_Create_user_id
            End Get
        End Property
        Public Shared ReadOnly Property Update_date() As String
            Get
                Return m_Update_date
            End Get
        End Property
        Public Shared ReadOnly Property Update_user_id() As String
            Get
                Return m_Update_user_id
            End Get
        End Property
        Public Shared ReadOnly Property Data_state() As String
            Get
                Return m_Data_state
            End Get
        End Property

#Region "プライベート変数定義"
        ''' <summary>
        ''' m_Group_id must stay equal to Expression's literal.
        ''' </summary>
        Private Shared m_Group_id As String = "Group_id"
        Private Shared m_Group_name As String = "Group_name"
        Private Shared m_Seq As String = "Seq"
        Private Shared m_Base_id As String = "Base_id"
        Private Shared m_Create_date As String = "Create_date"
        Private Shared m_Create_user_id As String = "Create_user_id"
        Private Shared m_Update_date As String = "Update_date"
        Private Shared m_Update_user_id As String = "Update_user_id"
        Private Shared m_Data_state As String = "Data_state"
#End Region

        ''' <summary>
        ''' The private constructor keeps this class non-instantiable.
        ''' </summary>
        Private Sub New()
        End Sub
    End Class

    ''' <summary>
    ''' Column names for the record lock table. Each row has its own Exclusion_control_id and names
    ''' its target with two columns, Exclusion_data_kbn and Exclusion_data_id, plus the usual
    ''' Base_id and audit columns.
    ''' </summary>
    Public NotInheritable Class Exclusion_control
        ''' <summary>
        ''' Exclusion_control_id is the row's own key, separate from Exclusion_data_id, which names
        ''' the target.
        ''' </summary>
        Public Shared ReadOnly Property Exclusion_control_id() As String
            Get
                Return m_Exclusion_control_id
            End Get
        End Property
        ''' <summary>
        ''' Exclusion_data_kbn and Exclusion_data_id together name a target. Neither key alone is
        ''' enough to name it.
        ''' </summary>
        Public Shared ReadOnly Property Exclusion_data_kbn() As String
            Get
                Return m_Exclusion_data_kbn
            End Get
        End Property
        ''' <summary>
        ''' Exclusion_data_id is only a column name. This class does not say which table the id
        ''' refers to.
        ''' </summary>
        Public Shared ReadOnly Property Exclusion_data_id() As String
            Get
                Return m_Exclusion_data_id
            End Get
        End Property
        ''' <summary>
        ''' Base_id here uses the same string as the other Base_id keys.
        ''' </summary>
        Public Shared ReadOnly Property Base_id() As String
            Get
                Return m_Base_id
            End Get
        End Property
        Public Shared ReadOnly Property Create_date() As String
            Get
                Return m_Create_date
            End Get
        End Property
        Public Shared ReadOnly Property Create_user_id() As String
            Get
                Return m_Create_user_id
            End Get
        End Property
        Public Shared ReadOnly Property Update_date() As String
            Get
                Return m_Update_date
            End Get
        End Property
        Public Shared ReadOnly Property Update_user_id() As String
            Get
                Return m_Update_user_id
            End Get
        End Property
        Public Shared ReadOnly Property Data_state() As String
            Get
                Return m_Data_state
            End Get
        End Property

#Region "プライベート変数定義"
        ''' <summary>
        ''' These strings are matched against the lock table's columns. A mismatch here breaks every
        ''' lookup that uses them, not just one screen.
        ''' </summary>
        Private Shared m_Exclusion_control_id As String = "Exclusion_control_id"
        Private Shared m_Exclusion_data_kbn As String = "Exclusion_data_kbn"
        Private Shared m_Exclusion_data_id As String = "Exclusion_data_id"
        Private Shared m_Base_id As String = "Base_id"
        Private Shared m_Create_date As String = "Create_date"
        Private Shared m_Create_user_id As String = "Create_user_id"
        Private Shared m_Update_date As String = "Update_date"
        Private Shared m_Update_user_id As String = "Update_user_id"
        Private Shared m_Data_state As String = "Data_state"
#End Region

        ''' <summary>
        ''' Private, like the rest, so Exclusion_control only supplies names.
        ''' </summary>
        Private Sub New()
        End Sub
    End Class

    ''' <summary>
    ''' Column names for extra patient info items. Itemtype and Height exist only in this class.
    ''' Caption, Expire_date and Seq also appear in Exinfo_option with the same strings.
    ''' </summary>
    Public NotInheritable Class Exinfo_item
        ''' <summary>
        ''' Item_id is this class's row key and the string that Exinfo_option and Exinfo_value use
        ''' to refer to it.
        ''' </summary>
        Public Shared ReadOnly Property Item_id() As String
            Get
                Return m_Item_id
            End Get
        End Property
        Public Shared ReadOnly Property Caption() As String
            Get
                Return m_Caption
            End Get
        End Property
        ''' <summary>
        ''' Itemtype is a single word with no underscore, so "Item_type" would name a different
        ''' column.
        ''' </summary>
        Public Shared ReadOnly Property Itemtype() As String
            Get
                Return m_Itemtype
            End Get
        End Property
        ''' <summary>
        ''' Expire_date differs from Estimation's Estimation_expire and matches Exinfo_option's key.
        ''' </summary>
        Public Shared ReadOnly Property Expire_date() As String
            Get
                Return m_Expire_date
            End Get
        End Property
        Public Shared ReadOnly Property Seq() As String
            Get
                Return m_Seq
            End Get
        End Property
        ''' <summary>
        ''' Height is declared only in Exinfo_item.
        ''' </summary>
        Public Shared ReadOnly Property Height() As String
            Get
                Return m_Height
            End Get
        End Property
        Public Shared ReadOnly Property Base_id() As String
            Get
                Return m_Base_id
            End Get
        End Property
        Public Shared ReadOnly Property Create_date() As String
            Get
                Return m_Create_date
            End Get
        End Property
        Public Shared ReadOnly Property Create_user_id() As String
            Get
                Return m_Create_user_id
            End Get
        End Property
        Public Shared ReadOnly Property Update_date() As String
            Get
                Return m_Update_date
            End Get
        End Property
        Public Shared ReadOnly Property Update_user_id() As String
            Get
                Return m_Update_user_id
            End Get
        End Property
        Public Shared ReadOnly Property Data_state() As String
            Get
                Return m_Data_state
            End Get
        End Property

#Region "プライベート変数定義"
        ''' <summary>
        ''' m_Item_id's literal is shared with Exinfo_option and Exinfo_value, so changing it here
        ''' alone would break the common key.
        ''' </summary>
        Private Shared m_Item_id As String = "Item_id"
        Private Shared m_Caption As String = "Caption"
        Private Shared m_Itemtype As String = "Itemtype"
        Private Shared m_Expire_date As String = "Expire_date"
        Private Shared m_Seq As String = "Seq"
        Private Shared m_Height As String = "Height"
        Private Shared m_Base_id As String = "Base_id"
        Private Shared m_Create_date As String = "Create_date"
        Private Shared m_Create_user_id As String = "Create_user_id"
        Private Shared m_Update_date As String = "Update_date"
        Private Shared m_Update_user_id As String = "Update_user_id"
        Private Shared m_Data_state As String = "Data_state"
#End Region

        ''' <summary>
        ''' Private constructor, as in the other classes.
        ''' </summary>
        Private Sub New()
        End Sub
    End Class

    ''' <summary>
    ''' Column names for options of an extra info item. Item_id is the same string as in Exinfo_item
    ''' and Exinfo_value.
    ''' </summary>
    Public NotInheritable Class Exinfo_option
        ''' <summary>
        ''' Option_id is this class's row key and is referred to by Exinfo_value.
        ''' </summary>
        Public Shared ReadOnly Property Option_id() As String
            Get
                Return m_Option_id
            End Get
        End Property
        ''' <summary>
        ''' Item_id ties an option to its item by name. Nothing here checks that the item exists.
        ''' </summary>
        Public Shared ReadOnly Property Item_id() As String
            Get
                Return m_Item_id
            End Get
        End Property
        ''' <summary>
        ''' Caption returns the same string as Exinfo_item.Caption, so the key alone does not tell
        ''' an item caption from an option caption.
        ''' </summary>
        Public Shared ReadOnly Property Caption() As String
            Get
                Return m_Caption
            End Get
        End Property
        Public Shared ReadOnly Property Expire_date() As String
            Get
                Return m_Expire_date
            End Get
        End Property
        ''' <summary>
        ''' Seq is only a column name. This class does not order options.
        ''' </summary>
        Public Shared ReadOnly Property Seq() As String
            Get
                Return m_Seq
            End Get
        End Property
        Public Shared ReadOnly Property Base_id() As String
            Get
                Return m_Base_id
            End Get
        End Property
        Public Shared ReadOnly Property Create_date() As String
            Get
                Return m_Create_date
            End Get
        End Property
        Public Shared ReadOnly Property Create_user_id() As String
            Get
                Return m_Create_user_id
            End Get
        End Property
        Public Shared ReadOnly Property Update_date() As String
            Get
                Return m_Update_date
            End Get
        End Property
        Public Shared ReadOnly Property Update_user_id() As String
            Get
                Return m_Update_user_id
            End Get
        End Property
        Public Shared ReadOnly Property Data_state() As String
            Get
                Return m_Data_state
            End Get
        End Property

#Region "プライベート変数定義"
        Private Shared m_Option_id As String = "Option_id"
        Private Shared m_Item_id As String = "Item_id"
        Private Shared m_Caption As String = "Caption"
        Private Shared m_Expire_date As String = "Expire_date"
        Private Shared m_Seq As String = "Seq"
        Private Shared m_Base_id As String = "Base_id"
        Private Shared m_Create_date As String = "Create_date"
        Private Shared m_Create_user_id As String = "Create_user_id"
        Private Shared m_Update_date As String = "Update_date"
        Private Shared m_Update_user_id As String = "Update_user_id"
        Private Shared m_Data_state As String = "Data_state"
#End Region

        ''' <summary>
        ''' Private, keeping Exinfo_option a holder of names.
        ''' </summary>
        Private Sub New()
        End Sub
    End Class

    ''' <summary>
    ''' Column names for stored extra info values. A row ties Patient_id to Item_id and Option_id,
    ''' and has both a Checked column and a Text_value column.
    ''' </summary>
    Public NotInheritable Class Exinfo_value
        ''' <summary>
        ''' Value_id is the row key of a stored value, separate from Item_id and Option_id.
        ''' </summary>
        Public Shared ReadOnly Property Value_id() As String
            Get
                Return m_Value_id
            End Get
        End Property
        ''' <summary>
        ''' Item_id and Option_id below must match the strings in Exinfo_item and Exinfo_option.
        ''' </summary>
        Public Shared ReadOnly Property Item_id() As String
            Get
                Return m_Item_id
            End Get
        End Property
        Public Shared ReadOnly Property Option_id() As String
            Get
                Return m_Option_id
            End Get
        End Property
        ''' <summary>
        ''' Checked and Text_value are two separate keys. This class does not say which one a row
        ''' uses.
        ''' </summary>
        Public Shared ReadOnly Property Checked() As String
            Get
                Return m_Checked
            End Get
        End Property
        Public Shared ReadOnly Property Text_value() As String
            Get
                Return m_Text_value
            End Get
        End Property
        ''' <summary>
        ''' Patient_id returns the same string as in Estimation and Estimation_view.
        ''' </summary>
        Public Shared ReadOnly Property Patient_id() As String
            Get
                Return m_Patient_id
            End Get
        End Property
        ''' <summary>
        ''' Base_id and the audit keys are the same strings as elsewhere in this file.
        ''' </summary>
        Public Shared ReadOnly Property Base_id() As String
            Get
                Return m_Base_id
            End Get
        End Property
        Public Shared ReadOnly Property Create_date() As String
            Get
                Return m_Create_date
            End Get
        End Property
        Public Shared ReadOnly Property Create_user_id() As String
            Get
                Return m_Create_user_id
            End Get
        End Property
        Public Shared ReadOnly Property Update_date() As String
            Get
                Return m_Update_date
            End Get
        End Property
        Public Shared ReadOnly Property Update_user_id() As String
            Get
                Return m_Update_user_id
            End Get
        End Property
        Public Shared ReadOnly Property Data_state() As String
            Get
                Return m_Data_state
            End Get
        End Property

#Region "プライベート変数定義"
        ''' <summary>
        ''' Item_id and Option_id must keep the same strings as in Exinfo_item and Exinfo_option. A
        ''' key taken from either class is used unchanged against this one.
        ''' </summary>
        Private Shared m_Value_id As String = "Value_id"
        Private Shared m_Item_id As String = "Item_id"
        Private Shared m_Option_id As String = "Option_id"
        Private Shared m_Checked As String = "Checked"
        Private Shared m_Text_value As String = "Text_value"
        Private Shared m_Patient_id As String = "Patient_id"
        Private Shared m_Base_id As String = "Base_id"
        Private Shared m_Create_date As String = "Create_date"
        Private Shared m_Create_user_id As String = "Create_user_id"
        Private Shared m_Update_date As String = "Update_date"
        Private Shared m_Update_user_id As String = "Update_user_id"
        Private Shared m_Data_state As String = "Data_state"
#End Region

        ''' <summary>
        ''' The private constructor keeps Exinfo_value from being instantiated.
        ''' </summary>
        Private Sub New()
        End Sub
    End Class
End Namespace
