' Holds one line of a treatment check. Its fields are the line key, a parent Treatmentcheck_id, an
' item kind, keys for treatment, course, goods and actions, quantity and money amounts, a tax
' flag, a course account kind, two staff keys, a sequence number, and base, audit and state
' columns. Each getter returns its private field and each setter overwrites it unchanged, so no
' amount is calculated from another inside this class. PrimaryID overrides the Common.Model member
' and reads the line key. The Serializable attribute means runtime serialization writes the
' private fields, including the enum-typed Course_account_kbn and Data_state.
Imports System
Imports System.ComponentModel
Imports FENDAZA.Common.Enums

Namespace Models
''' <summary>
''' Treatmentcheck_lineモデルクラス(自動生成)
''' </summary>
<Serializable(), DataObject()> _
Public Class Treatmentcheck_line
    Inherits Common.Model
    ''' <summary> Treatmentcheck_line_id </summary>
    Dim m_Treatmentcheck_line_id As Integer
    ''' <summary> Treatmentcheck_id </summary>
    Dim m_Treatmentcheck_id As Integer
    ''' <summary> Treatmentcheck_item_kbn </summary>
    Dim m_Treatmentcheck_item_kbn As Integer
    ''' <summary> Treatment_id </summary>
    Dim m_Treatment_id As Integer
    ''' <summary> Course_id </summary>
    Dim m_Course_id As Integer
    ''' <summary> Goods_id </summary>
    Dim m_Goods_id As Integer
    ''' <summary> Actions_id </summary>
    Dim m_Actions_id As Integer
    ''' <summary> Quantity </summary>
    Dim m_Quantity As Decimal
    ''' <summary> Amount </summary>
    Dim m_Amount As Decimal
    ''' <summary> No_tax_flag </summary>
    Dim m_No_tax_flag As Boolean
    ''' <summary> Course_account_kbn </summary>
    Dim m_Course_account_kbn As CourseAccountKbn
    ''' <summary> Amount_before </summary>
    Dim m_Amount_before As Decimal
    ''' <summary> Discount_rate </summary>
    Dim m_Discount_rate As Decimal
    ''' <summary> Discount_amount </summary>
    Dim m_Discount_amount As Decimal
    ''' <summary> Amount_other </summary>
    Dim m_Amount_other As Decimal
    ''' <summary> Staff1_id </summary>
    Dim m_Staff1_id As Integer
    ''' <summary> Staff2_id </summary>
    Dim m_Staff2_id As Integer
    ''' <summary> Seq </summary>
    Dim m_Seq As Integer

    ''' <summary>
    ''' These base and audit fields have no summary comment but behave like the rest, with Base_id
    ''' at 0 until assigned.
    ''' </summary>
    Dim m_Base_id As Integer
    ''' <summary>
    ''' Creation timestamp, Date.MinValue until a caller sets it.
    ''' </summary>
    Dim m_Create_date As Date
    Dim m_Create_user_id As Integer
    ''' <summary>
    ''' Last update timestamp, not refreshed by the setters of other properties.
    ''' </summary>
    Dim m_Update_date As Date
    Dim m_Update_user_id As Integer
    ''' <summary> Data_state </summary>
    Dim m_Data_state As DataState

