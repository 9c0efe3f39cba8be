' Defines eight serializable record classes, each deriving from Common.Model, that hold one row's
' worth of values for the code and data-bound controls that use them. Every class keeps its values
' in private m_ fields and exposes each one through a read-write property whose getter and setter
' return or assign the field directly, with no validation, conversion or change tracking. In each
' class the identity property is tagged through DataObjectField as a primary key, identity and
' non-nullable, and PrimaryID is overridden to return that same field, so code working through a
' Common.Model reference and code using the concrete property read the same key. All eight classes
' end with the same Base_id, creation, update and Data_state members, which lets shared code
' handle them alike. No member here reads or writes a database.
Option Explicit On
Option Strict On

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports System.ComponentModel

Namespace Models

    ''' <summary>
    ''' 処方（コンタクト）マスタ用クラス
    ''' </summary>
    ''' <remarks>必要によりModelを継承する</remarks>
    <Serializable()> _
    <DataObject()> _
    Public Class Prescription_contact
        Inherits Common.Model

#Region "フィールド"
        ''' <summary>
        ''' Key field of the contact record. The Prescription_contact_id property and the PrimaryID
        ''' override both read this field, so a new instance reports 0 from both until a key is
        ''' assigned.
        ''' </summary>
        Private m_Prescription_contact_id As Integer
        ''' <summary>
        ''' Like every Integer field in this file, this starts at 0 on a new instance. Nothing
        ''' distinguishes "never set" from a stored 0, so any code that treats 0 as missing relies
        ''' on that convention, not on this class.
        ''' </summary>
        Private m_Patient_id As Integer
        ''' <summary>
        ''' Date is a value type, so this field can never be Nothing. An instance whose examination
        ''' date was never assigned returns Date.MinValue.
        ''' </summary>
        Private m_Examination_date As Date
        ''' <summary>
        ''' The sequence number is stored exactly as given. Nothing here generates or increments it,
        ''' so two instances for the same patient and examination date can carry the same value.
        ''' </summary>
        Private m_Prescription_contact_seq As Integer
        ''' <summary>
        ''' No member compares this with m_Examination_date. A limit date earlier than the
        ''' examination date is therefore accepted as is.
        ''' </summary>
        Private m_Limit_date As Date
        ''' <summary>
        ''' Under the Serializable attribute, formatter-based serialization records private fields
        ''' by name. Renaming m_Docter_id, or any other field here, changes the serialized shape,
        ''' and data written earlier would no longer map onto the new name.
        ''' </summary>
        Private m_Docter_id As Integer
        ''' <summary>
        ''' String fields start as Nothing, not as an empty string. Code that calls a member such as
        ''' Length on a comment that was never assigned gets a NullReferenceException.
        ''' </summary>
        Private m_Comment As String
        ''' <summary>
        ''' From here on, the string fields form parallel groups keyed by the _r/_l and _1/_2
        ''' suffixes. Each combination has its own field, so assigning Goods_name_r_1 leaves
        ''' Goods_name_l_1 and Goods_name_r_2 unchanged.
        ''' </summary>
        Private m_Goods_name_r_1 As String
        Private m_Goods_name_l_1 As String
        ''' <summary>
        ''' These values are kept as text, not numbers, so no parsing or rounding happens here.
        ''' Whatever string the caller supplies comes back unchanged, including text that is not
        ''' numeric at all.
        ''' </summary>
        Private m_Bc_r_1 As String
        Private m_Pwr_r_1 As String
        Private m_Size_r_1 As String
        ''' <summary>
        ''' The Add_c fields follow the same per-suffix layout as Bc, Pwr, Size and Ax. Because
        ''' every value is a String, sorting or comparing them works on text, so "10" sorts before
        ''' "9".
        ''' </summary>
        Private m_Add_c_r_1 As String
        Private m_Ax_r_1 As String
        Private m_Bc_l_1 As String
        Private m_Pwr_l_1 As String
        Private m_Size_l_1 As String
        Private m_Add_c_l_1 As String
        Private m_Ax_l_1 As String
        ''' <summary>
        ''' The _2 group repeats the twelve fields of the _1 group one for one. No shared structure
        ''' ties a group together, so code that copies or clears a group has to handle each of its
        ''' twelve fields separately.
        ''' </summary>
        Private m_Goods_name_r_2 As String
        Private m_Goods_name_l_2 As String
        Private m_Bc_r_2 As String
        Private m_Pwr_r_2 As String
        Private m_Size_r_2 As String
        Private m_Add_c_r_2 As String
        Private m_Ax_r_2 As String
        Private m_Bc_l_2 As String
        Private m_Pwr_l_2 As String
        Private m_Size_l_2 As String
        Private m_Add_c_l_2 As String
        Private m_Ax_l_2 As String
        ''' <summary>
        ''' Base_id appears in all eight classes of this file with the same type and property name.
        ''' Here it is a plain Integer, and nothing checks it against any other record.
        ''' </summary>
        Private m_Base_id As Integer
        ''' <summary>
        ''' This class does not stamp the creation and update fields itself. A fresh instance
        ''' reports Date.MinValue for the dates and 0 for the user ids until the caller assigns
        ''' values.
        ''' </summary>
        Private m_Create_date As Date
        Private m_Create_user_id As Integer
        Private m_Update_date As Date
        Private m_Update_user_id As Integer
        ''' <summary>
        ''' Holds an Enums.DataState. A new instance holds the enum value whose underlying number is
        ''' 0, whichever member that is, until it is assigned.
        ''' </summary>
        Private m_Data_state As Enums.DataState
#End Region

        ''' <summary>
        ''' デフォルトコンストラクタ
        ''' </summary>
        Public Sub New()

        End Sub

        ''' <summary>
        ''' 全パラメータ付コンストラクタ
        ''' </summary>
        Public Sub New(ByVal prescription_contact_id As Integer, ByVal patient_id As Integer, ByVal examination_date As Date, ByVal prescription_contact_seq As Integer, ByVal limit_date As Date, ByVal docter_id As Integer, ByVal comment As String, ByVal goods_name_r_1 As String, ByVal goods_name_l_1 As String, ByVal bc_r_1 As String, ByVal pwr_r_1 As String, ByVal size_r_1 As String, ByVal add_c_r_1 As String, ByVal ax_r_1 As String, ByVal bc_l_1 As String, ByVal pwr_l_1 As String, ByVal size_l_1 As String, ByVal add_c_l_1 As String, ByVal ax_l_1 As String, ByVal goods_name_r_2 As String, ByVal goods_name_l_2 As String, ByVal bc_r_2 As String, ByVal pwr_r_2 As String, ByVal size_r_2 As String, ByVal add_c_r_2 As String, ByVal ax_r_2 As String, ByVal bc_l_2 As String, ByVal pwr_l_2 As String, ByVal size_l_2 As String, ByVal add_c_l_2 As String, ByVal ax_l_2 As String, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As Enums.DataState)

        End Sub

