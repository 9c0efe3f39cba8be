Imports System
Imports FENDAZA.Common
Imports System.ComponentModel

Namespace Models
    ''' <summary>
    ''' One row of the appointment search: an appointment, the patient's details and one booked
    ''' treatment line, flattened into a single object. Binary serialization copies every field, so
    ''' any field added here must be of a serializable type or be marked NonSerialized.
    ''' </summary>
    <Serializable()> _
    <DataObject()> _
    Public Class Reservation_search_view_and_Reservation_line_search_view
        Inherits Common.Model

#Region " Variables "
        ''' <summary>
        ''' Value-type fields start as their type's default (0, False, the enum member with value 0,
        ''' DateTime.MinValue). String fields start as Nothing. Readers should not treat 0 or
        ''' MinValue as real data without checking.
        ''' </summary>
        Dim m_Reservation_id As Integer
        ''' <summary>
        ''' The patient key for this row. It is filled separately from Medical_no and Patient_name,
        ''' and nothing here checks that the three come from one patient record. A caller that fills
        ''' them from different sources gets a row whose visible name does not match its key.
        ''' </summary>
        Dim m_Patient_id As Integer
        ''' <summary>
        ''' Held as text, so leading zeros are kept and ordering goes by character: "0012" sorts
        ''' before "12", and "100" sorts before "99".
        ''' </summary>
        Dim m_Medical_no As String
        ''' <summary>
        ''' Nothing, not an empty string, when unset. Calling a string member such as Length or Trim
        ''' on it without a check throws NullReferenceException; the same holds for every String
        ''' field in this class.
        ''' </summary>
        Dim m_Patient_name As String
        ''' <summary>
        ''' DateTime cannot hold Nothing. A reservation with no date reads as DateTime.MinValue
        ''' (0001/01/01 00:00:00), not as empty.
        ''' </summary>
        Dim m_Reservation_date As DateTime
        ''' <summary>
        ''' The key and the display name of the advertising medium are two separate fields. Setting
        ''' Advertise_id does not change Advertise_name, so both must be set together when the
        ''' medium changes.
        ''' </summary>
        Dim m_Advertise_id As Integer
        Dim m_Advertise_name As String
        ''' <summary>
        ''' Declared with the appointment fields, while the cancel flag and cancel date are declared
        ''' with the line fields. Every line object of one appointment therefore carries this same
        ''' reason text next to its own flag.
        ''' </summary>
        Dim m_Cancel_reason As String
        ''' <summary>
        ''' Free text that is copied onto each line object of the appointment. Editing it on one
        ''' object leaves the copies on the other objects unchanged.
        ''' </summary>
        Dim m_Remarks As String
        ''' <summary>
        ''' Stored apart from Patient_name; no reading is worked out from the name in this class.
        ''' </summary>
        Dim m_Patient_name_kana As String
        ''' <summary>
        ''' Reads False both when the patient is unmarried and when the field was never filled,
        ''' because a Boolean has no unset state.
        ''' </summary>
        Dim m_Marriage_flag As Boolean
        ''' <summary>
        ''' Kept whatever Marriage_flag holds; the two fields are not linked here.
        ''' </summary>
        Dim m_Birth_name As String
        Dim m_Receipt_name As String
        ''' <summary>
        ''' An unset field holds the underlying value 0 whether or not the Sex enum names a member
        ''' for 0. A cast from Integer can also store any number here without a check.
        ''' </summary>
        Dim m_Sex_kbn As Common.Enums.Sex
        ''' <summary>
        ''' DateTime.MinValue when unset. An age worked out from this value without testing for
        ''' MinValue would come out absurdly large.
        ''' </summary>
        Dim m_Birth_date As DateTime
        ''' <summary>
        ''' Age is stored on its own beside Birth_date. Nothing in this class recalculates it, so
        ''' the two can disagree if only one is set.
        ''' </summary>
        Dim m_Age As Integer
        ''' <summary>
        ''' Phone numbers are plain text. No format or digit check is made, so hyphens, spaces and
        ''' brackets stay exactly as set.
        ''' </summary>
        Dim m_Home_phone As String
        ''' <summary>
        ''' Each contact flag is independent of its number: the flag can be True while Home_phone is
        ''' Nothing, and the reverse. Code that picks a number to call should check both the number
        ''' and the flag.
        ''' </summary>
        Dim m_Contactable_home_phone_flag As Boolean
        Dim m_Mobile_phone As String
        Dim m_Contactable_mobile_phone_flag As Boolean
        Dim m_Fax As String
        Dim m_Contactable_fax_flag As Boolean
        ''' <summary>
        ''' An enum choice paired with the free-text Call_by_memo. Changing the enum value leaves
        ''' the memo as it was.
        ''' </summary>
        Dim m_Call_by_kbn As Common.Enums.CallBy
        Dim m_Call_by_memo As String
        ''' <summary>
        ''' Each mail address is followed by its own allowed flag. Treat the address and its flag as
        ''' one pair when deciding whether to send.
        ''' </summary>
        Dim m_Mail_personal As String
        Dim m_Mail_personal_allowed_flag As Boolean
        Dim m_Mail_mobile As String
        Dim m_Mail_mobile_allowed_flag As Boolean
        ''' <summary>
        ''' Text rather than a number, so leading zeros and any hyphen stay as entered.
        ''' </summary>
        Dim m_Zip_code_home As String
        Dim m_Address_home1 As String
        Dim m_Address_home2 As String
        ''' <summary>
        ''' Defaults to False, so a row built without setting it reads the same as one where False
        ''' was set on purpose.
        ''' </summary>
        Dim m_Dm_home_flag As Boolean
        ''' <summary>
        ''' The second address block (Other_name, Zip_code_other, Address_other1, Address_other2,
        ''' Dm_other_flag) mirrors the home block field for field. Nothing copies values between the
        ''' two blocks.
        ''' </summary>
        Dim m_Other_name As String
        Dim m_Zip_code_other As String
        Dim m_Address_other1 As String
        Dim m_Address_other2 As String
        Dim m_Dm_other_flag As Boolean
        ''' <summary>
        ''' MinValue when unset. Comparing it with Reservation_date without that check would place
        ''' the first visit before every booking.
        ''' </summary>
        Dim m_First_visit_date As DateTime
        Dim m_Precautions As String
        Dim m_Occupation_name As String
        Dim m_Death_flag As Boolean
        ''' <summary>
        ''' This field has no null state. When Death_flag is False it still holds a date, normally
        ''' DateTime.MinValue, so check the flag before showing or comparing it.
        ''' </summary>
        Dim m_Death_date As DateTime
        Dim m_Point_member_flag As Boolean
        Dim m_Introduce_name As String
        ''' <summary>
        ''' Three fixed slots. A fourth slot would need a new field, a property with an unused order
        ''' number and a matching constructor parameter.
        ''' </summary>
        Dim m_Special_name1 As String
        Dim m_Special_name2 As String
        Dim m_Special_name3 As String
        ''' <summary>
        ''' Decimal keeps the digits exactly as set, so 170.5 stays 170.5 with none of the binary
        ''' rounding that a Double would bring.
        ''' </summary>
        Dim m_Height As Decimal
        Dim m_Weight As Decimal
        ''' <summary>
        ''' The Rh type and the AB type are two separate enums, each holding its 0 value when unset.
        ''' Setting one never changes the other.
        ''' </summary>
        Dim m_Blood_rhway_kbn As Common.Enums.BloodRhway
        Dim m_Blood_abway_kbn As Common.Enums.BloodAbway
        ''' <summary>
        ''' Each yes/no flag has a detail text declared right after it. The text is kept even when
        ''' the flag is False, so showing the detail should depend on the flag.
        ''' </summary>
        Dim m_Smoking_flag As Boolean
        Dim m_Smoking_detail As String
        Dim m_Drinking_flag As Boolean
        Dim m_Drinking_detail As String
        ''' <summary>
        ''' Three numbered slots, like the allergy and special-name sets. Infection_remarks is one
        ''' more text field beside them, and none of these fields is worked out from the others.
        ''' </summary>
        Dim m_Infection_name1 As String
        Dim m_Infection_name2 As String
        Dim m_Infection_name3 As String
        Dim m_Allergy_name1 As String
        Dim m_Allergy_name2 As String
        Dim m_Allergy_name3 As String
        Dim m_Infection_remarks As String
        Dim m_Medical_history As String
        ''' <summary>
        ''' The period is stored as text, not as a date, so any wording is accepted and it cannot be
        ''' compared or sorted as a date.
        ''' </summary>
        Dim m_Other_clinic_time_1 As String
        Dim m_Other_clinic_content_1 As String
        Dim m_Other_clinic_time_2 As String
        Dim m_Other_clinic_content_2 As String
        ''' <summary>
        ''' Two job-and-name pairs. Each string is set on its own, and the job text is not looked up
        ''' from the staff name.
        ''' </summary>
        Dim m_Staff_job_name1 As String
        Dim m_Staff_name1 As String
        Dim m_Staff_job_name2 As String
        Dim m_Staff_name2 As String
        ''' <summary>
        ''' DateTime.MinValue when unset. It is declared among the patient fields, while Accept_time
        ''' belongs to the line fields.
        ''' </summary>
        Dim m_Reception_date As DateTime
        ''' <summary>
        ''' The id and its creation date form a pair. An id of 0 together with a MinValue date is
        ''' what a pair that was never filled looks like.
        ''' </summary>
        Dim m_Patient_pconnect_id As Integer
        Dim m_Patient_pconnect_create_date As DateTime
        ''' <summary>
        ''' A key held only as data. Nothing in this class filters or checks rows by it.
        ''' </summary>
        Dim m_Base_id As Integer
        ''' <summary>
        ''' The four audit fields hold whatever the caller puts in them. Nothing here stamps
        ''' Create_date or Update_date with the current time or fills the user ids.
        ''' </summary>
        Dim m_Create_date As DateTime
        Dim m_Create_user_id As Integer
        Dim m_Update_date As DateTime
        Dim m_Update_user_id As Integer
        Dim m_Data_state As Common.Enums.DataState
        ''' <summary>
        ''' From here on the fields belong to the treatment line, not to the appointment. One
        ''' appointment with several lines gives several objects that repeat every field above.
        ''' </summary>
        Dim m_Reservation_line_id As Integer
        ''' <summary>
        ''' Set per line, so different lines of one appointment can hold different values here.
        ''' </summary>
        Dim m_Medical_item_kbn As Common.Enums.MedicalItem
        ''' <summary>
        ''' In the line block each id and its name (Treatment, Actions, Room, Treatment_staff,
        ''' Current_status) are separate fields. Changing an id does not refresh its name.
        ''' </summary>
        Dim m_Treatment_id As Integer
        Dim m_Treatment_name As String
        ''' <summary>
        ''' Has no matching name field here. Course_account_kbn is an enum value, not a course name.
        ''' </summary>
        Dim m_Course_id As Integer
        Dim m_Actions_id As Integer
        Dim m_Actions_name As String
        Dim m_Room_id As Integer
        Dim m_Room_name As String
        Dim m_Treatment_staff_id As Integer
        Dim m_Treatment_staff_name As String
        ''' <summary>
        ''' The times are held as text, not as DateTime. Comparing or sorting them compares
        ''' characters, so "9:00" sorts after "10:00" unless every value uses one fixed-width
        ''' format.
        ''' </summary>
        Dim m_Start_time As String
        ''' <summary>
        ''' Nothing checks that End_time comes after Start_time, since both are just text.
        ''' </summary>
        Dim m_End_time As String
        Dim m_Cancel_flag As Boolean
        ''' <summary>
        ''' Paired with m_Cancel_flag. An appointment that is not cancelled still has a value here,
        ''' DateTime.MinValue by default.
        ''' </summary>
        Dim m_Cancel_date As DateTime
        Dim m_Current_status_id As Integer
        Dim m_Current_status_name As String
        ''' <summary>
        ''' Unlike Start_time and End_time this is a DateTime. Comparing the accept time with the
        ''' booked times needs the text times parsed first.
        ''' </summary>
        Dim m_Accept_time As DateTime
        Dim m_Accept_seq As Integer
        ''' <summary>
        ''' An enum holding the value 0 when unset, the same as every other enum field here.
        ''' </summary>
        Dim m_Course_account_kbn As Common.Enums.CourseAccountKbn
        ''' <summary>
        ''' These five are declared last, but their display numbers (100–104) are set in their
        ''' attributes. Where they sit in this list has no effect on column order.
        ''' </summary>
        Dim m_Treatment_p1_name As String
        ''' <summary>
        ''' Like Treatment_p1_name, each of these five is a separate text slot. None of them is
        ''' filled from Treatment_name or from the others.
        ''' </summary>
        Dim m_Treatment_p2_name As String
        Dim m_Treatment_p3_name As String
        Dim m_Treatment_p4_name As String
        Dim m_Treatment_p5_name As String
#End Region

#Region " Properties "
        ''' <summary>
        ''' The first argument of each BusinessObjectProperty is the display order. Numbers run
        ''' 0–104 with no repeats, so a new property needs an unused number rather than a copy of
        ''' its neighbour's. DataObjectField(True, True, False) tells data-binding designers that
        ''' this is the primary key, that it is an identity value and that it cannot be null.
        ''' </summary>
        <BusinessObjectProperty(0, "予約ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden), _
         System.ComponentModel.DataObjectField(True, True, False)> _
        Public Property Reservation_id() As Integer
            Get
                ' Reads the same field that PrimaryID returns, so the property and the key always
                ' agree.
                Return m_Reservation_id
            End Get
            Set(ByVal Value As Integer)
                ' Changing the value also changes PrimaryID, which reads this field. The setter
                ' only assigns; it raises no change event of its own, and the same is true of
                ' every setter in this class.
                m_Reservation_id = Value
            End Set
        End Property

        ''' <summary>
        ''' Hidden columns still carry their values, so code can read the patient key without
        ''' showing it in the grid.
        ''' </summary>
        <BusinessObjectProperty(1, "患者ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Patient_id() As Integer
            Get
                Return m_Patient_id
            End Get
            Set(ByVal Value As Integer)
                m_Patient_id = Value
            End Set
        End Property

        ''' <summary>
        ''' With order 2 it comes right after the two Hidden keys at 0 and 1, so it is the first
        ''' column whose group is Show.
        ''' </summary>
        <BusinessObjectProperty(2, "カルテNO", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Medical_no() As String
            Get
                Return m_Medical_no
            End Get
            Set(ByVal Value As String)
                m_Medical_no = Value
            End Set
        End Property

        ''' <summary>
        ''' Order 3, directly after Medical_no, so number and name sit side by side.
        ''' </summary>
        <BusinessObjectProperty(3, "氏名", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Patient_name() As String
            Get
                Return m_Patient_name
            End Get
            Set(ByVal Value As String)
                m_Patient_name = Value
            End Set
        End Property

        ''' <summary>
        ''' The getter passes DateTime.MinValue through unchanged for a row that has no date. Any
        ''' blank display has to come from formatting done by the caller.
        ''' </summary>
        <BusinessObjectProperty(4, "予約日", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Reservation_date() As DateTime
            Get
                Return m_Reservation_date
            End Get
            Set(ByVal Value As DateTime)
                m_Reservation_date = Value
            End Set
        End Property

        ''' <summary>
        ''' A Hidden id at one order number is followed by its visible name at the next. The same
        ''' pattern recurs for treatment (82/83), actions (85/86), room (87/88), treatment staff
        ''' (89/90) and status (95/96).
        ''' </summary>
        <BusinessObjectProperty(5, "広告媒体ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Advertise_id() As Integer
            Get
                Return m_Advertise_id
            End Get
            Set(ByVal Value As Integer)
                m_Advertise_id = Value
            End Set
        End Property

        <BusinessObjectProperty(6, "広告媒体", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Advertise_name() As String
            Get
                Return m_Advertise_name
            End Get
            Set(ByVal Value As String)
                m_Advertise_name = Value
            End Set
        End Property

        ''' <summary>
        ''' Its group is Show, so the column carries the reason text even on rows whose Cancel_flag
        ''' is False.
        ''' </summary>
        <BusinessObjectProperty(7, "キャンセル理由", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Cancel_reason() As String
            Get
                Return m_Cancel_reason
            End Get
            Set(ByVal Value As String)
                m_Cancel_reason = Value
            End Set
        End Property

        <BusinessObjectProperty(8, "備考", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Remarks() As String
            Get
                Return m_Remarks
            End Get
            Set(ByVal Value As String)
                m_Remarks = Value
            End Set
        End Property

        ''' <summary>
        ''' The group given here decides which grid views include the column. Reading or setting the
        ''' property works the same in every group.
        ''' </summary>
        <BusinessObjectProperty(9, "フリガナ", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Patient_name_kana() As String
            Get
                Return m_Patient_name_kana
            End Get
            Set(ByVal Value As String)
                m_Patient_name_kana = Value
            End Set
        End Property

        ''' <summary>
        ''' From here the order numbers interleave two groups: 9 PatientBasic, 10–12 PatientDetail,
        ''' 13–19 PatientBasic, 20–27 PatientDetail, 28–31 PatientBasic. The numbers inside any one
        ''' group are therefore not contiguous.
        ''' </summary>
        <BusinessObjectProperty(10, "既婚", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Marriage_flag() As Boolean
            Get
                Return m_Marriage_flag
            End Get
            Set(ByVal Value As Boolean)
                m_Marriage_flag = Value
            End Set
        End Property

        <BusinessObjectProperty(11, "旧姓", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Birth_name() As String
            Get
                Return m_Birth_name
            End Get
            Set(ByVal Value As String)
                m_Birth_name = Value
            End Set
        End Property

        <BusinessObjectProperty(12, "領収書宛名", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Receipt_name() As String
            Get
                Return m_Receipt_name
            End Get
            Set(ByVal Value As String)
                m_Receipt_name = Value
            End Set
        End Property

        ''' <summary>
        ''' The getter returns the enum as stored. Any text shown for it depends on how the caller
        ''' formats the enum value.
        ''' </summary>
        <BusinessObjectProperty(13, "性別", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Sex_kbn() As Common.Enums.Sex
            Get
                Return m_Sex_kbn
            End Get
            Set(ByVal Value As Common.Enums.Sex)
                m_Sex_kbn = Value
            End Set
        End Property

        ''' <summary>
        ''' Orders 14 and 15 put the birth date directly before the separately stored Age.
        ''' </summary>
        <BusinessObjectProperty(14, "生年月日", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Birth_date() As DateTime
            Get
                Return m_Birth_date
            End Get
            Set(ByVal Value As DateTime)
                m_Birth_date = Value
            End Set
        End Property

        ''' <summary>
        ''' No check is made against Birth_date. The value is shown exactly as it was set, including
        ''' 0 when it was never filled in.
        ''' </summary>
        <BusinessObjectProperty(15, "年齢", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Age() As Integer
            Get
                Return m_Age
            End Get
            Set(ByVal Value As Integer)
                ' Accepts any Integer, negative ones included, since no range check is made.
                m_Age = Value
            End Set
        End Property

        ''' <summary>
        ''' The number at 16 and its contact flag at 17 are next to each other. Mobile (18/19) and
        ''' fax (20/21) follow the same pattern, so each number sits beside its flag.
        ''' </summary>
        <BusinessObjectProperty(16, "電話番号（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Home_phone() As String
            Get
                Return m_Home_phone
            End Get
            Set(ByVal Value As String)
                m_Home_phone = Value
            End Set
        End Property

        <BusinessObjectProperty(17, "連絡可否（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Contactable_home_phone_flag() As Boolean
            Get
                Return m_Contactable_home_phone_flag
            End Get
            Set(ByVal Value As Boolean)
                m_Contactable_home_phone_flag = Value
            End Set
        End Property

        <BusinessObjectProperty(18, "電話番号（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Mobile_phone() As String
            Get
                Return m_Mobile_phone
            End Get
            Set(ByVal Value As String)
                m_Mobile_phone = Value
            End Set
        End Property

        <BusinessObjectProperty(19, "連絡可否（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Contactable_mobile_phone_flag() As Boolean
            Get
                Return m_Contactable_mobile_phone_flag
            End Get
            Set(ByVal Value As Boolean)
                m_Contactable_mobile_phone_flag = Value
            End Set
        End Property

        ''' <summary>
        ''' Fax is in the PatientDetail group, while the home and mobile numbers before it are in
        ''' PatientBasic.
        ''' </summary>
        <BusinessObjectProperty(20, "電話番号（FAX）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Fax() As String
            Get
                Return m_Fax
            End Get
            Set(ByVal Value As String)
                m_Fax = Value
            End Set
        End Property

        <BusinessObjectProperty(21, "連絡可否（FAX）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Contactable_fax_flag() As Boolean
            Get
                Return m_Contactable_fax_flag
            End Get
            Set(ByVal Value As Boolean)
                m_Contactable_fax_flag = Value
            End Set
        End Property

        ''' <summary>
        ''' The enum at 22 and its memo at 23 are adjacent. Both are in PatientDetail.
        ''' </summary>
        <BusinessObjectProperty(22, "呼出し方法", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Call_by_kbn() As Common.Enums.CallBy
            Get
                Return m_Call_by_kbn
            End Get
            Set(ByVal Value As Common.Enums.CallBy)
                m_Call_by_kbn = Value
            End Set
        End Property

        <BusinessObjectProperty(23, "呼出し方法メモ", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Call_by_memo() As String
            Get
                Return m_Call_by_memo
            End Get
            Set(ByVal Value As String)
                m_Call_by_memo = Value
            End Set
        End Property

        ''' <summary>
        ''' The two mail pairs, 24/25 and 26/27, are all in PatientDetail, each address directly
        ''' before its allowed flag.
        ''' </summary>
        <BusinessObjectProperty(24, "メール（個人）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Mail_personal() As String
            Get
                Return m_Mail_personal
            End Get
            Set(ByVal Value As String)
                m_Mail_personal = Value
            End Set
        End Property

        <BusinessObjectProperty(25, "メール送付（個人）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Mail_personal_allowed_flag() As Boolean
            Get
                Return m_Mail_personal_allowed_flag
            End Get
            Set(ByVal Value As Boolean)
                m_Mail_personal_allowed_flag = Value
            End Set
        End Property

        <BusinessObjectProperty(26, "メール（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Mail_mobile() As String
            Get
                Return m_Mail_mobile
            End Get
            Set(ByVal Value As String)
                m_Mail_mobile = Value
            End Set
        End Property

        <BusinessObjectProperty(27, "メール送付（携帯）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Mail_mobile_allowed_flag() As Boolean
            Get
                Return m_Mail_mobile_allowed_flag
            End Get
            Set(ByVal Value As Boolean)
                m_Mail_mobile_allowed_flag = Value
            End Set
        End Property

        ''' <summary>
        ''' The home address block, 28–31, is in PatientBasic. The other-address block, 32–36, is in
        ''' PatientDetail.
        ''' </summary>
        <BusinessObjectProperty(28, "郵便番号（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Zip_code_home() As String
            Get
                Return m_Zip_code_home
            End Get
            Set(ByVal Value As String)
                m_Zip_code_home = Value
            End Set
        End Property

        <BusinessObjectProperty(29, "住所1（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Address_home1() As String
            Get
                Return m_Address_home1
            End Get
            Set(ByVal Value As String)
                m_Address_home1 = Value
            End Set
        End Property

        <BusinessObjectProperty(30, "住所2（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Address_home2() As String
            Get
                Return m_Address_home2
            End Get
            Set(ByVal Value As String)
                m_Address_home2 = Value
            End Set
        End Property

        <BusinessObjectProperty(31, "DM可否（自宅）", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Dm_home_flag() As Boolean
            Get
                Return m_Dm_home_flag
            End Get
            Set(ByVal Value As Boolean)
                m_Dm_home_flag = Value
            End Set
        End Property

        <BusinessObjectProperty(32, "その他名", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Other_name() As String
            Get
                Return m_Other_name
            End Get
            Set(ByVal Value As String)
                m_Other_name = Value
            End Set
        End Property

        <BusinessObjectProperty(33, "郵便番号（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Zip_code_other() As String
            Get
                Return m_Zip_code_other
            End Get
            Set(ByVal Value As String)
                m_Zip_code_other = Value
            End Set
        End Property

        <BusinessObjectProperty(34, "住所1（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Address_other1() As String
            Get
                Return m_Address_other1
            End Get
            Set(ByVal Value As String)
                m_Address_other1 = Value
            End Set
        End Property

        <BusinessObjectProperty(35, "住所2（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Address_other2() As String
            Get
                Return m_Address_other2
            End Get
            Set(ByVal Value As String)
                m_Address_other2 = Value
            End Set
        End Property

        <BusinessObjectProperty(36, "DM可否（その他）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Dm_other_flag() As Boolean
            Get
                Return m_Dm_other_flag
            End Get
            Set(ByVal Value As Boolean)
                m_Dm_other_flag = Value
            End Set
        End Property

        ''' <summary>
        ''' Like every DateTime property here, the getter returns DateTime.MinValue unchanged when
        ''' the field was never set.
        ''' </summary>
        <BusinessObjectProperty(37, "初診日", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property First_visit_date() As DateTime
            Get
                Return m_First_visit_date
            End Get
            Set(ByVal Value As DateTime)
                m_First_visit_date = Value
            End Set
        End Property

        ''' <summary>
        ''' At order 38 this is the only PatientBasic column between 32 and 70. Every other number
        ''' in that range is PatientDetail.
        ''' </summary>
        <BusinessObjectProperty(38, "注意事項", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Precautions() As String
            Get
                Return m_Precautions
            End Get
            Set(ByVal Value As String)
                m_Precautions = Value
            End Set
        End Property

        <BusinessObjectProperty(39, "職業", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Occupation_name() As String
            Get
                Return m_Occupation_name
            End Get
            Set(ByVal Value As String)
                m_Occupation_name = Value
            End Set
        End Property

        ''' <summary>
        ''' Shown as a separate column from Death_date, whose value means nothing while this flag is
        ''' False.
        ''' </summary>
        <BusinessObjectProperty(40, "死亡", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Death_flag() As Boolean
            Get
                Return m_Death_flag
            End Get
            Set(ByVal Value As Boolean)
                ' Setting this to False leaves Death_date as it was, so a date set earlier stays
                ' in the field.
                m_Death_flag = Value
            End Set
        End Property

        ''' <summary>
        ''' With no nullable type, "no date of death" and "died on DateTime.MinValue" look the same.
        ''' Death_flag is the only way to tell them apart.
        ''' </summary>
        <BusinessObjectProperty(41, "死亡日", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Death_date() As DateTime
            Get
                Return m_Death_date
            End Get
            Set(ByVal Value As DateTime)
                m_Death_date = Value
            End Set
        End Property

        <BusinessObjectProperty(42, "ポイント会員", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Point_member_flag() As Boolean
            Get
                Return m_Point_member_flag
            End Get
            Set(ByVal Value As Boolean)
                m_Point_member_flag = Value
            End Set
        End Property

        <BusinessObjectProperty(43, "紹介元", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Introduce_name() As String
            Get
                Return m_Introduce_name
            End Get
            Set(ByVal Value As String)
                m_Introduce_name = Value
            End Set
        End Property

        ''' <summary>
        ''' Orders 44–46 keep the three special-name slots together in slot order.
        ''' </summary>
        <BusinessObjectProperty(44, "特記1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Special_name1() As String
            Get
                Return m_Special_name1
            End Get
            Set(ByVal Value As String)
                m_Special_name1 = Value
            End Set
        End Property

        <BusinessObjectProperty(45, "特記2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Special_name2() As String
            Get
                Return m_Special_name2
            End Get
            Set(ByVal Value As String)
                m_Special_name2 = Value
            End Set
        End Property

        <BusinessObjectProperty(46, "特記3", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Special_name3() As String
            Get
                Return m_Special_name3
            End Get
            Set(ByVal Value As String)
                m_Special_name3 = Value
            End Set
        End Property

        ''' <summary>
        ''' Plain Decimal with no unit or range check. A value that was never set reads as 0, not as
        ''' missing.
        ''' </summary>
        <BusinessObjectProperty(47, "身長", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Height() As Decimal
            Get
                Return m_Height
            End Get
            Set(ByVal Value As Decimal)
                ' Accepts any Decimal, zero and negative values included.
                m_Height = Value
            End Set
        End Property

        ''' <summary>
        ''' Decimal like Height, so the same exactness applies, and an unset value also reads as 0.
        ''' </summary>
        <BusinessObjectProperty(48, "体重", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Weight() As Decimal
            Get
                Return m_Weight
            End Get
            Set(ByVal Value As Decimal)
                m_Weight = Value
            End Set
        End Property

        ''' <summary>
        ''' Orders 49 and 50 keep the two halves of the blood type side by side.
        ''' </summary>
        <BusinessObjectProperty(49, "血液型（RH形式）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Blood_rhway_kbn() As Common.Enums.BloodRhway
            Get
                Return m_Blood_rhway_kbn
            End Get
            Set(ByVal Value As Common.Enums.BloodRhway)
                m_Blood_rhway_kbn = Value
            End Set
        End Property

        <BusinessObjectProperty(50, "血液型（AB形式）", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Blood_abway_kbn() As Common.Enums.BloodAbway
            Get
                Return m_Blood_abway_kbn
            End Get
            Set(ByVal Value As Common.Enums.BloodAbway)
                m_Blood_abway_kbn = Value
            End Set
        End Property

        ''' <summary>
        ''' Smoking (51/52) and drinking (53/54) each put the flag directly before its detail text.
        ''' </summary>
        <BusinessObjectProperty(51, "喫煙", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Smoking_flag() As Boolean
            Get
                Return m_Smoking_flag
            End Get
            Set(ByVal Value As Boolean)
                m_Smoking_flag = Value
            End Set
        End Property

        <BusinessObjectProperty(52, "喫煙詳細", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Smoking_detail() As String
            Get
                Return m_Smoking_detail
            End Get
            Set(ByVal Value As String)
                m_Smoking_detail = Value
            End Set
        End Property

        <BusinessObjectProperty(53, "飲酒", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Drinking_flag() As Boolean
            Get
                Return m_Drinking_flag
            End Get
            Set(ByVal Value As Boolean)
                m_Drinking_flag = Value
            End Set
        End Property

        <BusinessObjectProperty(54, "飲酒詳細", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Drinking_detail() As String
            Get
                Return m_Drinking_detail
            End Get
            Set(ByVal Value As String)
                m_Drinking_detail = Value
            End Set
        End Property

        ''' <summary>
        ''' Infections take 55–57, allergies 58–60 and the shared remarks 61, so the remarks column
        ''' follows both lists.
        ''' </summary>
        <BusinessObjectProperty(55, "感染症1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Infection_name1() As String
            Get
                Return m_Infection_name1
            End Get
            Set(ByVal Value As String)
                m_Infection_name1 = Value
            End Set
        End Property

        <BusinessObjectProperty(56, "感染症2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Infection_name2() As String
            Get
                Return m_Infection_name2
            End Get
            Set(ByVal Value As String)
                m_Infection_name2 = Value
            End Set
        End Property

        <BusinessObjectProperty(57, "感染症3", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Infection_name3() As String
            Get
                Return m_Infection_name3
            End Get
            Set(ByVal Value As String)
                m_Infection_name3 = Value
            End Set
        End Property

        <BusinessObjectProperty(58, "アレルギー1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Allergy_name1() As String
            Get
                Return m_Allergy_name1
            End Get
            Set(ByVal Value As String)
                m_Allergy_name1 = Value
            End Set
        End Property

        <BusinessObjectProperty(59, "アレルギー2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Allergy_name2() As String
            Get
                Return m_Allergy_name2
            End Get
            Set(ByVal Value As String)
                m_Allergy_name2 = Value
            End Set
        End Property

        <BusinessObjectProperty(60, "アレルギー3", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Allergy_name3() As String
            Get
                Return m_Allergy_name3
            End Get
            Set(ByVal Value As String)
                m_Allergy_name3 = Value
            End Set
        End Property

        <BusinessObjectProperty(61, "感染症・アレルギー備考", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Infection_remarks() As String
            Get
                Return m_Infection_remarks
            End Get
            Set(ByVal Value As String)
                m_Infection_remarks = Value
            End Set
        End Property

        ''' <summary>
        ''' Free text at order 62 with no length or content check.
        ''' </summary>
        <BusinessObjectProperty(62, "既往歴", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Medical_history() As String
            Get
                Return m_Medical_history
            End Get
            Set(ByVal Value As String)
                m_Medical_history = Value
            End Set
        End Property

        ''' <summary>
        ''' The other-clinic columns alternate time and content: slot 1 is 63/64 and slot 2 is
        ''' 65/66, so a third slot would start at an unused number, not at 67, which is already
        ''' taken.
        ''' </summary>
        <BusinessObjectProperty(63, "他院履歴（時期）1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Other_clinic_time_1() As String
            Get
                Return m_Other_clinic_time_1
            End Get
            Set(ByVal Value As String)
                m_Other_clinic_time_1 = Value
            End Set
        End Property

        <BusinessObjectProperty(64, "他院履歴（内容）1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Other_clinic_content_1() As String
            Get
                Return m_Other_clinic_content_1
            End Get
            Set(ByVal Value As String)
                m_Other_clinic_content_1 = Value
            End Set
        End Property

        <BusinessObjectProperty(65, "他院履歴（時期）2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Other_clinic_time_2() As String
            Get
                Return m_Other_clinic_time_2
            End Get
            Set(ByVal Value As String)
                m_Other_clinic_time_2 = Value
            End Set
        End Property

        <BusinessObjectProperty(66, "他院履歴（内容）2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Other_clinic_content_2() As String
            Get
                Return m_Other_clinic_content_2
            End Get
            Set(ByVal Value As String)
                m_Other_clinic_content_2 = Value
            End Set
        End Property

        ''' <summary>
        ''' Staff columns alternate job and name, 67/68 for slot 1 and 69/70 for slot 2.
        ''' </summary>
        <BusinessObjectProperty(67, "担当スタッフ職種1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Staff_job_name1() As String
            Get
                Return m_Staff_job_name1
            End Get
            Set(ByVal Value As String)
                m_Staff_job_name1 = Value
            End Set
        End Property

        <BusinessObjectProperty(68, "担当スタッフ1", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Staff_name1() As String
            Get
                Return m_Staff_name1
            End Get
            Set(ByVal Value As String)
                m_Staff_name1 = Value
            End Set
        End Property

        <BusinessObjectProperty(69, "担当スタッフ職種2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Staff_job_name2() As String
            Get
                Return m_Staff_job_name2
            End Get
            Set(ByVal Value As String)
                m_Staff_job_name2 = Value
            End Set
        End Property

        <BusinessObjectProperty(70, "担当スタッフ2", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Staff_name2() As String
            Get
                Return m_Staff_name2
            End Get
            Set(ByVal Value As String)
                m_Staff_name2 = Value
            End Set
        End Property

        ''' <summary>
        ''' This label, "受付日時", is also used by Accept_time (order 97). The two columns differ only
        ''' by property name, order number and group, so code that looks columns up by label will
        ''' find two matches.
        ''' </summary>
        <BusinessObjectProperty(71, "受付日時", BusinessObjectPropertyAttribute.VisibleEnum.PatientBasic)> _
        Public Property Reception_date() As DateTime
            Get
                Return m_Reception_date
            End Get
            Set(ByVal Value As DateTime)
                m_Reception_date = Value
            End Set
        End Property

        ''' <summary>
        ''' Hidden from plain grid views, but it sits in the patient-detail group. A value of 0 is
        ''' also what an unset field holds.
        ''' </summary>
        <BusinessObjectProperty(72, "診察券アプリID", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Patient_pconnect_id() As Integer
            Get
                Return m_Patient_pconnect_id
            End Get
            Set(ByVal Value As Integer)
                m_Patient_pconnect_id = Value
            End Set
        End Property

        ''' <summary>
        ''' The DateTime half of the pair at 72/73; it reads MinValue when the id is 0 and nothing
        ''' was set.
        ''' </summary>
        <BusinessObjectProperty(73, "診察券アプリ登録日時", BusinessObjectPropertyAttribute.VisibleEnum.PatientDetail)> _
        Public Property Patient_pconnect_create_date() As DateTime
            Get
                Return m_Patient_pconnect_create_date
            End Get
            Set(ByVal Value As DateTime)
                m_Patient_pconnect_create_date = Value
            End Set
        End Property

        ''' <summary>
        ''' Orders 74–79 form one run of six Hidden columns: base, the four audit fields and the
        ''' data state.
        ''' </summary>
        <BusinessObjectProperty(74, "拠点ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Base_id() As Integer
            Get
                Return m_Base_id
            End Get
            Set(ByVal Value As Integer)
                m_Base_id = Value
            End Set
        End Property

        ''' <summary>
        ''' Hidden like the rest of the run, but still readable by code through this property.
        ''' </summary>
        <BusinessObjectProperty(75, "登録日時", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Create_date() As DateTime
            Get
                Return m_Create_date
            End Get
            Set(ByVal Value As DateTime)
                m_Create_date = Value
            End Set
        End Property

        <BusinessObjectProperty(76, "登録ユーザーID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Create_user_id() As Integer
            Get
                Return m_Create_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Create_user_id = Value
            End Set
        End Property

        <BusinessObjectProperty(77, "更新日時", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Update_date() As DateTime
            Get
                Return m_Update_date
            End Get
            Set(ByVal Value As DateTime)
                m_Update_date = Value
            End Set
        End Property

        <BusinessObjectProperty(78, "更新ユーザID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Update_user_id() As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Update_user_id = Value
            End Set
        End Property

        ''' <summary>
        ''' Hidden from the grid. Its value is only whatever was set on this object; nothing in this
        ''' class changes it.
        ''' </summary>
        <BusinessObjectProperty(79, "データステータス", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Data_state() As Common.Enums.DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal Value As Common.Enums.DataState)
                m_Data_state = Value
            End Set
        End Property

        ''' <summary>
        ''' Tells the treatment lines of one appointment apart. Reservation_id and PrimaryID hold
        ''' the same value for every line of that appointment.
        ''' </summary>
        <BusinessObjectProperty(80, "予約明細ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Reservation_line_id() As Integer
            Get
                Return m_Reservation_line_id
            End Get
            Set(ByVal Value As Integer)
                m_Reservation_line_id = Value
            End Set
        End Property

        ''' <summary>
        ''' The grid shows an enum value here. An unset field holds the member whose underlying
        ''' value is 0.
        ''' </summary>
        <BusinessObjectProperty(81, "診療項目", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Medical_item_kbn() As Common.Enums.MedicalItem
            Get
                Return m_Medical_item_kbn
            End Get
            Set(ByVal Value As Common.Enums.MedicalItem)
                m_Medical_item_kbn = Value
            End Set
        End Property

        ''' <summary>
        ''' A Hidden key at 82; the visible treatment name follows at 83.
        ''' </summary>
        <BusinessObjectProperty(82, "施術ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Treatment_id() As Integer
            Get
                Return m_Treatment_id
            End Get
            Set(ByVal Value As Integer)
                m_Treatment_id = Value
            End Set
        End Property

        <BusinessObjectProperty(83, "施術", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Treatment_name() As String
            Get
                Return m_Treatment_name
            End Get
            Set(ByVal Value As String)
                m_Treatment_name = Value
            End Set
        End Property

        ''' <summary>
        ''' Ordered 100–104 even though it is declared between orders 83 and 84. These five columns
        ''' come after Course_account_kbn (99), not after Treatment_name, and they are Hidden by
        ''' default.
        ''' </summary>
        <BusinessObjectProperty(100, "施術 1", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Treatment_p1_name() As String
            Get
                Return m_Treatment_p1_name
            End Get
            Set(ByVal Value As String)
                m_Treatment_p1_name = Value
            End Set
        End Property
        ''' <summary>
        ''' The same pattern as Treatment_p1_name at the next order number, and also Hidden.
        ''' </summary>
        <BusinessObjectProperty(101, "施術 2", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Treatment_p2_name() As String
            Get
                Return m_Treatment_p2_name
            End Get
            Set(ByVal Value As String)
                m_Treatment_p2_name = Value
            End Set
        End Property
        ''' <summary>
        ''' Order 102, Hidden, plain text with no check.
        ''' </summary>
        <BusinessObjectProperty(102, "施術 3", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Treatment_p3_name() As String
            Get
                Return m_Treatment_p3_name
            End Get
            Set(ByVal Value As String)
                m_Treatment_p3_name = Value
            End Set
        End Property
        ''' <summary>
        ''' Order 103, Hidden, plain text with no check.
        ''' </summary>
        <BusinessObjectProperty(103, "施術 4", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Treatment_p4_name() As String
            Get
                Return m_Treatment_p4_name
            End Get
            Set(ByVal Value As String)
                m_Treatment_p4_name = Value
            End Set
        End Property
        ''' <summary>
        ''' Order 104, the highest number used in this class, so a new column placed last would take
        ''' 105.
        ''' </summary>
        <BusinessObjectProperty(104, "施術 5", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Treatment_p5_name() As String
            Get
                Return m_Treatment_p5_name
            End Get
            Set(ByVal Value As String)
                m_Treatment_p5_name = Value
            End Set
        End Property

        ''' <summary>
        ''' The order numbers continue from 84 after the 100–104 block, which shows that column
        ''' order comes from these numbers and not from where a property is declared.
        ''' </summary>
        <BusinessObjectProperty(84, "コースID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Course_id() As Integer
            Get
                Return m_Course_id
            End Get
            Set(ByVal Value As Integer)
                m_Course_id = Value
            End Set
        End Property

        ''' <summary>
        ''' A Hidden key at 85, followed by its visible name at 86.
        ''' </summary>
        <BusinessObjectProperty(85, "対応ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Actions_id() As Integer
            Get
                Return m_Actions_id
            End Get
            Set(ByVal Value As Integer)
                m_Actions_id = Value
            End Set
        End Property

        <BusinessObjectProperty(86, "対応", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Actions_name() As String
            Get
                Return m_Actions_name
            End Get
            Set(ByVal Value As String)
                m_Actions_name = Value
            End Set
        End Property

        ''' <summary>
        ''' A Hidden key at 87, followed by the room name at 88.
        ''' </summary>
        <BusinessObjectProperty(87, "施術室ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Room_id() As Integer
            Get
                Return m_Room_id
            End Get
            Set(ByVal Value As Integer)
                m_Room_id = Value
            End Set
        End Property

        <BusinessObjectProperty(88, "施術室", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Room_name() As String
            Get
                Return m_Room_name
            End Get
            Set(ByVal Value As String)
                m_Room_name = Value
            End Set
        End Property

        ''' <summary>
        ''' A Hidden key at 89, followed by the staff name at 90.
        ''' </summary>
        <BusinessObjectProperty(89, "施術者ID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Treatment_staff_id() As Integer
            Get
                Return m_Treatment_staff_id
            End Get
            Set(ByVal Value As Integer)
                m_Treatment_staff_id = Value
            End Set
        End Property

        <BusinessObjectProperty(90, "施術者", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Treatment_staff_name() As String
            Get
                Return m_Treatment_staff_name
            End Get
            Set(ByVal Value As String)
                m_Treatment_staff_name = Value
            End Set
        End Property

        ''' <summary>
        ''' Text, not DateTime: no parsing or validation is done, and whatever string was set is
        ''' shown as it is.
        ''' </summary>
        <BusinessObjectProperty(91, "開始時間", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Start_time() As String
            Get
                Return m_Start_time
            End Get
            Set(ByVal Value As String)
                ' Stores any string as given, Nothing and "" included.
                m_Start_time = Value
            End Set
        End Property
        ''' <summary>
        ''' Order 92, directly after Start_time at 91, so the two times show next to each other.
        ''' </summary>
        <BusinessObjectProperty(92, "終了時間", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property End_time() As String
            Get
                Return m_End_time
            End Get
            Set(ByVal Value As String)
                m_End_time = Value
            End Set
        End Property

        ''' <summary>
        ''' Cancel_date and Cancel_reason are only meaningful when this is True. The other two keep
        ''' their values either way.
        ''' </summary>
        <BusinessObjectProperty(93, "キャンセル", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Cancel_flag() As Boolean
            Get
                Return m_Cancel_flag
            End Get
            Set(ByVal Value As Boolean)
                m_Cancel_flag = Value
            End Set
        End Property

        ''' <summary>
        ''' Shown as a visible column even on rows that are not cancelled, where it holds
        ''' DateTime.MinValue unless it was set.
        ''' </summary>
        <BusinessObjectProperty(94, "キャンセル日", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Cancel_date() As DateTime
            Get
                Return m_Cancel_date
            End Get
            Set(ByVal Value As DateTime)
                m_Cancel_date = Value
            End Set
        End Property

        ''' <summary>
        ''' A Hidden key at 95; the status name follows at 96.
        ''' </summary>
        <BusinessObjectProperty(95, "ステータスID", BusinessObjectPropertyAttribute.VisibleEnum.Hidden)> _
        Public Property Current_status_id() As Integer
            Get
                Return m_Current_status_id
            End Get
            Set(ByVal Value As Integer)
                m_Current_status_id = Value
            End Set
        End Property

        ''' <summary>
        ''' The text shown for the status. It is not looked up from Current_status_id.
        ''' </summary>
        <BusinessObjectProperty(96, "ステータス", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Current_status_name() As String
            Get
                Return m_Current_status_name
            End Get
            Set(ByVal Value As String)
                m_Current_status_name = Value
            End Set
        End Property

        ''' <summary>
        ''' Shares the label "受付日時" with Reception_date (order 71), which is a different field in
        ''' the PatientBasic group.
        ''' </summary>
        <BusinessObjectProperty(97, "受付日時", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Accept_time() As DateTime
            Get
                Return m_Accept_time
            End Get
            Set(ByVal Value As DateTime)
                m_Accept_time = Value
            End Set
        End Property

        ''' <summary>
        ''' Held exactly as it was set. Nothing here keeps the numbers unique or in sequence across
        ''' rows.
        ''' </summary>
        <BusinessObjectProperty(98, "受付順", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Accept_seq() As Integer
            Get
                Return m_Accept_seq
            End Get
            Set(ByVal Value As Integer)
                ' Accepts any Integer; 0 is also what an unset field holds.
                m_Accept_seq = Value
            End Set
        End Property


        ''' <summary>
        ''' Order 99, the highest before the Treatment_p block at 100–104, so adding a column
        ''' between this one and those needs the later numbers shifted or a free number chosen.
        ''' </summary>
        <BusinessObjectProperty(99, "コース売上", BusinessObjectPropertyAttribute.VisibleEnum.Show)> _
        Public Property Course_account_kbn() As Common.Enums.CourseAccountKbn
            Get
                Return m_Course_account_kbn
            End Get
            Set(ByVal Value As Common.Enums.CourseAccountKbn)
                ' Accepts any value of the enum's underlying type, including numbers the enum does
                ' not name.
                m_Course_account_kbn = Value
            End Set
        End Property

#End Region


#Region " Methods "

#End Region

#Region " Constructor "
        ''' <summary>
        ''' A public parameterless constructor lets designers, data-binding and serializers create
        ''' an empty instance by reflection and then fill it through the properties.
        ''' </summary>
        Public Sub New()
            ' Runs Common.Model's parameterless constructor. Every field of this class then keeps
            ' its default until its property is set.
            MyBase.New()
        End Sub

        ''' <summary>
        ''' The parameter names are the same as the field names. Inside this body a bare
        ''' m_Reservation_id and the others refer to the parameter, so any assignment to a field has
        ''' to be written Me.m_Reservation_id and so on.
        ''' </summary>
        Public Sub New(ByVal m_Reservation_id As Integer, ByVal m_Patient_id As Integer, ByVal m_Medical_no As String, ByVal m_Patient_name As String, ByVal m_Reservation_date As DateTime, ByVal m_Advertise_id As Integer, ByVal m_Advertise_name As String, ByVal m_Cancel_reason As String, ByVal m_Remarks As String, ByVal m_Patient_name_kana As String, ByVal m_Marriage_flag As Boolean, ByVal m_Birth_name As String, ByVal m_Receipt_name As String, ByVal m_Sex_kbn As Common.Enums.Sex, ByVal m_Birth_date As DateTime, ByVal m_Age As Integer, ByVal m_Home_phone As String, ByVal m_Contactable_home_phone_flag As Boolean, ByVal m_Mobile_phone As String, ByVal m_Contactable_mobile_phone_flag As Boolean, ByVal m_Fax As String, ByVal m_Contactable_fax_flag As Boolean, ByVal m_Call_by_kbn As Common.Enums.CallBy, ByVal m_Call_by_memo As String, ByVal m_Mail_personal As String, ByVal m_Mail_personal_allowed_flag As Boolean, ByVal m_Mail_mobile As String, ByVal m_Mail_mobile_allowed_flag As Boolean, ByVal m_Zip_code_home As String, ByVal m_Address_home1 As String, ByVal m_Address_home2 As String, ByVal m_Dm_home_flag As Boolean, ByVal m_Other_name As String, ByVal m_Zip_code_other As String, ByVal m_Address_other1 As String, ByVal m_Address_other2 As String, ByVal m_Dm_other_flag As Boolean, ByVal m_First_visit_date As DateTime, ByVal m_Precautions As String, ByVal m_Occupation_name As String, ByVal m_Death_flag As Boolean, ByVal m_Death_date As DateTime, ByVal m_Point_member_flag As Boolean, ByVal m_Introduce_name As String, ByVal m_Special_name1 As String, ByVal m_Special_name2 As String, ByVal m_Special_name3 As String, ByVal m_Height As Decimal, ByVal m_Weight As Decimal, ByVal m_Blood_rhway_kbn As Common.Enums.BloodRhway, ByVal m_Blood_abway_kbn As Common.Enums.BloodAbway, ByVal m_Smoking_flag As Boolean, ByVal m_Smoking_detail As String, ByVal m_Drinking_flag As Boolean, ByVal m_Drinking_detail As String, ByVal m_Infection_name1 As String, ByVal m_Infection_name2 As String, ByVal m_Infection_name3 As String, ByVal m_Allergy_name1 As String, ByVal m_Allergy_name2 As String, ByVal m_Allergy_name3 As String, ByVal m_Infection_remarks As String, ByVal m_Medical_history As String, ByVal m_Other_clinic_time_1 As String, ByVal m_Other_clinic_content_1 As String, ByVal m_Other_clinic_time_2 As String, ByVal m_Other_clinic_content_2 As String, ByVal m_Staff_job_name1 As String, ByVal m_Staff_name1 As String, ByVal m_Staff_job_name2 As String, ByVal m_Staff_name2 As String, ByVal m_Reception_date As DateTime, ByVal m_Patient_pconnect_id As Integer, ByVal m_Patient_pconnect_create_date As DateTime, ByVal m_Base_id As Integer, ByVal m_Create_date As DateTime, ByVal m_Create_user_id As Integer, ByVal m_Update_date As DateTime, ByVal m_Update_user_id As Integer, ByVal m_Data_state As Common.Enums.DataState, ByVal m_Reservation_line_id As Integer, ByVal m_Medical_item_kbn As Common.Enums.MedicalItem, ByVal m_Treatment_id As Integer, ByVal m_Treatment_name As String, ByVal m_Course_id As Integer, ByVal m_Actions_id As Integer, ByVal m_Actions_name As String, ByVal m_Room_id As Integer, ByVal m_Room_name As String, ByVal m_Treatment_staff_id As Integer, ByVal m_Treatment_staff_name As String, ByVal m_Start_time As String, ByVal m_End_time As String, ByVal m_Cancel_flag As Boolean, ByVal m_Cancel_date As DateTime, ByVal m_Current_status_id As Integer, ByVal m_Current_status_name As String, ByVal m_Accept_time As DateTime, ByVal m_Accept_seq As Integer, ByVal m_Course_account_kbn As Common.Enums.CourseAccountKbn)
            ' Calls the same base constructor as the parameterless overload. The parameter list
            ' follows the field declaration order from Reservation_id through Course_account_kbn,
            ' and the five Treatment_p fields have no parameter.
            MyBase.New()
        End Sub
#End Region

#Region " PrimaryKey "
        ''' <summary>
        ''' The key returned here is the appointment's, not the line's. Objects for different lines
        ''' of one appointment return the same PrimaryID, so use Reservation_line_id when rows must
        ''' be told apart.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' Reads the field directly rather than through the Reservation_id property; both
                ' give the same value. An object whose Reservation_id was never set returns 0.
                Return m_Reservation_id
            End Get
        End Property
#End Region

    End Class

End Namespace
