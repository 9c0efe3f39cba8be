' Holds one flat, serializable record that combines a patient's primary insurance with four
' numbered public-money slots, plus facility, audit and record-state fields. Every property is a
' plain get/set over a private m_ field with no validation or conversion, so a value is read back
' exactly as a caller set it. The class derives from Common.Model and supplies its key through the
' overriding PrimaryID, which reads the same field as Insurance_combi_id. Attributes mark the type
' for serialization and for data-binding tools, with Insurance_combi_id flagged as the key column.
Option Strict On
Option Explicit On

Imports System.ComponentModel
Imports FENDAZA.Common

Namespace Models

''' <summary>
''' Binary serialization stores the private m_ fields rather than the properties, so renaming or
''' retyping a field changes the serialized form, and data saved earlier may no longer load.
''' </summary>
<System.Serializable()> _
<DataObject()> _
Public Class Insurance_combi_view
    Inherits Common.Model

    ''' <summary>
    ''' Backing field shared by two readers: the Insurance_combi_id property and the PrimaryID
    ''' override both return it, so setting either path updates the key that base-class code sees.
    ''' </summary>
    Private m_Insurance_combi_id As Integer  '連番
    ''' <summary>
    ''' The attribute arguments flag this property as the primary key, as an identity value
    ''' generated by the database, and as not nullable, which tells binding tools not to expect it
    ''' from user input on insert.
    ''' </summary>
    <DataObjectField(True, True, False)> _
    Public Property Insurance_combi_id As Integer
        Get
            Return m_Insurance_combi_id
        End Get
        Set(ByVal value As Integer)
            m_Insurance_combi_id = value
        End Set
    End Property

    Private m_Patient_id As Integer  '患者ID
    Public Property Patient_id As Integer
        Get
            Return m_Patient_id
        End Get
        Set(ByVal value As Integer)
            m_Patient_id = value
        End Set
    End Property

    Private m_Medical_no As String  '診察券番号
    Public Property Medical_no As String
        Get
            Return m_Medical_no
        End Get
        Set(ByVal value As String)
            m_Medical_no = value
        End Set
    End Property

    ''' <summary>
    ''' Defaults to 0 until assigned; nothing here checks that the sequence is unique for a patient.
    ''' </summary>
    Private m_Insurance_combi_seq As Integer
    Public Property Insurance_combi_seq As Integer
        Get
            Return m_Insurance_combi_seq
        End Get
        Set(ByVal value As Integer)
            m_Insurance_combi_seq = value
        End Set
    End Property

    ''' <summary>
    ''' Starts the block of Primary_ fields, which together carry a flattened copy of one insurance
    ''' record; nothing in this class keeps them consistent with the id stored here.
    ''' </summary>
    Private m_Primary_patient_insurance_id As Integer  '保険ＩＤ
    Public Property Primary_patient_insurance_id As Integer
        Get
            Return m_Primary_patient_insurance_id
        End Get
        Set(ByVal value As Integer)
            m_Primary_patient_insurance_id = value
        End Set
    End Property

    Private m_Primary_insurance_no As String
    Public Property Primary_insurance_no As String
        Get
            Return m_Primary_insurance_no
        End Get
        Set(ByVal value As String)
            m_Primary_insurance_no = value
        End Set
    End Property

    Private m_Primary_insurer_no As String
    Public Property Primary_insurer_no As String
        Get
            Return m_Primary_insurer_no
        End Get
        Set(ByVal value As String)
            m_Primary_insurer_no = value
        End Set
    End Property


    Private m_Primary_insurer_first_name As String
    Public Property Primary_insurer_first_name As String
        Get
            Return m_Primary_insurer_first_name
        End Get
        Set(ByVal value As String)
            m_Primary_insurer_first_name = value
        End Set
    End Property


    Private m_Primary_insurer_last_name As String
    Public Property Primary_insurer_last_name As String
        Get
            Return m_Primary_insurer_last_name
        End Get
        Set(ByVal value As String)
            m_Primary_insurer_last_name = value
        End Set
    End Property


    Private m_Primary_family As String
    Public Property Primary_family As String
        Get
            Return m_Primary_family
        End Get
        Set(ByVal value As String)
            m_Primary_family = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as a whole Integer, so a fractional value cannot be held, and an unset rate reads as
    ''' 0 rather than as missing.
    ''' </summary>
    Private m_Primary_rate As Integer
    Public Property Primary_rate As Integer
        Get
            Return m_Primary_rate
        End Get
        Set(ByVal value As Integer)
            m_Primary_rate = value
        End Set
    End Property

    Private m_Primary_insurance_code As String
    Public Property Primary_insurance_code As String
        Get
            Return m_Primary_insurance_code
        End Get
        Set(ByVal value As String)
            m_Primary_insurance_code = value
        End Set
    End Property

    Private m_Primary_insurance_num As String
    Public Property Primary_insurance_num As String
        Get
            Return m_Primary_insurance_num
        End Get
        Set(ByVal value As String)
            m_Primary_insurance_num = value
        End Set
    End Property
    ''' <summary>
    ''' Slot 1 of four public-money slots; each slot has the same seven fields (id, public number,
    ''' payment, burden number, recipient number, rate, upper amount), tied together only by the
    ''' trailing digit.
    ''' </summary>
    Private m_Patient_public_money_id1 As Integer
    Private m_Public_no1 As String
    Private m_Payment1 As String
    Private m_Burden_no1 As String
    Private m_Recipient_no1 As String
    Private m_Rate1 As Integer
    Private m_Upper_amount1 As Integer
    ''' <summary>
    ''' An unused slot is recognisable only by defaults: its Integers read 0 and its Strings read
    ''' Nothing, so a caller must test for those values itself.
    ''' </summary>
    Public Property Patient_public_money_id1 As Integer
        Get
            Return m_Patient_public_money_id1
        End Get
        Set(ByVal value As Integer)
            m_Patient_public_money_id1 = value
        End Set
    End Property
    Public Property Public_no1 As String
        Get
            Return m_Public_no1
        End Get
        Set(ByVal value As String)
            m_Public_no1 = value
        End Set
    End Property
    Public Property Payment1 As String
        Get
            Return m_Payment1
        End Get
        Set(ByVal value As String)
            m_Payment1 = value
        End Set
    End Property
    Public Property Burden_no1 As String
        Get
            Return m_Burden_no1
        End Get
        Set(ByVal value As String)
            m_Burden_no1 = value
        End Set
    End Property
    Public Property Recipient_no1 As String
        Get
            Return m_Recipient_no1
        End Get
        Set(ByVal value As String)
            m_Recipient_no1 = value
        End Set
    End Property

    ''' <summary>
    ''' Whole-number rate for slot 1, independent of Primary_rate; no code here combines or compares
    ''' them.
    ''' </summary>
    Public Property Rate1 As Integer
        Get
            Return m_Rate1
        End Get
        Set(ByVal value As Integer)
            m_Rate1 = value
        End Set
    End Property

    ''' <summary>
    ''' Integer cap for slot 1; 0 is the default, so an unset cap cannot be told apart from a cap of
    ''' zero.
    ''' </summary>
    Public Property Upper_amount1 As Integer
        Get
            Return m_Upper_amount1
        End Get
        Set(ByVal value As Integer)
            m_Upper_amount1 = value
        End Set
    End Property
    ''' <summary>
    ''' Slot 2 repeats slot 1's layout exactly; a change to one slot's members must be mirrored in
    ''' all four slots and in the constructor parameters.
    ''' </summary>
    Private m_Patient_public_money_id2 As Integer
    Private m_Public_no2 As String
    Private m_Payment2 As String
    Private m_Burden_no2 As String
    Private m_Recipient_no2 As String
    Private m_Rate2 As Integer
    Private m_Upper_amount2 As Integer

    ''' <summary>
    ''' Reads 0 when slot 2 is empty, as with every slot's id.
    ''' </summary>
    Public Property Patient_public_money_id2 As Integer
        Get
            Return m_Patient_public_money_id2
        End Get
        Set(ByVal value As Integer)
            m_Patient_public_money_id2 = value
        End Set
    End Property
    Public Property Public_no2 As String
        Get
            Return m_Public_no2
        End Get
        Set(ByVal value As String)
            m_Public_no2 = value
        End Set
    End Property
    Public Property Payment2 As String
        Get
            Return m_Payment2
        End Get
        Set(ByVal value As String)
            m_Payment2 = value
        End Set
    End Property
    Public Property Burden_no2 As String
        Get
            Return m_Burden_no2
        End Get
        Set(ByVal value As String)
            m_Burden_no2 = value
        End Set
    End Property
    Public Property Recipient_no2 As String
        Get
            Return m_Recipient_no2
        End Get
        Set(ByVal value As String)
            m_Recipient_no2 = value
        End Set
    End Property
    Public Property Rate2 As Integer
        Get
            Return m_Rate2
        End Get
        Set(ByVal value As Integer)
            m_Rate2 = value
        End Set
    End Property

    Public Property Upper_amount2 As Integer
        Get
            Return m_Upper_amount2
        End Get
        Set(ByVal value As Integer)
            m_Upper_amount2 = value
        End Set
    End Property
    ''' <summary>
    ''' Slot 3, same seven-field layout as slots 1 and 2.
    ''' </summary>
    Private m_Patient_public_money_id3 As Integer
    Private m_Public_no3 As String
    Private m_Payment3 As String
    Private m_Burden_no3 As String
    Private m_Recipient_no3 As String
    Private m_Rate3 As Integer
    Private m_Upper_amount3 As Integer
    Public Property Patient_public_money_id3 As Integer
        Get
            Return m_Patient_public_money_id3
        End Get
        Set(ByVal value As Integer)
            m_Patient_public_money_id3 = value
        End Set
    End Property
    Public Property Public_no3 As String
        Get
            Return m_Public_no3
        End Get
        Set(ByVal value As String)
            m_Public_no3 = value
        End Set
    End Property
    Public Property Payment3 As String
        Get
            Return m_Payment3
        End Get
        Set(ByVal value As String)
            m_Payment3 = value
        End Set
    End Property
    Public Property Burden_no3 As String
        Get
            Return m_Burden_no3
        End Get
        Set(ByVal value As String)
            m_Burden_no3 = value
        End Set
    End Property
    Public Property Recipient_no3 As String
        Get
            Return m_Recipient_no3
        End Get
        Set(ByVal value As String)
            m_Recipient_no3 = value
        End Set
    End Property
    Public Property Rate3 As Integer
        Get
            Return m_Rate3
        End Get
        Set(ByVal value As Integer)
            m_Rate3 = value
        End Set
    End Property

    Public Property Upper_amount3 As Integer
        Get
            Return m_Upper_amount3
        End Get
        Set(ByVal value As Integer)
            m_Upper_amount3 = value
        End Set
    End Property

    ''' <summary>
    ''' Slot 4, the last slot; a fifth would need new fields, properties and constructor parameters,
    ''' since the slots are not held in a collection.
    ''' </summary>
    Private m_Patient_public_money_id4 As Integer
    Private m_Public_no4 As String
    Private m_Payment4 As String
    Private m_Burden_no4 As String
    Private m_Recipient_no4 As String
    Private m_Rate4 As Integer
    Private m_Upper_amount4 As Integer

    Public Property Patient_public_money_id4 As Integer
        Get
            Return m_Patient_public_money_id4
        End Get
        Set(ByVal value As Integer)
            m_Patient_public_money_id4 = value
        End Set
    End Property
    Public Property Public_no4 As String
        Get
            Return m_Public_no4
        End Get
        Set(ByVal value As String)
            m_Public_no4 = value
        End Set
    End Property
    Public Property Payment4 As String
        Get
            Return m_Payment4
        End Get
        Set(ByVal value As String)
            m_Payment4 = value
        End Set
    End Property
    Public Property Burden_no4 As String
        Get
            Return m_Burden_no4
        End Get
        Set(ByVal value As String)
            m_Burden_no4 = value
        End Set
    End Property
    Public Property Recipient_no4 As String
        Get
            Return m_Recipient_no4
        End Get
        Set(ByVal value As String)
            m_Recipient_no4 = value
        End Set
    End Property
    Public Property Rate4 As Integer
        Get
            Return m_Rate4
        End Get
        Set(ByVal value As Integer)
            m_Rate4 = value
        End Set
    End Property

    Public Property Upper_amount4 As Integer
        Get
            Return m_Upper_amount4
        End Get
        Set(ByVal value As Integer)
            m_Upper_amount4 = value
        End Set
    End Property

    ''' <summary>
    ''' Enum defaults to its zero value when unassigned, whether or not the enum declares a member
    ''' with value 0.
    ''' </summary>
    Private m_Insurance_kind As FENDAZA.Common.EnumsReceipt.InsuranceKind  '種類
    Public Property Insurance_kind As FENDAZA.Common.EnumsReceipt.InsuranceKind
        Get
            Return m_Insurance_kind
        End Get
        Set(ByVal value As FENDAZA.Common.EnumsReceipt.InsuranceKind)
            m_Insurance_kind = value
        End Set
    End Property

    ''' <summary>
    ''' Plain Integer with no link to any other field in this class; defaults to 0.
    ''' </summary>
    Private m_Base_id As Integer  '医疗机构ID
    Public Property Base_id As Integer
        Get
            Return m_Base_id
        End Get
        Set(ByVal value As Integer)
            m_Base_id = value
        End Set
    End Property

    ''' <summary>
    ''' DateTime and the Date used by the property are the same .NET type, so no conversion happens;
    ''' an unset value reads as DateTime.MinValue.
    ''' </summary>
    Private m_Create_date As DateTime '作成日
    Public Property Create_date As Date
        Get
            Return m_Create_date
        End Get
        Set(ByVal value As Date)
            m_Create_date = value
        End Set
    End Property

    ''' <summary>
    ''' Audit user id; reads 0 if the caller never sets it.
    ''' </summary>
    Private m_Create_user_id As Integer  '作成者
    Public Property Create_user_id As Integer
        Get
            Return m_Create_user_id
        End Get
        Set(ByVal value As Integer)
            m_Create_user_id = value
        End Set
    End Property

    ''' <summary>
    ''' Same DateTime/Date pairing as Create_date; this class never sets it automatically, so
    ''' callers must update it on each change.
    ''' </summary>
    Private m_Update_date As DateTime '更新日
    Public Property Update_date As Date
        Get
            Return m_Update_date
        End Get
        Set(ByVal value As Date)
            m_Update_date = value
        End Set
    End Property

    Private m_Update_user_id As Integer  '更新者
    Public Property Update_user_id As Integer
        Get
            Return m_Update_user_id
        End Get
        Set(ByVal value As Integer)
            m_Update_user_id = value
        End Set
    End Property

    ''' <summary>
    ''' Defaults to the enum's zero value when unassigned; callers decide which state a record
    ''' carries.
    ''' </summary>
    Private m_Data_state As Common.Enums.DataState 'レコード状態
    Public Property Data_state As Common.Enums.DataState
        Get
            Return m_Data_state
        End Get
        Set(ByVal value As Common.Enums.DataState)
            m_Data_state = value
        End Set
    End Property

    ''' <summary>
    ''' Overrides the base-class key so that code working only with Common.Model can read the id; it
    ''' is read-only, and the key can only be changed through Insurance_combi_id.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID As Integer
        Get
            Return m_Insurance_combi_id
        End Get
    End Property

    ''' <summary>
    ''' A parameterless constructor lets serializers and data-binding code create an instance first
    ''' and then fill it through the property setters.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Parameters follow the property declaration order: identity and patient data, the Primary_
    ''' block, slots 1 to 4 each with their seven members in the same order, then kind, facility,
    ''' audit fields and state. Positional callers must match that order exactly.
    ''' </summary>
    Public Sub New(ByVal insurance_combi_id As Integer, _
              ByVal patient_id As Integer, _
              ByVal medical_no As String, _
              ByVal insurance_combi_seq As Integer, _
              ByVal primary_patient_insurance_id As Integer, _
              ByVal primary_insurance_no As String, _
              ByVal primary_insurer_no As String, _
              ByVal primary_insurer_first_name As String, _
              ByVal primary_insurer_last_name As String, _
              ByVal primary_family As String, _
              ByVal primary_rate As Integer, _
              ByVal primary_insurance_code As String, _
              ByVal primary_insurance_num As String, _
              ByVal patient_public_money_id1 As Integer, _
              ByVal public_no1 As String, _
              ByVal payment1 As String, _
              ByVal burden_no1 As String, _
              ByVal recipient_no1 As String, _
              ByVal rate1 As Integer, _
              ByVal upper_amount1 As Integer, _
              ByVal patient_public_money_id2 As Integer, _
              ByVal public_no2 As String, _
              ByVal payment2 As String, _
              ByVal burden_no2 As String, _
              ByVal recipient_no2 As String, _
              ByVal rate2 As Integer, _
              ByVal upper_amount2 As Integer, _
              ByVal patient_public_money_id3 As Integer, _
              ByVal public_no3 As String, _
              ByVal payment3 As String, _
              ByVal burden_no3 As String, _
              ByVal recipient_no3 As String, _
              ByVal rate3 As Integer, _
              ByVal upper_amount3 As Integer, _
              ByVal patient_public_money_id4 As Integer, _
              ByVal public_no4 As String, _
              ByVal payment4 As String, _
              ByVal burden_no4 As String, _
              ByVal recipient_no4 As String, _
              ByVal rate4 As Integer, _
              ByVal upper_amount4 As Integer, _
              ByVal insurance_kind As FENDAZA.Common.EnumsReceipt.InsuranceKind, _
              ByVal base_id As Integer, _
              ByVal create_date As Date, _
              ByVal create_user_id As Integer, _
              ByVal update_date As Date, _
              ByVal update_user_id As Integer, _
              ByVal data_state As FENDAZA.Common.Enums.DataState)
        MyBase.New()
    End Sub
End Class
End Namespace