#Region "プロパティ"

        ''' <summary>
        ''' DataObjectField(True, True, False) is the System.ComponentModel attribute whose
        ''' arguments are primaryKey, isIdentity and isNullable. Design-time tools and data source
        ''' controls therefore see this property as a non-nullable identity key. The attribute is
        ''' metadata only and enforces nothing when the setter runs.
        ''' </summary>
        <DataObjectField(True, True, False)> _
        Public Property Prescription_contact_id() As Integer
            Get
                ' Returns the same field that PrimaryID returns. After Prescription_contact_id =
                ' 42, PrimaryID also returns 42.
                Return Me.m_Prescription_contact_id
            End Get
            Set(ByVal Value As Integer)
                ' Accepts any Integer, including 0 and negative values. No uniqueness or range
                ' check takes place.
                Me.m_Prescription_contact_id = Value
            End Set
        End Property

        Public Property Patient_id() As Integer
            Get
                Return Me.m_Patient_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Patient_id = Value
            End Set
        End Property

        Public Property Examination_date() As Date
            Get
                ' Returns the stored Date including any time-of-day part. Nothing truncates it to
                ' midnight, so an equality test against a date-only value fails when a time was
                ' stored.
                Return Me.m_Examination_date
            End Get
            Set(ByVal Value As Date)
                Me.m_Examination_date = Value
            End Set
        End Property

        Public Property Prescription_contact_seq() As Integer
            Get
                Return Me.m_Prescription_contact_seq
            End Get
            Set(ByVal Value As Integer)
                ' The setter keeps whatever sequence number the caller computed. Neither this
                ' property nor the other setters adjust it when the patient or examination date
                ' changes.
                Me.m_Prescription_contact_seq = Value
            End Set
        End Property

        Public Property Limit_date() As Date
            Get
                Return Me.m_Limit_date
            End Get
            Set(ByVal Value As Date)
                Me.m_Limit_date = Value
            End Set
        End Property

        ''' <summary>
        ''' The property keeps the spelling Docter_id. Data binding and any code that looks members
        ''' up by name must use this exact spelling.
        ''' </summary>
        Public Property Docter_id() As Integer
            Get
                Return Me.m_Docter_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Docter_id = Value
            End Set
        End Property

        Public Property Comment() As String
            Get
                Return Me.m_Comment
            End Get
            Set(ByVal Value As String)
                ' The setter keeps the reference it receives, so Nothing and an empty string
                ' remain distinguishable through the getter.
                Me.m_Comment = Value
            End Set
        End Property

        Public Property Goods_name_r_1() As String
            Get
                Return Me.m_Goods_name_r_1
            End Get
            Set(ByVal Value As String)
                Me.m_Goods_name_r_1 = Value
            End Set
        End Property

        Public Property Goods_name_l_1() As String
            Get
                Return Me.m_Goods_name_l_1
            End Get
            Set(ByVal Value As String)
                Me.m_Goods_name_l_1 = Value
            End Set
        End Property

        Public Property Bc_r_1() As String
            Get
                Return Me.m_Bc_r_1
            End Get
            Set(ByVal Value As String)
                Me.m_Bc_r_1 = Value
            End Set
        End Property

        ''' <summary>
        ''' Because Option Strict is on, a numeric value cannot be assigned here without an explicit
        ''' conversion such as CStr. The stored text depends on that conversion: -2.5 may become
        ''' "-2.5" or "-2.50", and this class treats those as different values.
        ''' </summary>
        Public Property Pwr_r_1() As String
            Get
                Return Me.m_Pwr_r_1
            End Get
            Set(ByVal Value As String)
                Me.m_Pwr_r_1 = Value
            End Set
        End Property

        Public Property Size_r_1() As String
            Get
                Return Me.m_Size_r_1
            End Get
            Set(ByVal Value As String)
                Me.m_Size_r_1 = Value
            End Set
        End Property

        Public Property Add_c_r_1() As String
            Get
                Return Me.m_Add_c_r_1
            End Get
            Set(ByVal Value As String)
                Me.m_Add_c_r_1 = Value
            End Set
        End Property

        Public Property Ax_r_1() As String
            Get
                ' Returns text. A caller that needs a number must parse it and handle Nothing,
                ' empty or non-numeric text, because the setter does not restrict what is stored.
                Return Me.m_Ax_r_1
            End Get
            Set(ByVal Value As String)
                Me.m_Ax_r_1 = Value
            End Set
        End Property

        Public Property Bc_l_1() As String
            Get
                Return Me.m_Bc_l_1
            End Get
            Set(ByVal Value As String)
                Me.m_Bc_l_1 = Value
            End Set
        End Property

        Public Property Pwr_l_1() As String
            Get
                Return Me.m_Pwr_l_1
            End Get
            Set(ByVal Value As String)
                Me.m_Pwr_l_1 = Value
            End Set
        End Property

        Public Property Size_l_1() As String
            Get
                Return Me.m_Size_l_1
            End Get
            Set(ByVal Value As String)
                Me.m_Size_l_1 = Value
            End Set
        End Property

        Public Property Add_c_l_1() As String
            Get
                Return Me.m_Add_c_l_1
            End Get
            Set(ByVal Value As String)
                Me.m_Add_c_l_1 = Value
            End Set
        End Property

        Public Property Ax_l_1() As String
            Get
                Return Me.m_Ax_l_1
            End Get
            Set(ByVal Value As String)
                Me.m_Ax_l_1 = Value
            End Set
        End Property

        Public Property Goods_name_r_2() As String
            Get
                Return Me.m_Goods_name_r_2
            End Get
            Set(ByVal Value As String)
                ' This property is independent of Goods_name_r_1. Assigning here never copies into
                ' or clears the first group.
                Me.m_Goods_name_r_2 = Value
            End Set
        End Property

        Public Property Goods_name_l_2() As String
            Get
                Return Me.m_Goods_name_l_2
            End Get
            Set(ByVal Value As String)
                Me.m_Goods_name_l_2 = Value
            End Set
        End Property

        Public Property Bc_r_2() As String
            Get
                Return Me.m_Bc_r_2
            End Get
            Set(ByVal Value As String)
                Me.m_Bc_r_2 = Value
            End Set
        End Property

        Public Property Pwr_r_2() As String
            Get
                Return Me.m_Pwr_r_2
            End Get
            Set(ByVal Value As String)
                Me.m_Pwr_r_2 = Value
            End Set
        End Property

        Public Property Size_r_2() As String
            Get
                Return Me.m_Size_r_2
            End Get
            Set(ByVal Value As String)
                Me.m_Size_r_2 = Value
            End Set
        End Property

        Public Property Add_c_r_2() As String
            Get
                Return Me.m_Add_c_r_2
            End Get
            Set(ByVal Value As String)
                Me.m_Add_c_r_2 = Value
            End Set
        End Property

        Public Property Ax_r_2() As String
            Get
                Return Me.m_Ax_r_2
            End Get
            Set(ByVal Value As String)
                Me.m_Ax_r_2 = Value
            End Set
        End Property

        Public Property Bc_l_2() As String
            Get
                Return Me.m_Bc_l_2
            End Get
            Set(ByVal Value As String)
                Me.m_Bc_l_2 = Value
            End Set
        End Property

        Public Property Pwr_l_2() As String
            Get
                Return Me.m_Pwr_l_2
            End Get
            Set(ByVal Value As String)
                Me.m_Pwr_l_2 = Value
            End Set
        End Property

        Public Property Size_l_2() As String
            Get
                Return Me.m_Size_l_2
            End Get
            Set(ByVal Value As String)
                Me.m_Size_l_2 = Value
            End Set
        End Property

        Public Property Add_c_l_2() As String
            Get
                Return Me.m_Add_c_l_2
            End Get
            Set(ByVal Value As String)
                Me.m_Add_c_l_2 = Value
            End Set
        End Property

        Public Property Ax_l_2() As String
            Get
                Return Me.m_Ax_l_2
            End Get
            Set(ByVal Value As String)
                Me.m_Ax_l_2 = Value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return Me.m_Base_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Base_id = Value
            End Set
        End Property

        ''' <summary>
        ''' This is a plain read-write property. Any caller can overwrite the creation stamp later,
        ''' since the setter has no guard against replacing a value that is already set.
        ''' </summary>
        Public Property Create_date() As Date
            Get
                Return Me.m_Create_date
            End Get
            Set(ByVal Value As Date)
                Me.m_Create_date = Value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return Me.m_Create_user_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Create_user_id = Value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return Me.m_Update_date
            End Get
            Set(ByVal Value As Date)
                Me.m_Update_date = Value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return Me.m_Update_user_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Update_user_id = Value
            End Set
        End Property

        ''' <summary>
        ''' The getter and setter pass the enum through unchanged. With Option Strict on, assigning
        ''' a bare Integer here needs an explicit CType to Enums.DataState.
        ''' </summary>
        Public Property Data_state() As Enums.DataState
            Get
                Return Me.m_Data_state
            End Get
            Set(ByVal Value As Enums.DataState)
                Me.m_Data_state = Value
            End Set
        End Property

        ''' <summary>
        ''' 主キー
        ''' </summary>
        ''' <remarks>必要に応じて使用</remarks>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' Overrides requires the base Model to declare PrimaryID as overridable. This
                ' read-only override returns m_Prescription_contact_id, so the key can be read
                ' through a Common.Model reference but changed only through
                ' Prescription_contact_id.
                Return Me.m_Prescription_contact_id
            End Get
        End Property

#End Region

    End Class

    ''' <summary>
    ''' 処方（メガネ）マスタテーブルのDAO
    ''' </summary>
    ''' <remarks>必要によりModelを継承する</remarks>
    <Serializable()> _
    <DataObject()> _
    Public Class Prescription_glasses
        Inherits Common.Model

#Region "フィールド"
        ''' <summary>
        ''' Key field of the glasses record. As in the contact class, PrimaryID and
        ''' Prescription_glasses_id share this field, and both report 0 until a key is assigned.
        ''' </summary>
        Private m_Prescription_glasses_id As Integer
        Private m_Patient_id As Integer
        Private m_Examination_date As Date
        ''' <summary>
        ''' This field is separate from the contact class's sequence. No code here coordinates the
        ''' two numbering series.
        ''' </summary>
        Private m_Prescription_glasses_seq As Integer
        Private m_Limit_date As Date
        Private m_Docter_id As Integer
        ''' <summary>
        ''' Unlike the contact class, this class has no goods-name fields, and each group uses C and
        ''' Add instead of Bc, Size and Add_c. Only the Pwr and Ax names match between the two
        ''' prescription classes, so code that maps one onto the other cannot copy every member by
        ''' matching names.
        ''' </summary>
        Private m_Pwr_r_1 As String
        Private m_C_r_1 As String
        Private m_Ax_r_1 As String
        Private m_Add_r_1 As String
        Private m_Pwr_l_1 As String
        Private m_C_l_1 As String
        Private m_Ax_l_1 As String
        Private m_Add_l_1 As String
        ''' <summary>
        ''' Held as text like the other lens values. There is one Pd per numbered group, not one per
        ''' _r/_l side.
        ''' </summary>
        Private m_Pd_1 As String
        ''' <summary>
        ''' Booleans default to False, so a new instance reports neither Far_1 nor Near_1. Nothing
        ''' prevents both from being True at the same time.
        ''' </summary>
        Private m_Far_1 As Boolean
        Private m_Near_1 As Boolean
        ''' <summary>
        ''' The Tilting and Prism fields are free text with no format check. A blank, Nothing or
        ''' arbitrary string is kept as given.
        ''' </summary>
        Private m_Tilting_1 As String
        Private m_Prism_r_1 As String
        Private m_Prism_l_1 As String
        ''' <summary>
        ''' Each group carries its own comment field, Comment_1 and Comment_2, whereas the contact
        ''' class has a single Comment.
        ''' </summary>
        Private m_Comment_1 As String
        ''' <summary>
        ''' The _2 group duplicates the fifteen fields of the _1 group with the same types,
        ''' including its own pair of Booleans and its own comment.
        ''' </summary>
        Private m_Pwr_r_2 As String
        Private m_C_r_2 As String
        Private m_Ax_r_2 As String
        Private m_Add_r_2 As String
        Private m_Pwr_l_2 As String
        Private m_C_l_2 As String
        Private m_Ax_l_2 As String
        Private m_Add_l_2 As String
        Private m_Pd_2 As String
        Private m_Far_2 As Boolean
        Private m_Near_2 As Boolean
        Private m_Tilting_2 As String
        Private m_Prism_r_2 As String
        Private m_Prism_l_2 As String
        Private m_Comment_2 As String
        Private m_Base_id As Integer
        Private m_Create_date As Date
        Private m_Create_user_id As Integer
        Private m_Update_date As Date
        Private m_Update_user_id As Integer
        Private m_Data_state As Enums.DataState
#End Region

        ''' <summary>
        ''' デフォルトコンストラクタ
        ''' </summary>
        Public Sub New()

        End Sub

        ''' <summary>
        ''' 全パラメータ付コンストラクタ
        ''' </summary>
        Public Sub New(ByVal prescription_glasses_id As Integer, ByVal patient_id As Integer, ByVal examination_date As Date, ByVal prescription_glasses_seq As Integer, ByVal limit_date As Date, ByVal docter_id As Integer, ByVal pwr_r_1 As String, ByVal c_r_1 As String, ByVal ax_r_1 As String, ByVal add_r_1 As String, ByVal pwr_l_1 As String, ByVal c_l_1 As String, ByVal ax_l_1 As String, ByVal add_l_1 As String, ByVal pd_1 As String, ByVal far_1 As Boolean, ByVal near_1 As Boolean, ByVal tilting_1 As String, ByVal prism_r_1 As String, ByVal prism_l_1 As String, ByVal comment_1 As String, ByVal pwr_r_2 As String, ByVal c_r_2 As String, ByVal ax_r_2 As String, ByVal add_r_2 As String, ByVal pwr_l_2 As String, ByVal c_l_2 As String, ByVal ax_l_2 As String, ByVal add_l_2 As String, ByVal pd_2 As String, ByVal far_2 As Boolean, ByVal near_2 As Boolean, ByVal tilting_2 As String, ByVal prism_r_2 As String, ByVal prism_l_2 As String, ByVal comment_2 As String, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As Enums.DataState)

        End Sub

#Region "プロパティ"

        ''' <summary>
        ''' This uses the same DataObjectField key marking as the contact class. Tools that look for
        ''' the key through this attribute find Prescription_glasses_id.
        ''' </summary>
        <DataObjectField(True, True, False)> _
        Public Property Prescription_glasses_id() As Integer
            Get
                Return Me.m_Prescription_glasses_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Prescription_glasses_id = Value
            End Set
        End Property

        Public Property Patient_id() As Integer
            Get
                Return Me.m_Patient_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Patient_id = Value
            End Set
        End Property

        Public Property Examination_date() As Date
            Get
                Return Me.m_Examination_date
            End Get
            Set(ByVal Value As Date)
                Me.m_Examination_date = Value
            End Set
        End Property

        Public Property Prescription_glasses_seq() As Integer
            Get
                Return Me.m_Prescription_glasses_seq
            End Get
            Set(ByVal Value As Integer)
                Me.m_Prescription_glasses_seq = Value
            End Set
        End Property

        Public Property Limit_date() As Date
            Get
                Return Me.m_Limit_date
            End Get
            Set(ByVal Value As Date)
                Me.m_Limit_date = Value
            End Set
        End Property

        Public Property Docter_id() As Integer
            Get
                Return Me.m_Docter_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Docter_id = Value
            End Set
        End Property

        Public Property Pwr_r_1() As String
            Get
                Return Me.m_Pwr_r_1
            End Get
            Set(ByVal Value As String)
                ' Pwr_r_1 shares its name with a property of Prescription_contact, but it is a
                ' separate field in a separate type. The two values are unrelated unless a caller
                ' copies one into the other.
                Me.m_Pwr_r_1 = Value
            End Set
        End Property

        Public Property C_r_1() As String
            Get
                Return Me.m_C_r_1
            End Get
            Set(ByVal Value As String)
                Me.m_C_r_1 = Value
            End Set
        End Property

        Public Property Ax_r_1() As String
            Get
                Return Me.m_Ax_r_1
            End Get
            Set(ByVal Value As String)
                Me.m_Ax_r_1 = Value
            End Set
        End Property

        Public Property Add_r_1() As String
            Get
                Return Me.m_Add_r_1
            End Get
            Set(ByVal Value As String)
                Me.m_Add_r_1 = Value
            End Set
        End Property

        Public Property Pwr_l_1() As String
            Get
                Return Me.m_Pwr_l_1
            End Get
            Set(ByVal Value As String)
                Me.m_Pwr_l_1 = Value
            End Set
        End Property

        Public Property C_l_1() As String
            Get
                Return Me.m_C_l_1
            End Get
            Set(ByVal Value As String)
                Me.m_C_l_1 = Value
            End Set
        End Property

        Public Property Ax_l_1() As String
            Get
                Return Me.m_Ax_l_1
            End Get
            Set(ByVal Value As String)
                Me.m_Ax_l_1 = Value
            End Set
        End Property

        Public Property Add_l_1() As String
            Get
                Return Me.m_Add_l_1
            End Get
            Set(ByVal Value As String)
                Me.m_Add_l_1 = Value
            End Set
        End Property

        Public Property Pd_1() As String
            Get
                Return Me.m_Pd_1
            End Get
            Set(ByVal Value As String)
                Me.m_Pd_1 = Value
            End Set
        End Property

        Public Property Far_1() As Boolean
            Get
                ' Returns False for any instance where Far_1 was never set. A False here therefore
                ' does not distinguish an explicit "no" from a value that was never entered.
                Return Me.m_Far_1
            End Get
            Set(ByVal Value As Boolean)
                Me.m_Far_1 = Value
            End Set
        End Property

        Public Property Near_1() As Boolean
            Get
                Return Me.m_Near_1
            End Get
            Set(ByVal Value As Boolean)
                ' Stores the flag independently of Far_1. No rule ties the two flags together.
                Me.m_Near_1 = Value
            End Set
        End Property

        Public Property Tilting_1() As String
            Get
                Return Me.m_Tilting_1
            End Get
            Set(ByVal Value As String)
                Me.m_Tilting_1 = Value
            End Set
        End Property

        Public Property Prism_r_1() As String
            Get
                Return Me.m_Prism_r_1
            End Get
            Set(ByVal Value As String)
                Me.m_Prism_r_1 = Value
            End Set
        End Property

        Public Property Prism_l_1() As String
            Get
                Return Me.m_Prism_l_1
            End Get
            Set(ByVal Value As String)
                Me.m_Prism_l_1 = Value
            End Set
        End Property

        Public Property Comment_1() As String
            Get
                Return Me.m_Comment_1
            End Get
            Set(ByVal Value As String)
                ' Accepts Nothing as well as any text, and keeps the value separate from
                ' Comment_2.
                Me.m_Comment_1 = Value
            End Set
        End Property

        Public Property Pwr_r_2() As String
            Get
                Return Me.m_Pwr_r_2
            End Get
            Set(ByVal Value As String)
                Me.m_Pwr_r_2 = Value
            End Set
        End Property

        Public Property C_r_2() As String
            Get
                Return Me.m_C_r_2
            End Get
            Set(ByVal Value As String)
                Me.m_C_r_2 = Value
            End Set
        End Property

        Public Property Ax_r_2() As String
            Get
                Return Me.m_Ax_r_2
            End Get
            Set(ByVal Value As String)
                Me.m_Ax_r_2 = Value
            End Set
        End Property

        Public Property Add_r_2() As String
            Get
                Return Me.m_Add_r_2
            End Get
            Set(ByVal Value As String)
                Me.m_Add_r_2 = Value
            End Set
        End Property

        Public Property Pwr_l_2() As String
            Get
                Return Me.m_Pwr_l_2
            End Get
            Set(ByVal Value As String)
                Me.m_Pwr_l_2 = Value
            End Set
        End Property

        Public Property C_l_2() As String
            Get
                Return Me.m_C_l_2
            End Get
            Set(ByVal Value As String)
                Me.m_C_l_2 = Value
            End Set
        End Property

        Public Property Ax_l_2() As String
            Get
                Return Me.m_Ax_l_2
            End Get
            Set(ByVal Value As String)
                Me.m_Ax_l_2 = Value
            End Set
        End Property

        Public Property Add_l_2() As String
            Get
                Return Me.m_Add_l_2
            End Get
            Set(ByVal Value As String)
                Me.m_Add_l_2 = Value
            End Set
        End Property

        Public Property Pd_2() As String
            Get
                Return Me.m_Pd_2
            End Get
            Set(ByVal Value As String)
                Me.m_Pd_2 = Value
            End Set
        End Property

        Public Property Far_2() As Boolean
            Get
                ' Same default as Far_1 but a distinct field. The second group's flags do not
                ' follow the first group's.
                Return Me.m_Far_2
            End Get
            Set(ByVal Value As Boolean)
                Me.m_Far_2 = Value
            End Set
        End Property

        Public Property Near_2() As Boolean
            Get
                Return Me.m_Near_2
            End Get
            Set(ByVal Value As Boolean)
                Me.m_Near_2 = Value
            End Set
        End Property

        Public Property Tilting_2() As String
            Get
                Return Me.m_Tilting_2
            End Get
            Set(ByVal Value As String)
                Me.m_Tilting_2 = Value
            End Set
        End Property

        Public Property Prism_r_2() As String
            Get
                Return Me.m_Prism_r_2
            End Get
            Set(ByVal Value As String)
                Me.m_Prism_r_2 = Value
            End Set
        End Property

        Public Property Prism_l_2() As String
            Get
                Return Me.m_Prism_l_2
            End Get
            Set(ByVal Value As String)
                Me.m_Prism_l_2 = Value
            End Set
        End Property

        Public Property Comment_2() As String
            Get
                Return Me.m_Comment_2
            End Get
            Set(ByVal Value As String)
                Me.m_Comment_2 = Value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return Me.m_Base_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Base_id = Value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return Me.m_Create_date
            End Get
            Set(ByVal Value As Date)
                Me.m_Create_date = Value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return Me.m_Create_user_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Create_user_id = Value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return Me.m_Update_date
            End Get
            Set(ByVal Value As Date)
                Me.m_Update_date = Value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return Me.m_Update_user_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Update_user_id = Value
            End Set
        End Property

        Public Property Data_state() As Enums.DataState
            Get
                Return Me.m_Data_state
            End Get
            Set(ByVal Value As Enums.DataState)
                Me.m_Data_state = Value
            End Set
        End Property

        ''' <summary>
        ''' 主キー
        ''' </summary>
        ''' <remarks>必要に応じて使用</remarks>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' This read-only override returns m_Prescription_glasses_id, the same field the
                ' keyed property writes. The value seen through a Common.Model reference therefore
                ' follows the last assignment to Prescription_glasses_id.
                Return Me.m_Prescription_glasses_id
            End Get
        End Property

#End Region

    End Class


    ''' <summary>
    ''' 処方備考マスタテーブルのDAO
    ''' </summary>
    ''' <remarks>必要によりModelを継承する</remarks>
    <Serializable()> _
    <DataObject()> _
    Public Class Prescription_remarks
        Inherits Common.Model

#Region "フィールド"
        ''' <summary>
        ''' Key field of the remarks record, read by both Prescription_remarks_id and PrimaryID.
        ''' </summary>
        Private m_Prescription_remarks_id As Integer
        Private m_Patient_id As Integer
        Private m_Examination_date As Date
        ''' <summary>
        ''' Where the two prescription classes carry Docter_id, this class carries a treatment user
        ''' id. Nothing here maps one onto the other.
        ''' </summary>
        Private m_Treatment_user_id As Integer
        ''' <summary>
        ''' The field is named Syoho_kbn but typed Enums.ShohoKbn, with a different spelling.
        ''' Binding goes by the property name Syoho_kbn. A new instance holds the enum value whose
        ''' underlying number is 0.
        ''' </summary>
        Private m_Syoho_kbn As Enums.ShohoKbn
        ''' <summary>
        ''' Free text that starts as Nothing until a value is assigned.
        ''' </summary>
        Private m_Remarks As String
        Private m_Base_id As Integer
        Private m_Create_date As Date
        Private m_Create_user_id As Integer
        Private m_Update_date As Date
        Private m_Update_user_id As Integer
        ''' <summary>
        ''' Here Data_state is declared as Integer, while the other seven classes use
        ''' Enums.DataState. With Option Strict on, storing an Enums.DataState in it needs an
        ''' explicit CInt, and reading it into an enum variable needs CType.
        ''' </summary>
        Private m_Data_state As Integer
#End Region

        ''' <summary>
        ''' デフォルトコンストラクタ
        ''' </summary>
        Public Sub New()

        End Sub

        ''' <summary>
        ''' 全パラメータ付コンストラクタ
        ''' </summary>
        Public Sub New(ByVal prescription_remarks_id As Integer, ByVal patient_id As Integer, ByVal examination_date As Date, ByVal treatment_user_id As Integer, ByVal syoho_kbn As Enums.ShohoKbn, ByVal remarks As String, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As Integer)

        End Sub

#Region "プロパティ"

        ''' <summary>
        ''' This is the same key marking as in the other classes, applied to
        ''' Prescription_remarks_id.
        ''' </summary>
        <DataObjectField(True, True, False)> _
        Public Property Prescription_remarks_id() As Integer
            Get
                Return Me.m_Prescription_remarks_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Prescription_remarks_id = Value
            End Set
        End Property

        Public Property Patient_id() As Integer
            Get
                Return Me.m_Patient_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Patient_id = Value
            End Set
        End Property

        Public Property Examination_date() As Date
            Get
                Return Me.m_Examination_date
            End Get
            Set(ByVal Value As Date)
                Me.m_Examination_date = Value
            End Set
        End Property

        Public Property Treatment_user_id() As Integer
            Get
                Return Me.m_Treatment_user_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Treatment_user_id = Value
            End Set
        End Property

        ''' <summary>
        ''' Enums do not validate their values. A value such as CType(99, Enums.ShohoKbn) is stored
        ''' and returned even if no member has that number.
        ''' </summary>
        Public Property Syoho_kbn() As Enums.ShohoKbn
            Get
                Return Me.m_Syoho_kbn
            End Get
            Set(ByVal Value As Enums.ShohoKbn)
                Me.m_Syoho_kbn = Value
            End Set
        End Property

        Public Property Remarks() As String
            Get
                Return Me.m_Remarks
            End Get
            Set(ByVal Value As String)
                ' No length limit or trimming is applied. Leading and trailing spaces are returned
                ' exactly as stored.
                Me.m_Remarks = Value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return Me.m_Base_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Base_id = Value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return Me.m_Create_date
            End Get
            Set(ByVal Value As Date)
                Me.m_Create_date = Value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return Me.m_Create_user_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Create_user_id = Value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return Me.m_Update_date
            End Get
            Set(ByVal Value As Date)
                Me.m_Update_date = Value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return Me.m_Update_user_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Update_user_id = Value
            End Set
        End Property

        Public Property Data_state() As Integer
            Get
                Return Me.m_Data_state
            End Get
            Set(ByVal Value As Integer)
                ' Accepts any Integer, including numbers that match no Enums.DataState member,
                ' because this property is not typed as the enum.
                Me.m_Data_state = Value
            End Set
        End Property

        ''' <summary>
        ''' 主キー
        ''' </summary>
        ''' <remarks>必要に応じて使用</remarks>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' Returns m_Prescription_remarks_id, so PrimaryID and Prescription_remarks_id
                ' always agree for this class.
                Return Me.m_Prescription_remarks_id
            End Get
        End Property

#End Region

    End Class

    ''' <summary>
    ''' プリント設定テーブルのDAO
    ''' </summary>
    ''' <remarks>必要によりModelを継承する</remarks>
    <Serializable()> _
    <DataObject()> _
    Public Class Print_settings
        Inherits Common.Model

#Region "フィールド"
        ''' <summary>
        ''' Key field for a print settings record, shared by Print_settings_id and PrimaryID.
        ''' </summary>
        Private m_Print_settings_id As Integer
        ''' <summary>
        ''' Held as Enums.PrintAppKbn. On a new instance it is the value whose underlying number is
        ''' 0 until assigned.
        ''' </summary>
        Private m_Print_app_kbn As Enums.PrintAppKbn
        ''' <summary>
        ''' Font_size is an Integer with no range check. A new instance reports 0, and 0 or negative
        ''' values pass through the setter unchanged, so code that builds a font from this number
        ''' has to handle them itself.
        ''' </summary>
        Private m_Font_size As Integer
        ''' <summary>
        ''' Both flags start False on a new instance. Each is stored independently, and neither
        ''' depends on Font_size.
        ''' </summary>
        Private m_Grid_size_is_font_flag As Boolean
        Private m_All_preview_flag As Boolean
        Private m_Base_id As Integer
        Private m_Create_date As Date
        Private m_Create_user_id As Integer
        Private m_Update_date As Date
        Private m_Update_user_id As Integer
        Private m_Data_state As Enums.DataState
#End Region

        ''' <summary>
        ''' デフォルトコンストラクタ
        ''' </summary>
        Public Sub New()

        End Sub

        ''' <summary>
        ''' 全パラメータ付コンストラクタ
        ''' </summary>
        Public Sub New(ByVal print_settings_id As Integer, ByVal print_app_kbn As Enums.PrintAppKbn, ByVal font_size As Integer, ByVal grid_size_is_font_flag As Boolean, ByVal all_preview_flag As Boolean, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As Enums.DataState)

        End Sub

#Region "プロパティ"

        ''' <summary>
        ''' Marks Print_settings_id as the non-nullable identity key for binding tools.
        ''' </summary>
        <DataObjectField(True, True, False)> _
        Public Property Print_settings_id() As Integer
            Get
                Return Me.m_Print_settings_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Print_settings_id = Value
            End Set
        End Property

        Public Property Print_app_kbn() As Enums.PrintAppKbn
            Get
                Return Me.m_Print_app_kbn
            End Get
            Set(ByVal Value As Enums.PrintAppKbn)
                Me.m_Print_app_kbn = Value
            End Set
        End Property

        Public Property Font_size() As Integer
            Get
                Return Me.m_Font_size
            End Get
            Set(ByVal Value As Integer)
                ' Stores the size exactly as given; for example, 0 assigned here is returned as 0.
                Me.m_Font_size = Value
            End Set
        End Property

        Public Property Grid_size_is_font_flag() As Boolean
            Get
                ' Returns False until the flag is set, which is the same value an explicit False
                ' produces.
                Return Me.m_Grid_size_is_font_flag
            End Get
            Set(ByVal Value As Boolean)
                Me.m_Grid_size_is_font_flag = Value
            End Set
        End Property

        Public Property All_preview_flag() As Boolean
            Get
                ' Read and written independently of Grid_size_is_font_flag.
                Return Me.m_All_preview_flag
            End Get
            Set(ByVal Value As Boolean)
                Me.m_All_preview_flag = Value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return Me.m_Base_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Base_id = Value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return Me.m_Create_date
            End Get
            Set(ByVal Value As Date)
                Me.m_Create_date = Value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return Me.m_Create_user_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Create_user_id = Value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return Me.m_Update_date
            End Get
            Set(ByVal Value As Date)
                Me.m_Update_date = Value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return Me.m_Update_user_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Update_user_id = Value
            End Set
        End Property

        Public Property Data_state() As Enums.DataState
            Get
                Return Me.m_Data_state
            End Get
            Set(ByVal Value As Enums.DataState)
                Me.m_Data_state = Value
            End Set
        End Property

        ''' <summary>
        ''' 主キー
        ''' </summary>
        ''' <remarks>必要に応じて使用</remarks>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' This read-only override returns m_Print_settings_id, so the key is changed
                ' through Print_settings_id, not through PrimaryID.
                Return Me.m_Print_settings_id
            End Get
        End Property

