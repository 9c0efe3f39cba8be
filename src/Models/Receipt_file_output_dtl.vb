Option Explicit On
Imports System.ComponentModel

Namespace Models
#Region "Receipt_file_output_dtlModel"
    ''' <summary>
    ''' Line item of a claim. Division_receipt_id is its own key, and Division_receipt_sum_id
    ''' carries the key of its Receipt_file_output summary row.
    ''' </summary>
    <Serializable(), DataObject()> Public Class Receipt_file_output_dtl
        Inherits FENDAZA.Common.Model

#Region "Constructors"
        ''' <summary>
        ''' Leaves every field at its type default: Integer and Decimal fields at 0, String fields
        ''' at Nothing, Date fields at Date.MinValue, and Data_state at the enum's zero-valued
        ''' member. Code that creates an instance first and then fills it through the setters relies
        ''' on this form.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New(ByVal division_receipt_id As Integer, ByVal division_receipt_sum_id As Integer, ByVal zainum As Integer, ByVal rennum As Integer, ByVal division_code As String, ByVal master_code As String, ByVal master_kind As String, ByVal suryo As Integer, ByVal kaisu As Integer, ByVal zaikaisu As Integer, ByVal AUTO_KBN As String, ByVal tensu_discrimination As String, ByVal tensu As Decimal, ByVal INPUT_NUM As Integer, ByVal no_insurance As Integer, ByVal input_change As Integer, ByVal doctor_code As Integer, ByVal insurance_remark As String, ByVal insurance_seq As Integer, ByVal fault_examination_date As Date, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
        End Sub
#End Region

#Region "Private variables"
        ''' <summary>
        ''' The class is Serializable, so binary-serialized data is keyed by these private field
        ''' names. Renaming a field breaks reading data that was stored under the old name.
        ''' </summary>
        Private m_Division_receipt_id As Integer
        ''' <summary>
        ''' Division_receipt_sum_id is only a stored number. Nothing here checks that a summary row
        ''' with that key exists. An unset value reads 0, so within this class a line never linked
        ''' to a summary cannot be told apart from one linked to key 0.
        ''' </summary>
        Private m_Division_receipt_sum_id As Integer
        ''' <summary>
        ''' Zainum and Rennum are plain Integers with no range check. Both read 0 until set, so here
        ''' a deliberate 0 looks the same as a value that was never assigned.
        ''' </summary>
        Private m_Zainum As Integer
        Private m_Rennum As Integer
        ''' <summary>
        ''' The three code strings are kept verbatim, so leading zeros, padding and case survive.
        ''' Comparisons must use the same form the values were stored in, because "01" and "1", or
        ''' "A1" and "a1", are different strings.
        ''' </summary>
        Private m_Division_code As String
        Private m_Master_code As String
        Private m_Master_kind As String
        ''' <summary>
        ''' Suryo is an Integer here but a Decimal in Receipt_list_view. Copying across with an
        ''' implicit or CInt conversion rounds half to even, so 2.5 becomes 2 and 3.5 becomes 4.
        ''' </summary>
        Private m_Suryo As Integer
        ''' <summary>
        ''' Kaisu and Zaikaisu are Integers. Visual Basic checks Integer arithmetic for overflow by
        ''' default, so a product such as Suryo times Kaisu above 2,147,483,647 raises
        ''' OverflowException instead of wrapping. For example, 50,000 times 50,000 is
        ''' 2,500,000,000.
        ''' </summary>
        Private m_Kaisu As Integer
        Private m_Zaikaisu As Integer
        ''' <summary>
        ''' AUTO_KBN and Tensu_discrimination are free strings. No set of allowed values is enforced
        ''' here, so a value outside the expected codes is stored without complaint.
        ''' </summary>
        Private m_AUTO_KBN As String
        Private m_Tensu_discrimination As String
        ''' <summary>
        ''' Tensu is Decimal, so fractional points survive on a line even though the category scores
        ''' in Receipt_file_output are Integer.
        ''' </summary>
        Private m_Tensu As Decimal
        ''' <summary>
        ''' INPUT_NUM, No_insurance and Input_change are Integers with no range check. Any value,
        ''' including a negative one, is accepted, and each reads 0 until assigned.
        ''' </summary>
        Private m_INPUT_NUM As Integer
        Private m_No_insurance As Integer
        Private m_Input_change As Integer
        ''' <summary>
        ''' Doctor_code is an Integer, unlike the String code fields. A source text such as "007"
        ''' keeps only the value 7 once converted, so writing it back at a fixed width needs
        ''' explicit zero padding.
        ''' </summary>
        Private m_Doctor_code As Integer
        ''' <summary>
        ''' Insurance_remark and Insurance_seq are stored independently. Nothing here ties a remark
        ''' to a particular sequence number. The remark reads Nothing until set, which is not the
        ''' same as a zero-length string.
        ''' </summary>
        Private m_Insurance_remark As String
        Private m_Insurance_seq As Integer
        ''' <summary>
        ''' An unset Fault_examination_date reads Date.MinValue, so check for that value before
        ''' writing it out.
        ''' </summary>
        Private m_Fault_examination_date As Date
        ''' <summary>
        ''' Base_id and the Create and Update fields are filled only by the caller. No setter stamps
        ''' the current time or user, so each stays at 0 or Date.MinValue unless assigned.
        ''' </summary>
        Private m_Base_id As Integer
        Private m_Create_date As Date
        Private m_Create_user_id As Integer
        Private m_Update_date As Date
        Private m_Update_user_id As Integer
        ''' <summary>
        ''' Data_state starts at the enum's zero-valued member. The setter accepts any value of the
        ''' enum type, including an integer cast that matches no named member.
        ''' </summary>
        Private m_Data_state As FENDAZA.Common.Enums.DataState

        ''' <summary>
        ''' These fields are not constructor parameters and are filled only through their setters.
        ''' Input_1 to Input_4 are four fixed slots; each reads Nothing until it is set.
        ''' </summary>
        Private m_Examination_date As Date
        Private m_Input_1 As String
        Private m_Input_2 As String
        Private m_Input_3 As String
        Private m_Input_4 As String


        'MEI No.20
        Private m_Insurance_combi_id As Integer

        ''' <summary>
        ''' Insurance_combi_id is an Integer here, while Insurance_combi in Receipt_file_output is a
        ''' String. Converting that text with CInt throws InvalidCastException if it is not numeric.
        ''' The four public money slots read 0 when unset, the same as in the summary class.
        ''' </summary>
        Private m_primary_patient_insurance_id As Integer
        ''' <summary>
        ''' The four money slots are separate fields with no ordering rule, so slot 3 can hold an id
        ''' while slot 1 is still 0. Code that reads them has to check each slot rather than stop at
        ''' the first zero.
        ''' </summary>
        Private m_patient_public_money_id1 As Integer
        Private m_patient_public_money_id2 As Integer
        Private m_patient_public_money_id3 As Integer
        Private m_patient_public_money_id4 As Integer
        'MEI No.20

#End Region

#Region "Properties"
        ''' <summary>
        ''' DataObjectField(True, True, False) marks this property as primary key, identity and
        ''' non-nullable for data-bound designers.
        ''' </summary>
        <DataObjectField(True, True, False)> _
        Public Property Division_receipt_id() As Integer
            Get
                Return m_Division_receipt_id
            End Get
            Set(value As Integer)
                ' Assigning here also changes PrimaryID, because PrimaryID reads this same field.
                ' An object already stored in a collection keyed by its PrimaryID stays filed
                ' under the old key after this setter runs.
                m_Division_receipt_id = value
            End Set
        End Property
        Public Property Division_receipt_sum_id() As Integer
            Get
                Return m_Division_receipt_sum_id
            End Get
            Set(value As Integer)
                ' The value is stored as given, with no check. A summary key of 0 or a negative
                ' number is accepted.
                m_Division_receipt_sum_id = value
            End Set
        End Property
        Public Property Zainum() As Integer
            Get
                Return m_Zainum
            End Get
            Set(value As Integer)
                m_Zainum = value
            End Set
        End Property
        Public Property Rennum() As Integer
            Get
                Return m_Rennum
            End Get
            Set(value As Integer)
                m_Rennum = value
            End Set
        End Property
        Public Property Division_code() As String
            Get
                Return m_Division_code
            End Get
            Set(value As String)
                m_Division_code = value
            End Set
        End Property
        Public Property Master_code() As String
            Get
                Return m_Master_code
            End Get
            Set(value As String)
                m_Master_code = value
            End Set
        End Property
        Public Property Master_kind() As String
            Get
                Return m_Master_kind
            End Get
            Set(value As String)
                m_Master_kind = value
            End Set
        End Property
        Public Property Suryo() As Integer
            Get
                Return m_Suryo
            End Get
            Set(value As Integer)
                ' The setter accepts any Integer, so a negative quantity or 0 is stored unchanged.
                ' Arithmetic that divides by Suryo must guard against 0 itself.
                m_Suryo = value
            End Set
        End Property
        Public Property Kaisu() As Integer
            Get
                Return m_Kaisu
            End Get
            Set(value As Integer)
                m_Kaisu = value
            End Set
        End Property
        Public Property Zaikaisu() As Integer
            Get
                Return m_Zaikaisu
            End Get
            Set(value As Integer)
                m_Zaikaisu = value
            End Set
        End Property
        Public Property AUTO_KBN() As String
            Get
                Return m_AUTO_KBN
            End Get
            Set(value As String)
                m_AUTO_KBN = value
            End Set
        End Property
        Public Property Tensu_discrimination() As String
            Get
                Return m_Tensu_discrimination
            End Get
            Set(value As String)
                m_Tensu_discrimination = value
            End Set
        End Property
        ''' <summary>
        ''' Decimal arithmetic is exact for decimal fractions. Summing lines with Tensu 0.1 and 0.2
        ''' gives exactly 0.3, and 12.5 times an Integer Suryo of 3 gives exactly 37.5. Rounding
        ''' happens only where a result is converted to an Integer.
        ''' </summary>
        Public Property Tensu() As Decimal
            Get
                Return m_Tensu
            End Get
            Set(value As Decimal)
                m_Tensu = value
            End Set
        End Property
        Public Property INPUT_NUM() As Integer
            Get
                Return m_INPUT_NUM
            End Get
            Set(value As Integer)
                m_INPUT_NUM = value
            End Set
        End Property
        Public Property No_insurance() As Integer
            Get
                Return m_No_insurance
            End Get
            Set(value As Integer)
                m_No_insurance = value
            End Set
        End Property
        Public Property Input_change() As Integer
            Get
                Return m_Input_change
            End Get
            Set(value As Integer)
                m_Input_change = value
            End Set
        End Property
        Public Property Doctor_code() As Integer
            Get
                Return m_Doctor_code
            End Get
            Set(value As Integer)
                m_Doctor_code = value
            End Set
        End Property
        Public Property Insurance_remark() As String
            Get
                Return m_Insurance_remark
            End Get
            Set(value As String)
                m_Insurance_remark = value
            End Set
        End Property
        Public Property Insurance_seq() As Integer
            Get
                Return m_Insurance_seq
            End Get
            Set(value As Integer)
                m_Insurance_seq = value
            End Set
        End Property
        Public Property Fault_examination_date() As Date
            Get
                ' Returns the stored Date including any time of day. An equality test against a
                ' date-only value fails when a time was kept.
                Return m_Fault_examination_date
            End Get
            Set(value As Date)
                m_Fault_examination_date = value
            End Set
        End Property
        Public Property Base_id() As Integer
            Get
                Return m_Base_id
            End Get
            Set(value As Integer)
                ' Base_id is stored as given. No setter in this class derives it from any other
                ' field.
                m_Base_id = value
            End Set
        End Property
        Public Property Create_date() As Date
            Get
                Return m_Create_date
            End Get
            Set(value As Date)
                m_Create_date = value
            End Set
        End Property
        Public Property Create_user_id() As Integer
            Get
                Return m_Create_user_id
            End Get
            Set(value As Integer)
                m_Create_user_id = value
            End Set
        End Property
        Public Property Update_date() As Date
            Get
                Return m_Update_date
            End Get
            Set(value As Date)
                m_Update_date = value
            End Set
        End Property
        Public Property Update_user_id() As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(value As Integer)
                m_Update_user_id = value
            End Set
        End Property
        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                ' No other setter in this class touches Data_state, so editing any other property
                ' leaves this value as it was.
                Return m_Data_state
            End Get
            Set(value As FENDAZA.Common.Enums.DataState)
                m_Data_state = value
            End Set
        End Property
