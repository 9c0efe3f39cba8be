' Holds one treatment-check record as private fields. Each field has a public property whose
' getter returns it and whose setter overwrites it, with no validation, conversion or change
' event. The fields form groups: the record and patient keys, a reservation with its check, five
' exam groups (blood, ns, ecg, xp, ct) that each repeat reservation date, reservation time, bring
' date and check staff key, six model dates, two remark strings, and the base, audit and state
' columns. PrimaryID overrides the Common.Model member and reads the same field as
' Treatmentcheck_id, so code holding only a Common.Model still gets this record's key. Because of
' the Serializable attribute, runtime serialization writes the private fields rather than the
' properties, and DataObject marks the class as a data source for design-time data binding.
Imports System
Imports System.ComponentModel

Namespace Models
''' <summary>
''' Treatmentcheckモデルクラス(自動生成)
''' </summary>
<Serializable(), DataObject()> _
Public Class Treatmentcheck
    Inherits Common.Model
    ''' <summary> Treatmentcheck_id </summary>
    Dim m_Treatmentcheck_id As Integer
    ''' <summary> Patient_id </summary>
    Dim m_Patient_id As Integer
    ''' <summary> Reservation_date </summary>
    Dim m_Reservation_date As Date
    ''' <summary> Reservation_time </summary>
    Dim m_Reservation_time As Date
    ''' <summary> Check_date </summary>
    Dim m_Check_date As Date
    ''' <summary> Check_staff_id </summary>
    Dim m_Check_staff_id As Integer
    ''' <summary> Remarks_payment </summary>
    Dim m_Remarks_payment As String
    ''' <summary> Exam_blood_reservation_date </summary>
    Dim m_Exam_blood_reservation_date As Date
    ''' <summary> Exam_blood_reservation_time </summary>
    Dim m_Exam_blood_reservation_time As Date
    ''' <summary> Exam_blood_bring_date </summary>
    Dim m_Exam_blood_bring_date As Date
    ''' <summary> Exam_blood_check_staff_id </summary>
    Dim m_Exam_blood_check_staff_id As Integer
    ''' <summary> Exam_ns_reservation_date </summary>
    Dim m_Exam_ns_reservation_date As Date
    ''' <summary> Exam_ns_reservation_time </summary>
    Dim m_Exam_ns_reservation_time As Date
    ''' <summary> Exam_ns_bring_date </summary>
    Dim m_Exam_ns_bring_date As Date
    ''' <summary> Exam_ns_check_staff_id </summary>
    Dim m_Exam_ns_check_staff_id As Integer
    ''' <summary> Exam_ecg_reservation_date </summary>
    Dim m_Exam_ecg_reservation_date As Date
    ''' <summary> Exam_ecg_reservation_time </summary>
    Dim m_Exam_ecg_reservation_time As Date
    ''' <summary> Exam_ecg_bring_date </summary>
    Dim m_Exam_ecg_bring_date As Date
    ''' <summary> Exam_ecg_check_staff_id </summary>
    Dim m_Exam_ecg_check_staff_id As Integer
    ''' <summary> Exam_xp_reservation_date </summary>
    Dim m_Exam_xp_reservation_date As Date
    ''' <summary> Exam_xp_reservation_time </summary>
    Dim m_Exam_xp_reservation_time As Date
    ''' <summary> Exam_xp_bring_date </summary>
    Dim m_Exam_xp_bring_date As Date
    ''' <summary> Exam_xp_check_staff_id </summary>
    Dim m_Exam_xp_check_staff_id As Integer
    ''' <summary> Exam_ct_reservation_date </summary>
    Dim m_Exam_ct_reservation_date As Date
    ''' <summary> Exam_ct_reservation_time </summary>
    Dim m_Exam_ct_reservation_time As Date
    ''' <summary> Exam_ct_bring_date </summary>
    Dim m_Exam_ct_bring_date As Date
    ''' <summary> Exam_ct_check_staff_id </summary>
    Dim m_Exam_ct_check_staff_id As Integer
    ''' <summary> Model_requested_date </summary>
    Dim m_Model_requested_date As Date
    ''' <summary> Model_estimated_arrival_date </summary>
    Dim m_Model_estimated_arrival_date As Date
    ''' <summary> Model_arrival_date </summary>
    Dim m_Model_arrival_date As Date
    ''' <summary> Model_create_date </summary>
    Dim m_Model_create_date As Date
    ''' <summary> Model_korea_requested_date </summary>
    Dim m_Model_korea_requested_date As Date
    ''' <summary> Model_arrival_date_2 </summary>
    Dim m_Model_arrival_date_2 As Date
    ''' <summary> Remarks </summary>
    Dim m_Remarks As String
    ''' <summary> Base_id </summary>
    Dim m_Base_id As Integer
    ''' <summary> Create_date </summary>
    Dim m_Create_date As Date
    ''' <summary> Create_user_id </summary>
    Dim m_Create_user_id As Integer
    ''' <summary> Update_date </summary>
    Dim m_Update_date As Date
    ''' <summary> Update_user_id </summary>
    Dim m_Update_user_id As Integer
    ''' <summary> Data_state </summary>
    Dim m_Data_state As Integer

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
ByVal treatmentcheck_id As Integer, _
ByVal patient_id As Integer, _
ByVal reservation_date As Date, _
ByVal reservation_time As Date, _
ByVal check_date As Date, _
ByVal check_staff_id As Integer, _
ByVal remarks_payment As String, _
ByVal exam_blood_reservation_date As Date, _
ByVal exam_blood_reservation_time As Date, _
ByVal exam_blood_bring_date As Date, _
ByVal exam_blood_check_staff_id As Integer, _
ByVal exam_ns_reservation_date As Date, _
ByVal exam_ns_reservation_time As Date, _
ByVal exam_ns_bring_date As Date, _
ByVal exam_ns_check_staff_id As Integer, _
ByVal exam_ecg_reservation_date As Date, _
ByVal exam_ecg_reservation_time As Date, _
ByVal exam_ecg_bring_date As Date, _
ByVal exam_ecg_check_staff_id As Integer, _
ByVal exam_xp_reservation_date As Date, _
ByVal exam_xp_reservation_time As Date, _
ByVal exam_xp_bring_date As Date, _
ByVal exam_xp_check_staff_id As Integer, _
ByVal exam_ct_reservation_date As Date, _
ByVal exam_ct_reservation_time As Date, _
ByVal exam_ct_bring_date As Date, _
ByVal exam_ct_check_staff_id As Integer, _
ByVal model_requested_date As Date, _
ByVal model_estimated_arrival_date As Date, _
ByVal model_arrival_date As Date, _
ByVal model_create_date As Date, _
ByVal model_korea_requested_date As Date, _
ByVal model_arrival_date_2 As Date, _
ByVal remarks As String, _
ByVal base_id As Integer, _
ByVal create_date As Date, _
ByVal create_user_id As Integer, _
ByVal update_date As Date, _
ByVal update_user_id As Integer, _
ByVal data_state As Integer         _
)
    End Sub
#End Region

#Region "【Model Property】"
    ''' <summary> Treatmentcheck_id </summary>
    <System.ComponentModel.DataObjectFieldAttribute(True, True, False)> _
    Public Property Treatmentcheck_id() As Integer
        Get
            ' The DataObjectFieldAttribute on this property tells data-binding tools it is the
            ' primary key, an identity and not nullable. The getter returns 0 until something
            ' assigns the field, because an unassigned Integer field starts at 0.
            Return m_Treatmentcheck_id
        End Get
        Set(ByVal Value As Integer)
            ' Any Integer is accepted, including 0 and negatives. PrimaryID reads this same field,
            ' so whatever is stored here is also what generic code sees as the key.
            m_Treatmentcheck_id = Value
        End Set
    End Property
    ''' <summary> Patient_id </summary>
    Public Property Patient_id() As Integer
        Get
            ' Patient key kept as a bare Integer. This class neither loads nor checks the
            ' referenced patient, and an unset value reads as 0.
            Return m_Patient_id
        End Get
        Set(ByVal Value As Integer)
            m_Patient_id = Value
        End Set
    End Property
    ''' <summary> Reservation_date </summary>
    Public Property Reservation_date() As Date
        Get
            ' Date is a value type, so an unset reservation date reads as Date.MinValue
            ' (0001-01-01 00:00:00) rather than as a null. Code that must recognise "not entered"
            ' has to test for that value.
            Return m_Reservation_date
        End Get
        Set(ByVal Value As Date)
            ' The setter keeps the time portion of whatever Date it is given; nothing truncates it
            ' to midnight.
            m_Reservation_date = Value
        End Set
    End Property
    ''' <summary> Reservation_time </summary>
    Public Property Reservation_time() As Date
        Get
            ' The reservation time lives in a Date of its own, separate from Reservation_date. The
            ' getter returns both date and time parts exactly as assigned, so a reader who wants
            ' only the clock time takes its TimeOfDay.
            Return m_Reservation_time
        End Get
        Set(ByVal Value As Date)
            m_Reservation_time = Value
        End Set
    End Property
    ''' <summary> Check_date </summary>
    Public Property Check_date() As Date
        Get
            ' Set independently of the reservation fields; no rule here requires the check date to
            ' fall on or after Reservation_date.
            Return m_Check_date
        End Get
        Set(ByVal Value As Date)
            m_Check_date = Value
        End Set
    End Property
    ''' <summary> Check_staff_id </summary>
    Public Property Check_staff_id() As Integer
        Get
            ' Staff key as a plain Integer, 0 while unset, and not checked against any staff list.
            Return m_Check_staff_id
        End Get
        Set(ByVal Value As Integer)
            m_Check_staff_id = Value
        End Set
    End Property
    ''' <summary> Remarks_payment </summary>
    Public Property Remarks_payment() As String
        Get
            ' A String field starts as Nothing rather than an empty string, so callers should
            ' guard before calling string methods on the result.
            Return m_Remarks_payment
        End Get
        Set(ByVal Value As String)
            ' Nothing, empty and very long strings are all stored as given; no trimming or length
            ' limit is applied here.
            m_Remarks_payment = Value
        End Set
    End Property
    ''' <summary> Exam_blood_reservation_date </summary>
    Public Property Exam_blood_reservation_date() As Date
        Get
            ' First of five exam groups that share one layout: reservation date, reservation time,
            ' bring date and check staff key. The field declarations and the constructor
            ' parameters list the groups in the same order, so a field added to one group belongs
            ' at the matching position in each list.
            Return m_Exam_blood_reservation_date
        End Get
        Set(ByVal Value As Date)
            m_Exam_blood_reservation_date = Value
        End Set
    End Property
    ''' <summary> Exam_blood_reservation_time </summary>
    Public Property Exam_blood_reservation_time() As Date
        Get
            ' Like Reservation_time, this time is a separate Date, and the class never combines it
            ' with Exam_blood_reservation_date.
            Return m_Exam_blood_reservation_time
        End Get
        Set(ByVal Value As Date)
            m_Exam_blood_reservation_time = Value
        End Set
    End Property
    ''' <summary> Exam_blood_bring_date </summary>
    Public Property Exam_blood_bring_date() As Date
        Get
            ' Reads as Date.MinValue until set; nothing requires it to fall on or after the blood
            ' reservation date.
            Return m_Exam_blood_bring_date
        End Get
        Set(ByVal Value As Date)
            m_Exam_blood_bring_date = Value
        End Set
    End Property
    ''' <summary> Exam_blood_check_staff_id </summary>
    Public Property Exam_blood_check_staff_id() As Integer
        Get
            ' The blood group's staff key is separate from Check_staff_id; setting one leaves the
            ' other unchanged.
            Return m_Exam_blood_check_staff_id
        End Get
        Set(ByVal Value As Integer)
            m_Exam_blood_check_staff_id = Value
        End Set
    End Property
    ''' <summary> Exam_ns_reservation_date </summary>
    Public Property Exam_ns_reservation_date() As Date
        Get
            ' Each exam group keeps its own fields, so assigning an ns reservation has no effect
            ' on the blood, ecg, xp or ct groups.
            Return m_Exam_ns_reservation_date
        End Get
        Set(ByVal Value As Date)
            m_Exam_ns_reservation_date = Value
        End Set
    End Property
    ''' <summary> Exam_ns_reservation_time </summary>
    Public Property Exam_ns_reservation_time() As Date
        Get
            ' Same Date-as-time pattern as the other reservation times; the value is returned
            ' exactly as assigned, with no date part stripped.
            Return m_Exam_ns_reservation_time
        End Get
        Set(ByVal Value As Date)
            m_Exam_ns_reservation_time = Value
        End Set
    End Property
    ''' <summary> Exam_ns_bring_date </summary>
    Public Property Exam_ns_bring_date() As Date
        Get
            ' Reads as Date.MinValue until a bring date is assigned.
            Return m_Exam_ns_bring_date
        End Get
        Set(ByVal Value As Date)
            m_Exam_ns_bring_date = Value
        End Set
    End Property
    ''' <summary> Exam_ns_check_staff_id </summary>
    Public Property Exam_ns_check_staff_id() As Integer
        Get
            ' Integer staff key for the ns group, 0 when unset.
            Return m_Exam_ns_check_staff_id
        End Get
        Set(ByVal Value As Integer)
            m_Exam_ns_check_staff_id = Value
        End Set
    End Property
    ''' <summary> Exam_ecg_reservation_date </summary>
    Public Property Exam_ecg_reservation_date() As Date
        Get
            ' The ecg group repeats the same four-field layout, and its getters and setters behave
            ' exactly like the blood group's.
            Return m_Exam_ecg_reservation_date
        End Get
        Set(ByVal Value As Date)
            m_Exam_ecg_reservation_date = Value
        End Set
    End Property
    ''' <summary> Exam_ecg_reservation_time </summary>
    Public Property Exam_ecg_reservation_time() As Date
        Get
            ' Separate Date holding the time of day, returned as set.
            Return m_Exam_ecg_reservation_time
        End Get
        Set(ByVal Value As Date)
            m_Exam_ecg_reservation_time = Value
        End Set
    End Property
    ''' <summary> Exam_ecg_bring_date </summary>
    Public Property Exam_ecg_bring_date() As Date
        Get
            ' No check that this bring date follows Exam_ecg_reservation_date.
            Return m_Exam_ecg_bring_date
        End Get
        Set(ByVal Value As Date)
            m_Exam_ecg_bring_date = Value
        End Set
    End Property
    ''' <summary> Exam_ecg_check_staff_id </summary>
    Public Property Exam_ecg_check_staff_id() As Integer
        Get
            ' Staff key, independent of the other groups' staff keys.
            Return m_Exam_ecg_check_staff_id
        End Get
        Set(ByVal Value As Integer)
            m_Exam_ecg_check_staff_id = Value
        End Set
    End Property
    ''' <summary> Exam_xp_reservation_date </summary>
    Public Property Exam_xp_reservation_date() As Date
        Get
            ' The xp group follows the same layout: unset dates read as Date.MinValue and an unset
            ' staff key as 0.
            Return m_Exam_xp_reservation_date
        End Get
        Set(ByVal Value As Date)
            m_Exam_xp_reservation_date = Value
        End Set
    End Property
    ''' <summary> Exam_xp_reservation_time </summary>
    Public Property Exam_xp_reservation_time() As Date
        Get
            ' Time kept as a full Date and left untouched by the setter.
            Return m_Exam_xp_reservation_time
        End Get
        Set(ByVal Value As Date)
            m_Exam_xp_reservation_time = Value
        End Set
    End Property
    ''' <summary> Exam_xp_bring_date </summary>
    Public Property Exam_xp_bring_date() As Date
        Get
            ' Stored as given, with no ordering rule against the xp reservation.
            Return m_Exam_xp_bring_date
        End Get
        Set(ByVal Value As Date)
            m_Exam_xp_bring_date = Value
        End Set
    End Property
    ''' <summary> Exam_xp_check_staff_id </summary>
    Public Property Exam_xp_check_staff_id() As Integer
        Get
            ' Plain Integer staff key for the xp group.
            Return m_Exam_xp_check_staff_id
        End Get
        Set(ByVal Value As Integer)
            m_Exam_xp_check_staff_id = Value
        End Set
    End Property
    ''' <summary> Exam_ct_reservation_date </summary>
    Public Property Exam_ct_reservation_date() As Date
        Get
            ' Last exam group, ct, with the same four fields as the others.
            Return m_Exam_ct_reservation_date
        End Get
        Set(ByVal Value As Date)
            m_Exam_ct_reservation_date = Value
        End Set
    End Property
    ''' <summary> Exam_ct_reservation_time </summary>
    Public Property Exam_ct_reservation_time() As Date
        Get
            ' Separate Date holding the reserved time for the ct group.
            Return m_Exam_ct_reservation_time
        End Get
        Set(ByVal Value As Date)
            m_Exam_ct_reservation_time = Value
        End Set
    End Property
    ''' <summary> Exam_ct_bring_date </summary>
    Public Property Exam_ct_bring_date() As Date
        Get
            ' Unset value is Date.MinValue.
            Return m_Exam_ct_bring_date
        End Get
        Set(ByVal Value As Date)
            m_Exam_ct_bring_date = Value
        End Set
    End Property
    ''' <summary> Exam_ct_check_staff_id </summary>
    Public Property Exam_ct_check_staff_id() As Integer
        Get
            ' Staff key for the ct group, 0 while unset.
            Return m_Exam_ct_check_staff_id
        End Get
        Set(ByVal Value As Integer)
            m_Exam_ct_check_staff_id = Value
        End Set
    End Property
    ''' <summary> Model_requested_date </summary>
    Public Property Model_requested_date() As Date
        Get
            ' First of six model dates. None is derived from another, and the setters impose no
            ' order such as requested before arrival.
            Return m_Model_requested_date
        End Get
        Set(ByVal Value As Date)
            m_Model_requested_date = Value
        End Set
    End Property
    ''' <summary> Model_estimated_arrival_date </summary>
    Public Property Model_estimated_arrival_date() As Date
        Get
            ' An estimated date held alongside the actual arrival date; setting either does not
            ' touch the other.
            Return m_Model_estimated_arrival_date
        End Get
        Set(ByVal Value As Date)
            m_Model_estimated_arrival_date = Value
        End Set
    End Property
    ''' <summary> Model_arrival_date </summary>
    Public Property Model_arrival_date() As Date
        Get
            ' Model_arrival_date and Model_arrival_date_2 are two separate fields, so a value
            ' written here is not copied into the second one.
            Return m_Model_arrival_date
        End Get
        Set(ByVal Value As Date)
            m_Model_arrival_date = Value
        End Set
    End Property
    ''' <summary> Model_create_date </summary>
    Public Property Model_create_date() As Date
        Get
            ' Model_create_date is a different field from the audit Create_date further down, and
            ' the two are set separately.
            Return m_Model_create_date
        End Get
        Set(ByVal Value As Date)
            m_Model_create_date = Value
        End Set
    End Property
    ''' <summary> Model_korea_requested_date </summary>
    Public Property Model_korea_requested_date() As Date
        Get
            ' Independent of Model_requested_date; the two can hold different values or both stay
            ' at Date.MinValue.
            Return m_Model_korea_requested_date
        End Get
        Set(ByVal Value As Date)
            m_Model_korea_requested_date = Value
        End Set
    End Property
    ''' <summary> Model_arrival_date_2 </summary>
    Public Property Model_arrival_date_2() As Date
        Get
            ' Second arrival date, read and written only through this property.
            Return m_Model_arrival_date_2
        End Get
        Set(ByVal Value As Date)
            m_Model_arrival_date_2 = Value
        End Set
    End Property
    ''' <summary> Remarks </summary>
    Public Property Remarks() As String
        Get
            ' Free-text remark kept apart from Remarks_payment; both start as Nothing.
            Return m_Remarks
        End Get
        Set(ByVal Value As String)
            m_Remarks = Value
        End Set
    End Property
    ''' <summary> Base_id </summary>
    Public Property Base_id() As Integer
        Get
            ' Base key as an Integer; the class does not restrict it, and 0 is the unset value.
            Return m_Base_id
        End Get
        Set(ByVal Value As Integer)
            m_Base_id = Value
        End Set
    End Property
    ''' <summary> Create_date </summary>
    Public Property Create_date() As Date
        Get
            ' Nothing in this class fills in the creation timestamp; it stays Date.MinValue until
            ' a caller assigns it.
            Return m_Create_date
        End Get
        Set(ByVal Value As Date)
            m_Create_date = Value
        End Set
    End Property
    ''' <summary> Create_user_id </summary>
    Public Property Create_user_id() As Integer
        Get
            ' Creating user's key, 0 until set.
            Return m_Create_user_id
        End Get
        Set(ByVal Value As Integer)
            m_Create_user_id = Value
        End Set
    End Property
    ''' <summary> Update_date </summary>
    Public Property Update_date() As Date
        Get
            ' Not refreshed automatically when other properties change; it holds only what was
            ' last assigned.
            Return m_Update_date
        End Get
        Set(ByVal Value As Date)
            m_Update_date = Value
        End Set
    End Property
    ''' <summary> Update_user_id </summary>
    Public Property Update_user_id() As Integer
        Get
            ' Updating user's key, stored as given.
            Return m_Update_user_id
        End Get
        Set(ByVal Value As Integer)
            m_Update_user_id = Value
        End Set
    End Property
    ''' <summary> Data_state </summary>
    Public Property Data_state() As Integer
        Get
            ' Typed here as a plain Integer, while every other model in this folder that has a
            ' Data_state uses the DataState enum. Passing values between them needs an explicit
            ' conversion when Option Strict is on.
            Return m_Data_state
        End Get
        Set(ByVal Value As Integer)
            m_Data_state = Value
        End Set
    End Property
    ''' <summary> PrimaryIDを取得 </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            ' Read-only override of the base-class key. It reads m_Treatmentcheck_id directly, so
            ' it always matches the Treatmentcheck_id property and changes whenever that property
            ' is set.
            Return m_Treatmentcheck_id
        End Get
    End Property
#End Region

End Class

End Namespace