#End Region

    End Class

    ''' <summary>
    ''' 向精神薬マスタテーブルのDAO
    ''' </summary>
    ''' <remarks>必要によりModelを継承する</remarks>
    <Serializable()> _
    <DataObject()> _
    Public Class Psychotropic_mst
        Inherits Common.Model

#Region "フィールド"
        ''' <summary>
        ''' Key field of a psychotropic entry, read by both Psychotropic_mst_id and PrimaryID.
        ''' </summary>
        Private m_Psychotropic_mst_id As Integer
        ''' <summary>
        ''' Because this code is a String, it keeps leading zeros and fixed width that an Integer
        ''' would lose. For example, "0012" stays four characters long.
        ''' </summary>
        Private m_Yakka_code As String
        Private m_Drug_name As String
        ''' <summary>
        ''' Psychotropic_kbn is a String here, while several other kbn members in this file are
        ''' enums. Comparisons against it are text comparisons, so "1" and " 1" do not match.
        ''' </summary>
        Private m_Psychotropic_kbn As String
        Private m_Base_id As Integer
        Private m_Create_date As Date
        Private m_Create_user_id As Integer
        Private m_Update_date As Date
        Private m_Update_user_id As Integer
        Private m_Data_state As Enums.DataState
#End Region

        ''' <summary>
        ''' デフォルトコンストラクタ
        ''' </summary>
        Public Sub New()

        End Sub

        ''' <summary>
        ''' 全パラメータ付コンストラクタ
        ''' </summary>
        Public Sub New(ByVal psychotropic_mst_id As Integer, ByVal yakka_code As String, ByVal drug_name As String, ByVal psychotropic_kbn As String, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As Enums.DataState)

        End Sub

#Region "プロパティ"

        ''' <summary>
        ''' Marks Psychotropic_mst_id as the non-nullable identity key for binding tools.
        ''' </summary>
        <DataObjectField(True, True, False)> _
        Public Property Psychotropic_mst_id() As Integer
            Get
                Return Me.m_Psychotropic_mst_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Psychotropic_mst_id = Value
            End Set
        End Property

        Public Property Yakka_code() As String
            Get
                Return Me.m_Yakka_code
            End Get
            Set(ByVal Value As String)
                Me.m_Yakka_code = Value
            End Set
        End Property

        Public Property Drug_name() As String
            Get
                Return Me.m_Drug_name
            End Get
            Set(ByVal Value As String)
                ' Stores the drug name as given. Nothing checks that it corresponds to Yakka_code.
                Me.m_Drug_name = Value
            End Set
        End Property

        Public Property Psychotropic_kbn() As String
            Get
                Return Me.m_Psychotropic_kbn
            End Get
            Set(ByVal Value As String)
                Me.m_Psychotropic_kbn = Value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return Me.m_Base_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Base_id = Value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return Me.m_Create_date
            End Get
            Set(ByVal Value As Date)
                Me.m_Create_date = Value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return Me.m_Create_user_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Create_user_id = Value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return Me.m_Update_date
            End Get
            Set(ByVal Value As Date)
                Me.m_Update_date = Value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return Me.m_Update_user_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Update_user_id = Value
            End Set
        End Property

        Public Property Data_state() As Enums.DataState
            Get
                Return Me.m_Data_state
            End Get
            Set(ByVal Value As Enums.DataState)
                Me.m_Data_state = Value
            End Set
        End Property

        ''' <summary>
        ''' 主キー
        ''' </summary>
        ''' <remarks>必要に応じて使用</remarks>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' Returns m_Psychotropic_mst_id, so reading the key through Common.Model gives the
                ' same number as Psychotropic_mst_id.
                Return Me.m_Psychotropic_mst_id
            End Get
        End Property

