' Defines seven serializable data records, each inheriting Model and exposing every column as a
' read-write property over a private backing field, with no validation or conversion in between.
' Callers fill a record through its property setters and read it back through the getters; nothing
' here reads or writes a data store. Each class overrides Model's PrimaryID: the two web master
' classes return their integer id field, and the other five return the constant 0. All seven end
' with the same audit set of Base_id, creation and update date and user, and a
' Common.Enums.DataState value.
Option Strict On
Imports FENDAZA.Common
Imports System

Namespace Models
    ''' <summary>
    ''' Serializable lets the runtime formatters write out every private field, all of which are
    ''' integers, strings, dates or an enum value. DataObject marks the class for design-time data
    ''' source tools such as ObjectDataSource, which list only classes carrying it by default.
    ''' </summary>
    <Serializable(), System.ComponentModel.DataObject()> _
    Public Class Web_question_type_master
        Inherits Model
        ''' <summary>
        ''' Leaves every field at its type default: Nothing for strings, 0 for integers,
        ''' Date.MinValue (midnight, 1 January 0001) for dates, and the zero value of DataState.
        ''' XmlSerializer and data-binding tools need a public parameterless constructor like this
        ''' one to create instances.
        ''' </summary>
        Public Sub New()

        End Sub
        Public Sub New(ByVal question_type_id As Integer, ByVal question_name As String, ByVal input_type_code As String, ByVal value_master_kbn As String, ByVal patient_teble_update_item As String, ByVal ray_asw_break_flag As String, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As Common.Enums.DataState)

        End Sub
        ''' <summary>
        ''' Backing store for the id. It reads 0 until set, and PrimaryID returns this same field.
        ''' </summary>
        Private m_Question_type_id As Integer
        ''' <summary>
        ''' DataObjectField(True, True, False) tells binding tools that this property is the primary
        ''' key, an identity column and not nullable. It is metadata only: the setter still accepts
        ''' any Integer, including 0 or negative values.
        ''' </summary>
        <System.ComponentModel.DataObjectField(True, True, False)> _
        Public Property Question_type_id() As Integer
            Get
                Return m_Question_type_id
            End Get
            Set(ByVal Value As Integer)
                m_Question_type_id = Value
            End Set
        End Property

        Private m_Question_name As String
        Public Property Question_name() As String
            Get
                Return m_Question_name
            End Get
            Set(ByVal Value As String)
                m_Question_name = Value
            End Set
        End Property

        Private m_Input_type_code As String
        Public Property Input_type_code() As String
            Get
                Return m_Input_type_code
            End Get
            Set(ByVal Value As String)
                m_Input_type_code = Value
            End Set
        End Property

        Private m_Value_master_kbn As String
        Public Property Value_master_kbn() As String
            Get
                Return m_Value_master_kbn
            End Get
            Set(ByVal Value As String)
                m_Value_master_kbn = Value
            End Set
        End Property

        Private m_Patient_teble_update_item As String
        Public Property Patient_teble_update_item() As String
            Get
                Return m_Patient_teble_update_item
            End Get
            Set(ByVal Value As String)
                m_Patient_teble_update_item = Value
            End Set
        End Property

        Private m_Ray_asw_break_flag As String
        Public Property Ray_asw_break_flag() As String
            Get
                Return m_Ray_asw_break_flag
            End Get
            Set(ByVal Value As String)
                m_Ray_asw_break_flag = Value
            End Set
        End Property

        Private m_Base_id As Integer
        Public Property Base_id() As Integer
            Get
                Return m_Base_id
            End Get
            Set(ByVal Value As Integer)
                m_Base_id = Value
            End Set
        End Property

        ''' <summary>
        ''' Date is a value type, so an unset creation date reads as Date.MinValue rather than
        ''' Nothing. Code that tests for a missing date must compare against that value.
        ''' </summary>
        Private m_Create_date As Date
        Public Property Create_date() As Date
            Get
                Return m_Create_date
            End Get
            Set(ByVal Value As Date)
                m_Create_date = Value
            End Set
        End Property

        Private m_Create_user_id As Integer
        Public Property Create_user_id() As Integer
            Get
                Return m_Create_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Create_user_id = Value
            End Set
        End Property

        ''' <summary>
        ''' Update_date is independent of Create_date. Nothing here sets either date automatically
        ''' or checks that the update comes after the creation.
        ''' </summary>
        Private m_Update_date As Date
        Public Property Update_date() As Date
            Get
                Return m_Update_date
            End Get
            Set(ByVal Value As Date)
                m_Update_date = Value
            End Set
        End Property

        Private m_Update_user_id As Integer
        Public Property Update_user_id() As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Update_user_id = Value
            End Set
        End Property

        ''' <summary>
        ''' Holds the record's DataState, which the caller sets to whatever state it needs. A new
        ''' instance starts at the enum's zero value, not at any state chosen here.
        ''' </summary>
        Private m_Data_state As Common.Enums.DataState
        Public Property Data_state() As Common.Enums.DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal Value As Common.Enums.DataState)
                m_Data_state = Value
            End Set
        End Property


        ''' <summary>
        ''' Returns the backing field of Question_type_id directly, so the two always agree.
        ''' PrimaryID has no setter; changing the key goes through Question_type_id.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return m_Question_type_id
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Same pattern as Web_question_type_master, with its own integer key and extra line, order and
    ''' value columns.
    ''' </summary>
    <Serializable(), System.ComponentModel.DataObject()> _
    Public Class Web_select_value_master
        Inherits Model
        Public Sub New()


        End Sub
        Public Sub New(ByVal select_value_id As Integer, ByVal question_type_id As Integer, ByVal question_line_id As Integer, ByVal select_value_name As String, ByVal seq As Integer, ByVal patient_table_value As Integer, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As Common.Enums.DataState)

        End Sub
        ''' <summary>
        ''' Backing store for this record's own key. It reads 0 until set, and PrimaryID returns it.
        ''' </summary>
        Private m_Select_value_id As Integer
        ''' <summary>
        ''' Marks Select_value_id as primary key, identity and not nullable for binding tools. This
        ''' is metadata only, and the setter accepts any Integer.
        ''' </summary>
        <System.ComponentModel.DataObjectField(True, True, False)> _
        Public Property Select_value_id() As Integer
            Get
                Return m_Select_value_id
            End Get
            Set(ByVal Value As Integer)
                m_Select_value_id = Value
            End Set
        End Property

        ''' <summary>
        ''' Has the same name and type as Web_question_type_master's key. Nothing in this class
        ''' checks that a matching question type exists; the value is stored as given.
        ''' </summary>
        Private m_Question_type_id As Integer
        Public Property Question_type_id() As Integer
            Get
                Return m_Question_type_id
            End Get
            Set(ByVal Value As Integer)
                m_Question_type_id = Value
            End Set
        End Property

        ''' <summary>
        ''' A plain Integer with no attribute and no range check; an unset value reads 0.
        ''' </summary>
        Private m_Question_line_id As Integer
        Public Property Question_line_id() As Integer
            Get
                Return m_Question_line_id
            End Get
            Set(ByVal Value As Integer)
                m_Question_line_id = Value
            End Set
        End Property

        Private m_Select_value_name As String
        Public Property Select_value_name() As String
            Get
                Return m_Select_value_name
            End Get
            Set(ByVal Value As String)
                m_Select_value_name = Value
            End Set
        End Property

        ''' <summary>
        ''' An ordering value stored as given. Nothing here sorts records by it or keeps it unique
        ''' among records sharing a Question_type_id.
        ''' </summary>
        Private m_Seq As Integer
        Public Property Seq() As Integer
            Get
                Return m_Seq
            End Get
            Set(ByVal Value As Integer)
                m_Seq = Value
            End Set
        End Property

        ''' <summary>
        ''' Stored as an Integer, unlike the String Patient_teble_update_item column of
        ''' Web_question_type_master. A caller moving values between the two must convert
        ''' explicitly, because Option Strict On forbids the implicit narrowing.
        ''' </summary>
        Private m_Patient_table_value As Integer
        Public Property Patient_table_value() As Integer
            Get
                Return m_Patient_table_value
            End Get
            Set(ByVal Value As Integer)
                m_Patient_table_value = Value
            End Set
        End Property

        Private m_Base_id As Integer
        Public Property Base_id() As Integer
            Get
                Return m_Base_id
            End Get
            Set(ByVal Value As Integer)
                m_Base_id = Value
            End Set
        End Property

        ''' <summary>
        ''' Unset dates read Date.MinValue here as in every class in this file.
        ''' </summary>
        Private m_Create_date As Date
        Public Property Create_date() As Date
            Get
                Return m_Create_date
            End Get
            Set(ByVal Value As Date)
                m_Create_date = Value
            End Set
        End Property

        Private m_Create_user_id As Integer
        Public Property Create_user_id() As Integer
            Get
                Return m_Create_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Create_user_id = Value
            End Set
        End Property

        Private m_Update_date As Date
        Public Property Update_date() As Date
            Get
                Return m_Update_date
            End Get
            Set(ByVal Value As Date)
                m_Update_date = Value
            End Set
        End Property

        Private m_Update_user_id As Integer
        Public Property Update_user_id() As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Update_user_id = Value
            End Set
        End Property

        ''' <summary>
        ''' Starts at the DataState enum's zero value until a caller assigns one.
        ''' </summary>
        Private m_Data_state As Common.Enums.DataState
        Public Property Data_state() As Common.Enums.DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal Value As Common.Enums.DataState)
                m_Data_state = Value
            End Set
        End Property


        ''' <summary>
        ''' Returns the Select_value_id backing field, so PrimaryID follows every change made
        ''' through that property.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return m_Select_value_id
            End Get
        End Property
    End Class


    ''' <summary>
    ''' A record of four string codes and a name. No property carries a DataObjectField key
    ''' attribute, so binding tools see no primary key for it.
    ''' </summary>
    <Serializable(), System.ComponentModel.DataObject()> _
    Public Class Wrdtbl_j1_123
        Inherits Model
        Public Sub New()
        End Sub
        Public Sub New(ByVal wrd_wrd_code1 As String, ByVal wrd_wrd_code2 As String, ByVal wrd_wrd_code3 As String, ByVal wrd_wrd_code As String, ByVal wrd_name As String, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As Common.Enums.DataState)

        End Sub

        ''' <summary>
        ''' All four code fields are Strings that start as Nothing. Callers that concatenate or
        ''' compare them should expect Nothing until each one is set.
        ''' </summary>
        Private m_Wrd_wrd_code1 As String
        Public Property Wrd_wrd_code1() As String
            Get
                Return m_Wrd_wrd_code1
            End Get
            Set(ByVal Value As String)
                m_Wrd_wrd_code1 = Value
            End Set
        End Property
        Private m_Wrd_wrd_code2 As String
        Public Property Wrd_wrd_code2() As String
            Get
                Return m_Wrd_wrd_code2
            End Get
            Set(ByVal Value As String)
                m_Wrd_wrd_code2 = Value
            End Set
        End Property
        Private m_Wrd_wrd_code3 As String
        Public Property Wrd_wrd_code3() As String
            Get
                Return m_Wrd_wrd_code3
            End Get
            Set(ByVal Value As String)
                m_Wrd_wrd_code3 = Value
            End Set
        End Property
        Private m_Wrd_wrd_code As String
        Public Property Wrd_wrd_code() As String
            Get
                Return m_Wrd_wrd_code
            End Get
            Set(ByVal Value As String)
                m_Wrd_wrd_code = Value
            End Set
        End Property
        Private m_Wrd_name As String
        Public Property Wrd_name() As String
            Get
                Return m_Wrd_name
            End Get
            Set(ByVal Value As String)
                m_Wrd_name = Value
            End Set
        End Property
        ''' <summary>
        ''' Base_id and the audit fields below repeat the same shape as in the other classes, so
        ''' code that sets them can work the same way on any record in this file.
        ''' </summary>
        Private m_Base_id As Integer
        Public Property Base_id() As Integer
            Get
                Return m_Base_id
            End Get
            Set(ByVal Value As Integer)
                m_Base_id = Value
            End Set
        End Property
        Private m_Create_date As Date
        Public Property Create_date() As Date
            Get
                Return m_Create_date
            End Get
            Set(ByVal Value As Date)
                m_Create_date = Value
            End Set
        End Property
        Private m_Create_user_id As Integer
        Public Property Create_user_id() As Integer
            Get
                Return m_Create_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Create_user_id = Value
            End Set
        End Property
        Private m_Update_date As Date
        Public Property Update_date() As Date
            Get
                Return m_Update_date
            End Get
            Set(ByVal Value As Date)
                m_Update_date = Value
            End Set
        End Property
        Private m_Update_user_id As Integer
        Public Property Update_user_id() As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Update_user_id = Value
            End Set
        End Property
        ''' <summary>
        ''' Same default as elsewhere: the enum's zero value until assigned.
        ''' </summary>
        Private m_Data_state As Common.Enums.DataState
        Public Property Data_state() As Common.Enums.DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal Value As Common.Enums.DataState)
                m_Data_state = Value
            End Set
        End Property
        ''' <summary>
        ''' Returns 0 for every instance whatever the codes hold. Code that tells records apart by
        ''' PrimaryID will see all records of this class as the same id, so they have to be told
        ''' apart by their string codes.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return 0
            End Get
        End Property
    End Class


    ''' <summary>
    ''' Pairs a group code with a registration-style code, both Strings, plus the shared audit
    ''' columns. Neither code carries a key attribute.
    ''' </summary>
    <Serializable(), System.ComponentModel.DataObject()> _
    Public Class Yakgrp
        Inherits Model
        Public Sub New()
        End Sub
        Public Sub New(ByVal yak_grp_code As String, ByVal yak_toroku_code As String, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As Common.Enums.DataState)

        End Sub

        ''' <summary>
        ''' Starts as Nothing. An empty string and Nothing are different values to any caller that
        ''' checks with Is Nothing.
        ''' </summary>
        Private m_Yak_grp_code As String
        Public Property Yak_grp_code() As String
            Get
                Return m_Yak_grp_code
            End Get
            Set(ByVal Value As String)
                m_Yak_grp_code = Value
            End Set
        End Property
        ''' <summary>
        ''' A String stored as given, with no length or format check.
        ''' </summary>
        Private m_Yak_toroku_code As String
        Public Property Yak_toroku_code() As String
            Get
                Return m_Yak_toroku_code
            End Get
            Set(ByVal Value As String)
                m_Yak_toroku_code = Value
            End Set
        End Property
        ''' <summary>
        ''' Integer default 0 until set, as in the other classes.
        ''' </summary>
        Private m_Base_id As Integer
        Public Property Base_id() As Integer
            Get
                Return m_Base_id
            End Get
            Set(ByVal Value As Integer)
                m_Base_id = Value
            End Set
        End Property
        ''' <summary>
        ''' Unset dates read Date.MinValue.
        ''' </summary>
        Private m_Create_date As Date
        Public Property Create_date() As Date
            Get
                Return m_Create_date
            End Get
            Set(ByVal Value As Date)
                m_Create_date = Value
            End Set
        End Property
        Private m_Create_user_id As Integer
        Public Property Create_user_id() As Integer
            Get
                Return m_Create_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Create_user_id = Value
            End Set
        End Property
        Private m_Update_date As Date
        Public Property Update_date() As Date
            Get
                Return m_Update_date
            End Get
            Set(ByVal Value As Date)
                m_Update_date = Value
            End Set
        End Property
        Private m_Update_user_id As Integer
        Public Property Update_user_id() As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Update_user_id = Value
            End Set
        End Property
        ''' <summary>
        ''' The enum's zero value until a caller assigns a state.
        ''' </summary>
        Private m_Data_state As Common.Enums.DataState
        Public Property Data_state() As Common.Enums.DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal Value As Common.Enums.DataState)
                m_Data_state = Value
            End Set
        End Property
        ''' <summary>
        ''' Constant 0, so PrimaryID cannot tell two Yakgrp records apart; their codes must be
        ''' compared instead.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return 0
            End Get
        End Property
    End Class


    ''' <summary>
    ''' The one class here whose key attributes sit on a String and a Date, marking Yakkakizyun_code
    ''' and Start_date together as the key fields for binding tools.
    ''' </summary>
    <Serializable(), System.ComponentModel.DataObject()> _
    Public Class Yakka_drug_name_link
        Inherits Model
        Public Sub New()
        End Sub
        Public Sub New(ByVal yakkakizyun_code As String, ByVal drug_name_code As String, ByVal start_date As Date, ByVal end_date As Date, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As Common.Enums.DataState)

        End Sub

        ''' <summary>
        ''' Backing store for the first key field; Nothing until set.
        ''' </summary>
        Private m_Yakkakizyun_code As String
        ''' <summary>
        ''' First of two properties marked primary key, identity and not nullable. For example, two
        ''' records with the same code but start dates a day apart count as distinct keys.
        ''' </summary>
        <System.ComponentModel.DataObjectField(True, True, False)> _
        Public Property Yakkakizyun_code() As String
            Get
                Return m_Yakkakizyun_code
            End Get
            Set(ByVal Value As String)
                m_Yakkakizyun_code = Value
            End Set
        End Property

        ''' <summary>
        ''' A plain String with no key attribute. Several records can hold the same drug name code
        ''' without conflict here.
        ''' </summary>
        Private m_Drug_name_code As String
        Public Property Drug_name_code() As String
            Get
                Return m_Drug_name_code
            End Get
            Set(ByVal Value As String)
                m_Drug_name_code = Value
            End Set
        End Property

        ''' <summary>
        ''' Second key field. Until set it holds Date.MinValue, which binding tools would treat as a
        ''' real key value.
        ''' </summary>
        Private m_Start_date As Date
        ''' <summary>
        ''' Marks Start_date as the second key column alongside Yakkakizyun_code.
        ''' </summary>
        <System.ComponentModel.DataObjectField(True, True, False)> _
        Public Property Start_date() As Date
            Get
                Return m_Start_date
            End Get
            Set(ByVal Value As Date)
                m_Start_date = Value
            End Set
        End Property

        ''' <summary>
        ''' Stored as given, with no check that it falls on or after Start_date. An unset end date
        ''' reads Date.MinValue, which compares earlier than any start date.
        ''' </summary>
        Private m_End_date As Date
        Public Property End_date() As Date
            Get
                Return m_End_date
            End Get
            Set(ByVal Value As Date)
                m_End_date = Value
            End Set
        End Property

        ''' <summary>
        ''' Integer default 0 until set.
        ''' </summary>
        Private m_Base_id As Integer
        Public Property Base_id() As Integer
            Get
                Return m_Base_id
            End Get
            Set(ByVal Value As Integer)
                m_Base_id = Value
            End Set
        End Property

        Private m_Create_date As Date
        Public Property Create_date() As Date
            Get
                Return m_Create_date
            End Get
            Set(ByVal Value As Date)
                m_Create_date = Value
            End Set
        End Property

        Private m_Create_user_id As Integer
        Public Property Create_user_id() As Integer
            Get
                Return m_Create_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Create_user_id = Value
            End Set
        End Property

        Private m_Update_date As Date
        Public Property Update_date() As Date
            Get
                Return m_Update_date
            End Get
            Set(ByVal Value As Date)
                m_Update_date = Value
            End Set
        End Property

        Private m_Update_user_id As Integer
        Public Property Update_user_id() As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Update_user_id = Value
            End Set
        End Property

        ''' <summary>
        ''' The enum's zero value until assigned.
        ''' </summary>
        Private m_Data_state As Common.Enums.DataState
        Public Property Data_state() As Common.Enums.DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal Value As Common.Enums.DataState)
                m_Data_state = Value
            End Set
        End Property


        ''' <summary>
        ''' Returns 0 whatever the string and date keys hold, since neither fits an Integer id.
        ''' Identity for this record comes from the Yakkakizyun_code and Start_date pair.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return 0
            End Get
        End Property
    End Class


    ''' <summary>
    ''' Pairs a registration code with a document number, both Strings, plus the shared audit
    ''' columns, with no key attribute on either.
    ''' </summary>
    <Serializable(), System.ComponentModel.DataObject()> _
    Public Class YJBunshoNo
        Inherits Model
        Public Sub New()
        End Sub
        Public Sub New(ByVal yb_toroku_code As String, ByVal yb_bunsho_no As String, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As Common.Enums.DataState)

        End Sub

        ''' <summary>
        ''' Starts as Nothing; no length or format check on set.
        ''' </summary>
        Private m_Yb_toroku_code As String
        Public Property Yb_toroku_code() As String
            Get
                Return m_Yb_toroku_code
            End Get
            Set(ByVal Value As String)
                m_Yb_toroku_code = Value
            End Set
        End Property

        ''' <summary>
        ''' Declared as a String, so values keep any leading zeros and are not checked to be
        ''' numeric.
        ''' </summary>
        Private m_Yb_bunsho_no As String
        Public Property Yb_bunsho_no() As String
            Get
                Return m_Yb_bunsho_no
            End Get
            Set(ByVal Value As String)
                m_Yb_bunsho_no = Value
            End Set
        End Property

        ''' <summary>
        ''' Integer default 0 until set.
        ''' </summary>
        Private m_Base_id As Integer
        Public Property Base_id() As Integer
            Get
                Return m_Base_id
            End Get
            Set(ByVal Value As Integer)
                m_Base_id = Value
            End Set
        End Property

        ''' <summary>
        ''' Date.MinValue until set.
        ''' </summary>
        Private m_Create_date As Date
        Public Property Create_date() As Date
            Get
                Return m_Create_date
            End Get
            Set(ByVal Value As Date)
                m_Create_date = Value
            End Set
        End Property

        Private m_Create_user_id As Integer
        Public Property Create_user_id() As Integer
            Get
                Return m_Create_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Create_user_id = Value
            End Set
        End Property

        Private m_Update_date As Date
        Public Property Update_date() As Date
            Get
                Return m_Update_date
            End Get
            Set(ByVal Value As Date)
                m_Update_date = Value
            End Set
        End Property

        Private m_Update_user_id As Integer
        Public Property Update_user_id() As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Update_user_id = Value
            End Set
        End Property

        ''' <summary>
        ''' The enum's zero value until assigned.
        ''' </summary>
        Private m_Data_state As Common.Enums.DataState
        Public Property Data_state() As Common.Enums.DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal Value As Common.Enums.DataState)
                m_Data_state = Value
            End Set
        End Property


        ''' <summary>
        ''' Constant 0 for every instance; compare Yb_toroku_code and Yb_bunsho_no to tell records
        ''' apart.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return 0
            End Get
        End Property
    End Class


    ''' <summary>
    ''' Links one registration code to a receipt code and three further descriptive strings. All
    ''' five are Strings with no key attribute.
    ''' </summary>
    <Serializable(), System.ComponentModel.DataObject()> _
    Public Class YJReceLink
        Inherits Model
        Public Sub New()
        End Sub
        Public Sub New(ByVal yrl_toroku_code As String, ByVal yrl_rece_code As String, ByVal yrl_ippan As String, ByVal yrl_shohin As String, ByVal yrl_kikaku As String, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As Common.Enums.DataState)

        End Sub

        ''' <summary>
        ''' Starts as Nothing; stored as given with no format check.
        ''' </summary>
        Private m_Yrl_toroku_code As String
        Public Property Yrl_toroku_code() As String
            Get
                Return m_Yrl_toroku_code
            End Get
            Set(ByVal Value As String)
                m_Yrl_toroku_code = Value
            End Set
        End Property

        ''' <summary>
        ''' A String stored independently of Yrl_toroku_code. Nothing here enforces one receipt code
        ''' per registration code.
        ''' </summary>
        Private m_Yrl_rece_code As String
        Public Property Yrl_rece_code() As String
            Get
                Return m_Yrl_rece_code
            End Get
            Set(ByVal Value As String)
                m_Yrl_rece_code = Value
            End Set
        End Property

        ''' <summary>
        ''' The three columns from here on are free Strings that the class only stores and returns.
        ''' </summary>
        Private m_Yrl_ippan As String
        Public Property Yrl_ippan() As String
            Get
                Return m_Yrl_ippan
            End Get
            Set(ByVal Value As String)
                m_Yrl_ippan = Value
            End Set
        End Property

        Private m_Yrl_shohin As String
        Public Property Yrl_shohin() As String
            Get
                Return m_Yrl_shohin
            End Get
            Set(ByVal Value As String)
                m_Yrl_shohin = Value
            End Set
        End Property

        Private m_Yrl_kikaku As String
        Public Property Yrl_kikaku() As String
            Get
                Return m_Yrl_kikaku
            End Get
            Set(ByVal Value As String)
                m_Yrl_kikaku = Value
            End Set
        End Property

        ''' <summary>
        ''' Integer default 0 until set.
        ''' </summary>
        Private m_Base_id As Integer
        Public Property Base_id() As Integer
            Get
                Return m_Base_id
            End Get
            Set(ByVal Value As Integer)
                m_Base_id = Value
            End Set
        End Property

        ''' <summary>
        ''' Date.MinValue until set.
        ''' </summary>
        Private m_Create_date As Date
        Public Property Create_date() As Date
            Get
                Return m_Create_date
            End Get
            Set(ByVal Value As Date)
                m_Create_date = Value
            End Set
        End Property

        Private m_Create_user_id As Integer
        Public Property Create_user_id() As Integer
            Get
                Return m_Create_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Create_user_id = Value
            End Set
        End Property

        Private m_Update_date As Date
        Public Property Update_date() As Date
            Get
                Return m_Update_date
            End Get
            Set(ByVal Value As Date)
                m_Update_date = Value
            End Set
        End Property

        Private m_Update_user_id As Integer
        Public Property Update_user_id() As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Update_user_id = Value
            End Set
        End Property

        ''' <summary>
        ''' The enum's zero value until assigned.
        ''' </summary>
        Private m_Data_state As Common.Enums.DataState
        Public Property Data_state() As Common.Enums.DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal Value As Common.Enums.DataState)
                m_Data_state = Value
            End Set
        End Property


        ''' <summary>
        ''' Returns 0 for every instance, like the other string-keyed classes in this file, so
        ''' PrimaryID carries no identity for YJReceLink records.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return 0
            End Get
        End Property
    End Class

End Namespace