#End Region

#Region "Interface implementation"
        ''' <summary>
        ''' Identity is the line's own Division_receipt_id, not the summary key. Two lines of one
        ''' claim share Division_receipt_sum_id but differ here.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' Reads the field directly, so the identity is 0 until Division_receipt_id is
                ' assigned. Two fresh objects therefore report the same PrimaryID.
                Return m_Division_receipt_id
            End Get
        End Property
#End Region

        'MEI No.20
        Public Property Insurance_combi_id() As Integer
            Get
                ' Insurance_combi_id is not among the constructor's parameters. Objects built
                ' through either constructor carry 0 here until this setter runs.
                Return m_Insurance_combi_id
            End Get
            Set(value As Integer)
                m_Insurance_combi_id = value
            End Set
        End Property
        Public Property Primary_Patient_Insurance_ID() As Integer
            Get
                ' Primary_Patient_Insurance_ID is independent of Insurance_combi_id. No setter
                ' keeps the two consistent, so changing one leaves the other untouched.
                Return m_primary_patient_insurance_id
            End Get
            Set(value As Integer)
                m_primary_patient_insurance_id = value
            End Set
        End Property

        Public Property Patient_Public_Money_ID1() As Integer
            Get
                Return m_patient_public_money_id1
            End Get
            Set(value As Integer)
                ' Each money slot has its own setter. Moving an id between slots takes two
                ' assignments, and between them the id sits in both slots or in neither.
                m_patient_public_money_id1 = value
            End Set
        End Property
        Public Property Patient_Public_Money_ID2() As Integer
            Get
                Return m_patient_public_money_id2
            End Get
            Set(value As Integer)
                m_patient_public_money_id2 = value
            End Set
        End Property
        Public Property Patient_Public_Money_ID3() As Integer
            Get
                Return m_patient_public_money_id3
            End Get
            Set(value As Integer)
                m_patient_public_money_id3 = value
            End Set
        End Property
        Public Property Patient_Public_Money_ID4() As Integer
            Get
                Return m_patient_public_money_id4
            End Get
            Set(value As Integer)
                m_patient_public_money_id4 = value
            End Set
        End Property
        'MEI No.20

        Public Property Examination_date() As Date
            Get
                ' Examination_date and Fault_examination_date are separate fields with no check
                ' between them. Both carry a time of day, so comparing them with = fails when one
                ' holds a time and the other holds midnight.
                Return m_Examination_date
            End Get
            Set(value As Date)
                m_Examination_date = value
            End Set
        End Property

        Public Property Input_1() As String
            Get
                Return m_Input_1
            End Get
            Set(value As String)
                ' The setter stores the string as given, with no trimming and no length limit. Any
                ' width rule for output has to be applied by the code that writes it.
                m_Input_1 = value
            End Set
        End Property
        Public Property Input_2() As String
            Get
                Return m_Input_2
            End Get
            Set(value As String)
                m_Input_2 = value
            End Set
        End Property
        Public Property Input_3() As String
            Get
                Return m_Input_3
            End Get
            Set(value As String)
                m_Input_3 = value
            End Set
        End Property
        Public Property Input_4() As String
            Get
                Return m_Input_4
            End Get
            Set(value As String)
                ' Input_4 is the last fixed slot. A fifth value has no field in this class and
                ' cannot be kept on the object.
                m_Input_4 = value
            End Set
        End Property

    End Class
#End Region
End Namespace