#End Region

    End Class

    ''' <summary>
    ''' プッシュ通知制御テーブルのDAO
    ''' </summary>
    ''' <remarks>必要によりModelを継承する</remarks>
    <Serializable()> _
    <DataObject()> _
    Public Class Push_control
        Inherits Common.Model

#Region "フィールド"
        ''' <summary>
        ''' Key field of a push control record, shared by Push_control_id and PrimaryID.
        ''' </summary>
        Private m_Push_control_id As Integer
        ''' <summary>
        ''' Subject and body start as Nothing. Neither is trimmed or length-checked on assignment.
        ''' </summary>
        Private m_Subject As String
        Private m_Body As String
        ''' <summary>
        ''' As a value type, a send date that was never assigned reads as Date.MinValue, not
        ''' Nothing.
        ''' </summary>
        Private m_Send_date As Date
        ''' <summary>
        ''' An Integer that stays 0 until assigned, so 0 cannot be told apart from an unset value.
        ''' </summary>
        Private m_Pconnect_msg_id As Integer
        Private m_Base_id As Integer
        Private m_Create_date As Date
        Private m_Create_user_id As Integer
        Private m_Update_date As Date
        Private m_Update_user_id As Integer
        Private m_Data_state As Enums.DataState
#End Region

        ''' <summary>
        ''' デフォルトコンストラクタ
        ''' </summary>
        Public Sub New()

        End Sub

        ''' <summary>
        ''' 全パラメータ付コンストラクタ
        ''' </summary>
        Public Sub New(ByVal push_control_id As Integer, ByVal subject As String, ByVal body As String, ByVal send_date As Date, ByVal pconnect_msg_id As Integer, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As Enums.DataState)

        End Sub

#Region "プロパティ"

        ''' <summary>
        ''' Marks Push_control_id as the non-nullable identity key for binding tools.
        ''' </summary>
        <DataObjectField(True, True, False)> _
        Public Property Push_control_id() As Integer
            Get
                Return Me.m_Push_control_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Push_control_id = Value
            End Set
        End Property

        Public Property Subject() As String
            Get
                Return Me.m_Subject
            End Get
            Set(ByVal Value As String)
                Me.m_Subject = Value
            End Set
        End Property

        Public Property Body() As String
            Get
                Return Me.m_Body
            End Get
            Set(ByVal Value As String)
                Me.m_Body = Value
            End Set
        End Property

        Public Property Send_date() As Date
            Get
                Return Me.m_Send_date
            End Get
            Set(ByVal Value As Date)
                ' Stores any Date. Nothing checks whether it lies before or after Create_date or
                ' the current time.
                Me.m_Send_date = Value
            End Set
        End Property

        Public Property Pconnect_msg_id() As Integer
            Get
                Return Me.m_Pconnect_msg_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Pconnect_msg_id = Value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return Me.m_Base_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Base_id = Value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return Me.m_Create_date
            End Get
            Set(ByVal Value As Date)
                Me.m_Create_date = Value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return Me.m_Create_user_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Create_user_id = Value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return Me.m_Update_date
            End Get
            Set(ByVal Value As Date)
                Me.m_Update_date = Value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return Me.m_Update_user_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Update_user_id = Value
            End Set
        End Property

        Public Property Data_state() As Enums.DataState
            Get
                Return Me.m_Data_state
            End Get
            Set(ByVal Value As Enums.DataState)
                Me.m_Data_state = Value
            End Set
        End Property

        ''' <summary>
        ''' 主キー
        ''' </summary>
        ''' <remarks>必要に応じて使用</remarks>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' Returns m_Push_control_id, so PrimaryID follows every assignment to
                ' Push_control_id.
                Return Me.m_Push_control_id
            End Get
        End Property