#Region "【コンストラクタ】"
    ''' <summary>
    ''' デフォルトコンストラクタ
    ''' </summary>
    Sub New()

    End Sub

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Sub New( _
ByVal treatmentcheck_line_id As Integer, _
ByVal treatmentcheck_id As Integer, _
ByVal treatmentcheck_item_kbn As Integer, _
ByVal treatment_id As Integer, _
ByVal course_id As Integer, _
ByVal goods_id As Integer, _
ByVal actions_id As Integer, _
ByVal quantity As Decimal, _
ByVal amount As Decimal, _
ByVal no_tax_flag As Boolean, _
ByVal course_account_kbn As CourseAccountKbn, _
ByVal amount_before As Decimal, _
ByVal discount_rate As Decimal, _
ByVal discount_amount As Decimal, _
ByVal amount_other As Decimal, _
ByVal staff1_id As Integer, _
ByVal staff2_id As Integer, _
ByVal seq As Integer, _
ByVal base_id As Integer, _
ByVal create_date As Date, _
ByVal create_user_id As Integer, _
ByVal update_date As Date, _
ByVal update_user_id As Integer, _
ByVal data_state As DataState         _
)
    End Sub
#End Region

#Region "【Model Property】"
    ''' <summary> Treatmentcheck_line_id </summary>
    <System.ComponentModel.DataObjectFieldAttribute(True, True, False)> _
    Public Property Treatmentcheck_line_id() As Integer
        Get
            ' The DataObjectFieldAttribute flags this as primary key, identity and non-nullable,
            ' and PrimaryID returns the same field.
            Return m_Treatmentcheck_line_id
        End Get
        Set(ByVal Value As Integer)
            m_Treatmentcheck_line_id = Value
        End Set
    End Property
    ''' <summary> Treatmentcheck_id </summary>
    Public Property Treatmentcheck_id() As Integer
        Get
            ' Parent record key stored as a bare Integer; the line neither loads nor checks the
            ' Treatmentcheck it names.
            Return m_Treatmentcheck_id
        End Get
        Set(ByVal Value As Integer)
            m_Treatmentcheck_id = Value
        End Set
    End Property
    ''' <summary> Treatmentcheck_item_kbn </summary>
    Public Property Treatmentcheck_item_kbn() As Integer
        Get
            ' Item kind is a plain Integer rather than an enum, so any value is accepted and 0 is
            ' the unset value.
            Return m_Treatmentcheck_item_kbn
        End Get
        Set(ByVal Value As Integer)
            m_Treatmentcheck_item_kbn = Value
        End Set
    End Property
    ''' <summary> Treatment_id </summary>
    Public Property Treatment_id() As Integer
        Get
            ' The treatment, course, goods and actions keys are independent Integers; the class
            ' does not require exactly one of them to be set.
            Return m_Treatment_id
        End Get
        Set(ByVal Value As Integer)
            m_Treatment_id = Value
        End Set
    End Property
    ''' <summary> Course_id </summary>
    Public Property Course_id() As Integer
        Get
            Return m_Course_id
        End Get
        Set(ByVal Value As Integer)
            m_Course_id = Value
        End Set
    End Property
    ''' <summary> Goods_id </summary>
    Public Property Goods_id() As Integer
        Get
            Return m_Goods_id
        End Get
        Set(ByVal Value As Integer)
            m_Goods_id = Value
        End Set
    End Property
    ''' <summary> Actions_id </summary>
    Public Property Actions_id() As Integer
        Get
            Return m_Actions_id
        End Get
        Set(ByVal Value As Integer)
            m_Actions_id = Value
        End Set
    End Property
    ''' <summary> Quantity </summary>
    Public Property Quantity() As Decimal
        Get
            ' Decimal holds base-10 values exactly, so a quantity such as 0.5 is stored without
            ' binary rounding. The setter accepts zero and negatives.
            Return m_Quantity
        End Get
        Set(ByVal Value As Decimal)
            m_Quantity = Value
        End Set
    End Property
    ''' <summary> Amount </summary>
    Public Property Amount() As Decimal
        Get
            ' Amount is stored, not computed. With Amount_before set to 1000 and Discount_rate to
            ' 10, Amount still returns whatever was last assigned to it, for example 0 on a new
            ' object, not 900.
            Return m_Amount
        End Get
        Set(ByVal Value As Decimal)
            m_Amount = Value
        End Set
    End Property
    ''' <summary> No_tax_flag </summary>
    Public Property No_tax_flag() As Boolean
        Get
            ' Boolean flag, False until set; the class does not apply it to Amount or any other
            ' field.
            Return m_No_tax_flag
        End Get
        Set(ByVal Value As Boolean)
            m_No_tax_flag = Value
        End Set
    End Property
    ''' <summary> Course_account_kbn </summary>
    Public Property Course_account_kbn() As CourseAccountKbn
        Get
            ' An unset enum field holds the underlying value 0. The setter accepts any value cast
            ' to CourseAccountKbn, including values with no named member.
            Return m_Course_account_kbn
        End Get
        Set(ByVal Value As CourseAccountKbn)
            m_Course_account_kbn = Value
        End Set
    End Property
    ''' <summary> Amount_before </summary>
    Public Property Amount_before() As Decimal
        Get
            ' Kept alongside Amount with no link between them; changing this value leaves Amount
            ' as it was.
            Return m_Amount_before
        End Get
        Set(ByVal Value As Decimal)
            m_Amount_before = Value
        End Set
    End Property
    ''' <summary> Discount_rate </summary>
    Public Property Discount_rate() As Decimal
        Get
            ' Discount_rate and Discount_amount are separate fields; the class neither derives one
            ' from the other nor checks that they agree.
            Return m_Discount_rate
        End Get
        Set(ByVal Value As Decimal)
            m_Discount_rate = Value
        End Set
    End Property
    ''' <summary> Discount_amount </summary>
    Public Property Discount_amount() As Decimal
        Get
            ' Stored as given, with no check that it stays below Amount_before.
            Return m_Discount_amount
        End Get
        Set(ByVal Value As Decimal)
            m_Discount_amount = Value
        End Set
    End Property
    ''' <summary> Amount_other </summary>
    Public Property Amount_other() As Decimal
        Get
            ' Another independent Decimal amount, 0 on a new object.
            Return m_Amount_other
        End Get
        Set(ByVal Value As Decimal)
            m_Amount_other = Value
        End Set
    End Property
    ''' <summary> Staff1_id </summary>
    Public Property Staff1_id() As Integer
        Get
            ' First staff key. Staff1_id and Staff2_id can hold the same value, since nothing
            ' compares them.
            Return m_Staff1_id
        End Get
        Set(ByVal Value As Integer)
            m_Staff1_id = Value
        End Set
    End Property
    ''' <summary> Staff2_id </summary>
    Public Property Staff2_id() As Integer
        Get
            Return m_Staff2_id
        End Get
        Set(ByVal Value As Integer)
            m_Staff2_id = Value
        End Set
    End Property
    ''' <summary> Seq </summary>
    Public Property Seq() As Integer
        Get
            ' Sequence value with no uniqueness or ordering enforced among lines that share a
            ' parent.
            Return m_Seq
        End Get
        Set(ByVal Value As Integer)
            m_Seq = Value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return m_Base_id
        End Get
        Set(ByVal Value As Integer)
            m_Base_id = Value
        End Set
    End Property
    Public Property Create_date() As Date
        Get
            Return m_Create_date
        End Get
        Set(ByVal Value As Date)
            m_Create_date = Value
        End Set
    End Property
    Public Property Create_user_id() As Integer
        Get
            Return m_Create_user_id
        End Get
        Set(ByVal Value As Integer)
            m_Create_user_id = Value
        End Set
    End Property
    Public Property Update_date() As Date
        Get
            Return m_Update_date
        End Get
        Set(ByVal Value As Date)
            m_Update_date = Value
        End Set
    End Property
    Public Property Update_user_id() As Integer
        Get
            Return m_Update_user_id
        End Get
        Set(ByVal Value As Integer)
            m_Update_user_id = Value
        End Set
    End Property

    ''' <summary> Data_state </summary>
    Public Property Data_state() As DataState
        Get
            ' Typed as DataState from Common.Enums, so a value assigned here must be of that enum
            ' type or converted to it.
            Return m_Data_state
        End Get
        Set(ByVal Value As DataState)
            m_Data_state = Value
        End Set
    End Property
    ''' <summary> PrimaryIDを取得 </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            ' Read-only override returning the line key, so generic code holding a Common.Model
            ' sees the same value as Treatmentcheck_line_id.
            Return m_Treatmentcheck_line_id
        End Get
    End Property
#End Region

End Class

End Namespace