#End Region

    End Class

    ''' <summary>
    ''' プッシュ通知制御自動テーブルのDAO
    ''' </summary>
    ''' <remarks>必要によりModelを継承する</remarks>
    <Serializable()> _
    <DataObject()> _
    Public Class Push_control_auto
        Inherits Common.Model

#Region "フィールド"
        ''' <summary>
        ''' Key field of an automatic push record. It is a separate type from Push_control, and
        ''' nothing links the two keys.
        ''' </summary>
        Private m_Push_control_auto_id As Integer
        Private m_Subject As String
        Private m_Body As String
        Private m_Send_date As Date
        ''' <summary>
        ''' Unlike Push_control, each row here carries a patient id and a reservation id directly.
        ''' </summary>
        Private m_Patient_id As Integer
        ''' <summary>
        ''' Mail_kbn is a plain Integer, not an enum, so the setter accepts any number.
        ''' </summary>
        Private m_Mail_kbn As Integer
        Private m_Reservation_id As Integer
        ''' <summary>
        ''' A plain counter that starts at 0. No member here increments it.
        ''' </summary>
        Private m_Push_count As Integer
        Private m_Base_id As Integer
        Private m_Create_date As Date
        Private m_Create_user_id As Integer
        Private m_Update_date As Date
        Private m_Update_user_id As Integer
        Private m_Data_state As Enums.DataState
#End Region

        ''' <summary>
        ''' デフォルトコンストラクタ
        ''' </summary>
        Public Sub New()

        End Sub

        ''' <summary>
        ''' 全パラメータ付コンストラクタ
        ''' </summary>
        Public Sub New(ByVal push_control_auto_id As Integer, ByVal subject As String, ByVal body As String, ByVal send_date As Date, ByVal patient_id As Integer, ByVal mail_kbn As Integer, ByVal reservation_id As Integer, ByVal push_count As Integer, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As Enums.DataState)

        End Sub

#Region "プロパティ"

        <DataObjectField(True, True, False)> _
        Public Property Push_control_auto_id() As Integer
            Get
                Return Me.m_Push_control_auto_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Push_control_auto_id = Value
            End Set
        End Property

        Public Property Subject() As String
            Get
                Return Me.m_Subject
            End Get
            Set(ByVal Value As String)
                Me.m_Subject = Value
            End Set
        End Property

        Public Property Body() As String
            Get
                Return Me.m_Body
            End Get
            Set(ByVal Value As String)
                Me.m_Body = Value
            End Set
        End Property

        Public Property Send_date() As Date
            Get
                Return Me.m_Send_date
            End Get
            Set(ByVal Value As Date)
                Me.m_Send_date = Value
            End Set
        End Property

        Public Property Patient_id() As Integer
            Get
                Return Me.m_Patient_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Patient_id = Value
            End Set
        End Property

        Public Property Mail_kbn() As Integer
            Get
                Return Me.m_Mail_kbn
            End Get
            Set(ByVal Value As Integer)
                Me.m_Mail_kbn = Value
            End Set
        End Property

        Public Property Reservation_id() As Integer
            Get
                Return Me.m_Reservation_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Reservation_id = Value
            End Set
        End Property

        Public Property Push_count() As Integer
            Get
                Return Me.m_Push_count
            End Get
            Set(ByVal Value As Integer)
                ' A caller that writes Push_count += 1 reads through the getter and then writes
                ' through this setter. At Integer.MaxValue, Visual Basic's default checked
                ' arithmetic raises OverflowException before the setter runs.
                Me.m_Push_count = Value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return Me.m_Base_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Base_id = Value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return Me.m_Create_date
            End Get
            Set(ByVal Value As Date)
                Me.m_Create_date = Value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return Me.m_Create_user_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Create_user_id = Value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return Me.m_Update_date
            End Get
            Set(ByVal Value As Date)
                Me.m_Update_date = Value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return Me.m_Update_user_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Update_user_id = Value
            End Set
        End Property

        Public Property Data_state() As Enums.DataState
            Get
                Return Me.m_Data_state
            End Get
            Set(ByVal Value As Enums.DataState)
                Me.m_Data_state = Value
            End Set
        End Property

        ''' <summary>
        ''' 主キー
        ''' </summary>
        ''' <remarks>必要に応じて使用</remarks>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' Returns m_Push_control_auto_id, so PrimaryID and Push_control_auto_id always
                ' agree.
                Return Me.m_Push_control_auto_id
            End Get
        End Property

#End Region

    End Class

    ''' <summary>
    ''' プッシュ通知送信履歴テーブルのDAO
    ''' </summary>
    ''' <remarks>必要によりModelを継承する</remarks>
    <Serializable()> _
    <DataObject()> _
    Public Class Push_list
        Inherits Common.Model

#Region "フィールド"
        ''' <summary>
        ''' Key field of a push send history row, shared by Push_list_id and PrimaryID.
        ''' </summary>
        Private m_Push_list_id As Integer
        ''' <summary>
        ''' This Integer has the same name as Push_control's key property. Nothing here checks that
        ''' it matches an existing Push_control instance, and a new row holds 0.
        ''' </summary>
        Private m_Push_control_id As Integer
        Private m_Patient_id As Integer
        ''' <summary>
        ''' A String held alongside the Integer Patient_id. No member checks that the two agree.
        ''' </summary>
        Private m_Ex_patient_id As String
        Private m_Base_id As Integer
        Private m_Create_date As Date
        Private m_Create_user_id As Integer
        Private m_Update_date As Date
        Private m_Update_user_id As Integer
        Private m_Data_state As Enums.DataState
#End Region

        ''' <summary>
        ''' デフォルトコンストラクタ
        ''' </summary>
        Public Sub New()

        End Sub

        ''' <summary>
        ''' 全パラメータ付コンストラクタ
        ''' </summary>
        Public Sub New(ByVal push_list_id As Integer, ByVal push_control_id As Integer, ByVal patient_id As Integer, ByVal ex_patient_id As String, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As Enums.DataState)

        End Sub

#Region "プロパティ"

        ''' <summary>
        ''' Marks Push_list_id as the non-nullable identity key for binding tools.
        ''' </summary>
        <DataObjectField(True, True, False)> _
        Public Property Push_list_id() As Integer
            Get
                Return Me.m_Push_list_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Push_list_id = Value
            End Set
        End Property

        Public Property Push_control_id() As Integer
            Get
                Return Me.m_Push_control_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Push_control_id = Value
            End Set
        End Property

        Public Property Patient_id() As Integer
            Get
                Return Me.m_Patient_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Patient_id = Value
            End Set
        End Property

        Public Property Ex_patient_id() As String
            Get
                Return Me.m_Ex_patient_id
            End Get
            Set(ByVal Value As String)
                ' Keeps the string as given, so leading zeros and spaces are preserved.
                Me.m_Ex_patient_id = Value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return Me.m_Base_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Base_id = Value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return Me.m_Create_date
            End Get
            Set(ByVal Value As Date)
                Me.m_Create_date = Value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return Me.m_Create_user_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Create_user_id = Value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return Me.m_Update_date
            End Get
            Set(ByVal Value As Date)
                Me.m_Update_date = Value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return Me.m_Update_user_id
            End Get
            Set(ByVal Value As Integer)
                Me.m_Update_user_id = Value
            End Set
        End Property

        Public Property Data_state() As Enums.DataState
            Get
                Return Me.m_Data_state
            End Get
            Set(ByVal Value As Enums.DataState)
                Me.m_Data_state = Value
            End Set
        End Property

        ''' <summary>
        ''' 主キー
        ''' </summary>
        ''' <remarks>必要に応じて使用</remarks>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' Returns m_Push_list_id, the same field Push_list_id writes, so the key read
                ' through Common.Model always matches the concrete property.
                Return Me.m_Push_list_id
            End Get
        End Property

#End Region

    End Class


End Namespace
