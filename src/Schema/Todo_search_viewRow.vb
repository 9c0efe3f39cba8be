Namespace Schema
    ''' <summary>
    ''' Marks the whole class so the debugger steps over these one-line accessors instead of
    ''' entering them on every property read.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Todo_search_viewRow
        Inherits System.Data.DataRow

        ''' <summary>
        ''' Typed view of the owning table, set once in the constructor; every accessor below uses
        ''' its DataColumn properties rather than column names, so no per-access name lookup
        ''' happens.
        ''' </summary>
        Private m_Todo_search_viewTable As Todo_search_viewTable

        ''' <summary>
        ''' Friend keeps construction inside the assembly; the DataRowBuilder comes from the table's
        ''' own row-creation path, and the base constructor binds the row to that table before the
        ''' cast below runs.
        ''' </summary>
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Me.Table is already set by MyBase.New, so the cast can happen here; if the row was
            ' built for any other table type, CType throws InvalidCastException and the row is
            ' never usable.
            m_Todo_search_viewTable = CType(Me.Table, Todo_search_viewTable)
        End Sub

        '''<summary>タスクID</summary>
        Public Property Todo_id() As Integer
            Get
                ' The indexer returns Object, and the Return relies on implicit narrowing to
                ' Integer; a DBNull field cannot be narrowed, so callers test IsTodo_idColumnNull
                ' before reading.
                Return Me((m_Todo_search_viewTable.Todo_idColumn))
            End Get
            Set(ByVal value As Integer)
                ' Writing through the indexer raises the table's column-changing and
                ' column-changed events, and an attached Unchanged row becomes Modified; column
                ' constraints defined on the table decide whether the value is accepted.
                Me(m_Todo_search_viewTable.Todo_idColumn) = value
            End Set
        End Property

        '''<summary>患者ID</summary>
        Public Property Patient_id() As Integer
            Get
                ' Patient_id and the patient columns that follow are separate fields; changing
                ' this id does not reload the name, phone or address values held in the same row.
                Return Me((m_Todo_search_viewTable.Patient_idColumn))
            End Get
            Set(ByVal value As Integer)
                Me(m_Todo_search_viewTable.Patient_idColumn) = value
            End Set
        End Property

        '''<summary>診察券番号</summary>
        Public Property Medical_no() As String
            Get
                ' Typed as String, yet a null field still does not come back as Nothing:
                ' converting DBNull to String fails, so a missing number is detected only through
                ' IsMedical_noColumnNull.
                Return Me((m_Todo_search_viewTable.Medical_noColumn))
            End Get
            Set(ByVal value As String)
                ' Any length or uniqueness rule for this value lives on the table's column
                ' definition, not here; the setter passes the string straight to the indexer.
                Me(m_Todo_search_viewTable.Medical_noColumn) = value
            End Set
        End Property

        '''<summary>患者氏名</summary>
        Public Property Patient_name() As String
            Get
                ' Same conversion rule as the other String getters: check IsPatient_nameColumnNull
                ' first when the name may be absent.
                Return Me((m_Todo_search_viewTable.Patient_nameColumn))
            End Get
            Set(ByVal value As String)
                Me(m_Todo_search_viewTable.Patient_nameColumn) = value
            End Set
        End Property

        '''<summary>発生日</summary>
        Public Property Todo_date() As Date
            Get
                ' The Date is returned with whatever time part is stored; nothing trims it to the
                ' day, so date-only comparisons need the caller to use its Date component.
                Return Me((m_Todo_search_viewTable.Todo_dateColumn))
            End Get
            Set(ByVal value As Date)
                Me(m_Todo_search_viewTable.Todo_dateColumn) = value
            End Set
        End Property

        '''<summary>担当者ID</summary>
        Public Property Staff_id() As Integer
            Get
                ' Staff_id and Staff_name sit side by side but are not linked; setting the id does
                ' not look up or replace the name.
                Return Me((m_Todo_search_viewTable.Staff_idColumn))
            End Get
            Set(ByVal value As Integer)
                Me(m_Todo_search_viewTable.Staff_idColumn) = value
            End Set
        End Property

        '''<summary>担当者</summary>
        Public Property Staff_name() As String
            Get
                ' Read as stored; if the assignee changes through Staff_id, this column keeps the
                ' earlier name until it is set as well.
                Return Me((m_Todo_search_viewTable.Staff_nameColumn))
            End Get
            Set(ByVal value As String)
                Me(m_Todo_search_viewTable.Staff_nameColumn) = value
            End Set
        End Property

        '''<summary>タスク内容</summary>
        Public Property Content() As String
            Get
                ' Content and Content_text are two independent columns; writing Content does not
                ' regenerate Content_text, so code that edits one keeps the other in step itself.
                Return Me((m_Todo_search_viewTable.ContentColumn))
            End Get
            Set(ByVal value As String)
                Me(m_Todo_search_viewTable.ContentColumn) = value
            End Set
        End Property

        '''<summary>タスク内容(表示用)</summary>
        Public Property Content_text() As String
            Get
                ' Returned exactly as stored, with no derivation from Content at read time.
                Return Me((m_Todo_search_viewTable.Content_textColumn))
            End Get
            Set(ByVal value As String)
                Me(m_Todo_search_viewTable.Content_textColumn) = value
            End Set
        End Property

        '''<summary>対応優先度 定数：Priority</summary>
        Public Property Priority_kbn() As FENDAZA.Common.Enums.Priority
            Get
                ' CType from the boxed value to the enum does not check membership: a stored 2
                ' becomes the Priority value 2 whether or not the enum names such a member, and a
                ' DBNull fails the conversion.
                Return CType(Me((m_Todo_search_viewTable.Priority_kbnColumn)), FENDAZA.Common.Enums.Priority)
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.Priority)
                ' The enum value is stored boxed as the enum type; any conversion to the column's
                ' own data type happens inside the DataRow assignment.
                Me(m_Todo_search_viewTable.Priority_kbnColumn) = value
            End Set
        End Property

        '''<summary>対応状況</summary>
        Public Property Completion_flag() As Boolean
            Get
                ' Implicit Boolean conversion maps a numeric stored value of 0 to False and any
                ' other number, such as 1 or -1, to True; DBNull cannot be converted.
                Return Me((m_Todo_search_viewTable.Completion_flagColumn))
            End Get
            Set(ByVal value As Boolean)
                Me(m_Todo_search_viewTable.Completion_flagColumn) = value
            End Set
        End Property

        '''<summary>患者氏名(カタカナ)</summary>
        Public Property Patient_name_kana() As String
            Get
                ' Kana spelling is a separate column from Patient_name; neither setter fills in
                ' the other.
                Return Me((m_Todo_search_viewTable.Patient_name_kanaColumn))
            End Get
            Set(ByVal value As String)
                Me(m_Todo_search_viewTable.Patient_name_kanaColumn) = value
            End Set
        End Property

        '''<summary>結婚フラグ</summary>
        Public Property Marriage_flag() As Boolean
            Get
                ' Marriage_flag does not gate Birth_name; both are read and written independently,
                ' so a previous surname can be present while the flag is False.
                Return Me((m_Todo_search_viewTable.Marriage_flagColumn))
            End Get
            Set(ByVal value As Boolean)
                Me(m_Todo_search_viewTable.Marriage_flagColumn) = value
            End Set
        End Property

        '''<summary>患者旧姓</summary>
        Public Property Birth_name() As String
            Get
                ' Returns the stored previous surname as is; a null field must be detected with
                ' IsBirth_nameColumnNull before reading.
                Return Me((m_Todo_search_viewTable.Birth_nameColumn))
            End Get
            Set(ByVal value As String)
                Me(m_Todo_search_viewTable.Birth_nameColumn) = value
            End Set
        End Property

        '''<summary>請求名義人</summary>
        Public Property Receipt_name() As String
            Get
                ' Independent of Patient_name; the row does not fall back to the patient's name
                ' when this field is null.
                Return Me((m_Todo_search_viewTable.Receipt_nameColumn))
            End Get
            Set(ByVal value As String)
                Me(m_Todo_search_viewTable.Receipt_nameColumn) = value
            End Set
        End Property

        '''<summary>性別区分   定数：Sex</summary>
        Public Property Sex_kbn() As FENDAZA.Common.Enums.Sex
            Get
                ' Same unchecked enum cast as Priority_kbn: the stored number is reinterpreted as
                ' a Sex value without range checking.
                Return CType(Me((m_Todo_search_viewTable.Sex_kbnColumn)), FENDAZA.Common.Enums.Sex)
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.Sex)
                Me(m_Todo_search_viewTable.Sex_kbnColumn) = value
            End Set
        End Property

        '''<summary>生年月日</summary>
        Public Property Birth_date() As Date
            Get
                ' Birth_date is only stored; no age or validation logic is attached to setting it.
                Return Me((m_Todo_search_viewTable.Birth_dateColumn))
            End Get
            Set(ByVal value As Date)
                Me(m_Todo_search_viewTable.Birth_dateColumn) = value
            End Set
        End Property

        '''<summary>年齢</summary>
        Public Property Age() As Integer
            Get
                ' Age is a stored column, not computed from Birth_date here: after Birth_date is
                ' changed, Age keeps its old value, for example 40, until it is assigned
                ' separately.
                Return Me((m_Todo_search_viewTable.AgeColumn))
            End Get
            Set(ByVal value As Integer)
                Me(m_Todo_search_viewTable.AgeColumn) = value
            End Set
        End Property

        '''<summary>自宅電話番号</summary>
        Public Property Home_phone() As String
            Get
                ' Each contact number has its own permission flag in the following property;
                ' setting the number to null does not clear that flag, nor does clearing the flag
                ' remove the number.
                Return Me((m_Todo_search_viewTable.Home_phoneColumn))
            End Get
            Set(ByVal value As String)
                Me(m_Todo_search_viewTable.Home_phoneColumn) = value
            End Set
        End Property

        '''<summary>自宅電話可フラグ</summary>
        Public Property Contactable_home_phone_flag() As Boolean
            Get
                ' Flag and Home_phone are checked separately; a True flag with a null number is a
                ' state the row allows.
                Return Me((m_Todo_search_viewTable.Contactable_home_phone_flagColumn))
            End Get
            Set(ByVal value As Boolean)
                Me(m_Todo_search_viewTable.Contactable_home_phone_flagColumn) = value
            End Set
        End Property

        '''<summary>携帯電話番号</summary>
        Public Property Mobile_phone() As String
            Get
                ' Same conversion rule as the other strings: a null number has to be tested with
                ' IsMobile_phoneColumnNull before reading.
                Return Me((m_Todo_search_viewTable.Mobile_phoneColumn))
            End Get
            Set(ByVal value As String)
                Me(m_Todo_search_viewTable.Mobile_phoneColumn) = value
            End Set
        End Property

        '''<summary>携帯電話可フラグ</summary>
        Public Property Contactable_mobile_phone_flag() As Boolean
            Get
                ' Read independently of Mobile_phone, with the usual numeric-to-Boolean rule of 0
                ' for False and any other number for True.
                Return Me((m_Todo_search_viewTable.Contactable_mobile_phone_flagColumn))
            End Get
            Set(ByVal value As Boolean)
                Me(m_Todo_search_viewTable.Contactable_mobile_phone_flagColumn) = value
            End Set
        End Property

        '''<summary>FAX</summary>
        Public Property Fax() As String
            Get
                ' Stored as a String, so the number keeps any formatting characters it was saved
                ' with.
                Return Me((m_Todo_search_viewTable.FaxColumn))
            End Get
            Set(ByVal value As String)
                Me(m_Todo_search_viewTable.FaxColumn) = value
            End Set
        End Property

        '''<summary>FAX可フラグ</summary>
        Public Property Contactable_fax_flag() As Boolean
            Get
                ' Permission flag for Fax; the row enforces no pairing between the two.
                Return Me((m_Todo_search_viewTable.Contactable_fax_flagColumn))
            End Get
            Set(ByVal value As Boolean)
                Me(m_Todo_search_viewTable.Contactable_fax_flagColumn) = value
            End Set
        End Property

        '''<summary>連絡時区分 定数：CallBy</summary>
        Public Property Call_by_kbn() As FENDAZA.Common.Enums.CallBy
            Get
                ' The stored value is cast to CallBy without range checking, so an unnamed number
                ' survives the round trip unchanged.
                Return CType(Me((m_Todo_search_viewTable.Call_by_kbnColumn)), FENDAZA.Common.Enums.CallBy)
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.CallBy)
                Me(m_Todo_search_viewTable.Call_by_kbnColumn) = value
            End Set
        End Property

        '''<summary>連絡時備考</summary>
        Public Property Call_by_memo() As String
            Get
                ' Free-text companion to Call_by_kbn; it is not cleared when the enum changes.
                Return Me((m_Todo_search_viewTable.Call_by_memoColumn))
            End Get
            Set(ByVal value As String)
                Me(m_Todo_search_viewTable.Call_by_memoColumn) = value
            End Set
        End Property

        '''<summary>Ｅメール1</summary>
        Public Property Mail_personal() As String
            Get
                ' The first mail address and its allowed flag, next, are separate columns with no
                ' consistency rule between them.
                Return Me((m_Todo_search_viewTable.Mail_personalColumn))
            End Get
            Set(ByVal value As String)
                Me(m_Todo_search_viewTable.Mail_personalColumn) = value
            End Set
        End Property

        '''<summary>Ｅメール1送信可フラグ</summary>
        Public Property Mail_personal_allowed_flag() As Boolean
            Get
                ' Read on its own; a True flag does not guarantee that Mail_personal holds an
                ' address.
                Return Me((m_Todo_search_viewTable.Mail_personal_allowed_flagColumn))
            End Get
            Set(ByVal value As Boolean)
                Me(m_Todo_search_viewTable.Mail_personal_allowed_flagColumn) = value
            End Set
        End Property

        '''<summary>Ｅメール2</summary>
        Public Property Mail_mobile() As String
            Get
                ' Second mail slot, independent of the first; nothing moves an address between the
                ' two slots.
                Return Me((m_Todo_search_viewTable.Mail_mobileColumn))
            End Get
            Set(ByVal value As String)
                Me(m_Todo_search_viewTable.Mail_mobileColumn) = value
            End Set
        End Property

        '''<summary>Ｅメール2送信可フラグ</summary>
        Public Property Mail_mobile_allowed_flag() As Boolean
            Get
                ' Permission flag for Mail_mobile, stored and read independently of the address.
                Return Me((m_Todo_search_viewTable.Mail_mobile_allowed_flagColumn))
            End Get
            Set(ByVal value As Boolean)
                Me(m_Todo_search_viewTable.Mail_mobile_allowed_flagColumn) = value
            End Set
        End Property

        '''<summary>自宅住所郵便番号</summary>
        Public Property Zip_code_home() As String
            Get
                ' Home postcode, kept as text so leading zeros and separators survive; it is not
                ' checked against the address lines.
                Return Me((m_Todo_search_viewTable.Zip_code_homeColumn))
            End Get
            Set(ByVal value As String)
                Me(m_Todo_search_viewTable.Zip_code_homeColumn) = value
            End Set
        End Property

        '''<summary>自宅住所１</summary>
        Public Property Address_home1() As String
            Get
                ' The two home address lines are separate columns; splitting or joining them is
                ' left to the caller.
                Return Me((m_Todo_search_viewTable.Address_home1Column))
            End Get
            Set(ByVal value As String)
                Me(m_Todo_search_viewTable.Address_home1Column) = value
            End Set
        End Property

        '''<summary>自宅住所２</summary>
        Public Property Address_home2() As String
            Get
                ' Second home line; may be null while the first holds a value.
                Return Me((m_Todo_search_viewTable.Address_home2Column))
            End Get
            Set(ByVal value As String)
                Me(m_Todo_search_viewTable.Address_home2Column) = value
            End Set
        End Property

        '''<summary>自宅DM可フラグ</summary>
        Public Property Dm_home_flag() As Boolean
            Get
                ' Home mailing flag; it does not depend on whether any home address column is
                ' filled.
                Return Me((m_Todo_search_viewTable.Dm_home_flagColumn))
            End Get
            Set(ByVal value As Boolean)
                Me(m_Todo_search_viewTable.Dm_home_flagColumn) = value
            End Set
        End Property

        '''<summary>その他住所氏名</summary>
        Public Property Other_name() As String
            Get
                ' The other-address group has its own name, postcode, two lines and mailing flag,
                ' kept apart from the home group.
                Return Me((m_Todo_search_viewTable.Other_nameColumn))
            End Get
            Set(ByVal value As String)
                Me(m_Todo_search_viewTable.Other_nameColumn) = value
            End Set
        End Property

        '''<summary>その他住所郵便番号</summary>
        Public Property Zip_code_other() As String
            Get
                ' Other-address postcode stored as text, independent of Zip_code_home.
                Return Me((m_Todo_search_viewTable.Zip_code_otherColumn))
            End Get
            Set(ByVal value As String)
                Me(m_Todo_search_viewTable.Zip_code_otherColumn) = value
            End Set
        End Property

        '''<summary>その他住所１</summary>
        Public Property Address_other1() As String
            Get
                ' First line of the other address; changing it leaves the home address untouched.
                Return Me((m_Todo_search_viewTable.Address_other1Column))
            End Get
            Set(ByVal value As String)
                Me(m_Todo_search_viewTable.Address_other1Column) = value
            End Set
        End Property

        '''<summary>その他住所２</summary>
        Public Property Address_other2() As String
            Get
                ' Second line of the other address, nullable like the rest.
                Return Me((m_Todo_search_viewTable.Address_other2Column))
            End Get
            Set(ByVal value As String)
                Me(m_Todo_search_viewTable.Address_other2Column) = value
            End Set
        End Property

        '''<summary>その他DM可フラグ</summary>
        Public Property Dm_other_flag() As Boolean
            Get
                ' Mailing flag for the other address, separate from Dm_home_flag; both can be True
                ' together.
                Return Me((m_Todo_search_viewTable.Dm_other_flagColumn))
            End Get
            Set(ByVal value As Boolean)
                Me(m_Todo_search_viewTable.Dm_other_flagColumn) = value
            End Set
        End Property

        '''<summary>初回来院日</summary>
        Public Property First_visit_date() As Date
            Get
                Return Me((m_Todo_search_viewTable.First_visit_dateColumn))
            End Get
            Set(ByVal value As Date)
                Me(m_Todo_search_viewTable.First_visit_dateColumn) = value
            End Set
        End Property

        '''<summary>注意事項</summary>
        Public Property Precautions() As String
            Get
                ' Free text returned as stored, with the usual DBNull conversion failure when
                ' empty in the database.
                Return Me((m_Todo_search_viewTable.PrecautionsColumn))
            End Get
            Set(ByVal value As String)
                Me(m_Todo_search_viewTable.PrecautionsColumn) = value
            End Set
        End Property

        '''<summary>職業名称</summary>
        Public Property Occupation_name() As String
            Get
                ' Occupation is kept as a name string, not as a key to another table.
                Return Me((m_Todo_search_viewTable.Occupation_nameColumn))
            End Get
            Set(ByVal value As String)
                Me(m_Todo_search_viewTable.Occupation_nameColumn) = value
            End Set
        End Property

        '''<summary>死亡フラグ</summary>
        Public Property Death_flag() As Boolean
            Get
                ' Death_flag and Death_date are independent columns; setting the flag does not
                ' require or fill a date, and a stored date does not turn the flag on.
                Return Me((m_Todo_search_viewTable.Death_flagColumn))
            End Get
            Set(ByVal value As Boolean)
                Me(m_Todo_search_viewTable.Death_flagColumn) = value
            End Set
        End Property

        '''<summary>死亡日</summary>
        Public Property Death_date() As Date
            Get
                ' Read with the common Date conversion; a null date alongside a True flag is
                ' allowed by the row.
                Return Me((m_Todo_search_viewTable.Death_dateColumn))
            End Get
            Set(ByVal value As Date)
                Me(m_Todo_search_viewTable.Death_dateColumn) = value
            End Set
        End Property

        '''<summary>ポイント会員フラグ</summary>
        Public Property Point_member_flag() As Boolean
            Get
                ' Membership flag read through the common Boolean conversion rule.
                Return Me((m_Todo_search_viewTable.Point_member_flagColumn))
            End Get
            Set(ByVal value As Boolean)
                Me(m_Todo_search_viewTable.Point_member_flagColumn) = value
            End Set
        End Property

        '''<summary>紹介者名</summary>
        Public Property Introduce_name() As String
            Get
                ' Introducer name as free text, with no link to another patient row.
                Return Me((m_Todo_search_viewTable.Introduce_nameColumn))
            End Get
            Set(ByVal value As String)
                Me(m_Todo_search_viewTable.Introduce_nameColumn) = value
            End Set
        End Property

        '''<summary>特記事項1</summary>
        Public Property Special_name1() As String
            Get
                ' The three numbered special-note columns are separate slots; nothing compacts
                ' them, so slot 2 may hold text while slot 1 is null.
                Return Me((m_Todo_search_viewTable.Special_name1Column))
            End Get
            Set(ByVal value As String)
                Me(m_Todo_search_viewTable.Special_name1Column) = value
            End Set
        End Property

        '''<summary>特記事項2</summary>
        Public Property Special_name2() As String
            Get
                ' Second note slot, read and written independently of the others.
                Return Me((m_Todo_search_viewTable.Special_name2Column))
            End Get
            Set(ByVal value As String)
                Me(m_Todo_search_viewTable.Special_name2Column) = value
            End Set
        End Property

        '''<summary>特記事項3</summary>
        Public Property Special_name3() As String
            Get
                ' Third note slot; the same null check applies before reading.
                Return Me((m_Todo_search_viewTable.Special_name3Column))
            End Get
            Set(ByVal value As String)
                Me(m_Todo_search_viewTable.Special_name3Column) = value
            End Set
        End Property

        '''<summary>身長</summary>
        Public Property Height() As Decimal
            Get
                ' Implicit conversion to Decimal: a stored Double such as 172.5 comes back as
                ' 172.5D, and DBNull cannot be converted.
                Return Me((m_Todo_search_viewTable.HeightColumn))
            End Get
            Set(ByVal value As Decimal)
                Me(m_Todo_search_viewTable.HeightColumn) = value
            End Set
        End Property

        '''<summary>体重</summary>
        Public Property Weight() As Decimal
            Get
                ' Weight uses the same Decimal conversion; nothing relates it to Height.
                Return Me((m_Todo_search_viewTable.WeightColumn))
            End Get
            Set(ByVal value As Decimal)
                Me(m_Todo_search_viewTable.WeightColumn) = value
            End Set
        End Property

        '''<summary>ＲＨ式　　定数：BloodRhway</summary>
        Public Property Blood_rhway_kbn() As FENDAZA.Common.Enums.BloodRhway
            Get
                ' Stored value cast to BloodRhway without checking that the enum names it.
                Return CType(Me((m_Todo_search_viewTable.Blood_rhway_kbnColumn)), FENDAZA.Common.Enums.BloodRhway)
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.BloodRhway)
                Me(m_Todo_search_viewTable.Blood_rhway_kbnColumn) = value
            End Set
        End Property

        '''<summary>ＡＢＯ式　　定数：BloodAbway</summary>
        Public Property Blood_abway_kbn() As FENDAZA.Common.Enums.BloodAbway
            Get
                ' Stored value cast to BloodAbway under the same unchecked rule as the other enum
                ' properties.
                Return CType(Me((m_Todo_search_viewTable.Blood_abway_kbnColumn)), FENDAZA.Common.Enums.BloodAbway)
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.BloodAbway)
                Me(m_Todo_search_viewTable.Blood_abway_kbnColumn) = value
            End Set
        End Property

        '''<summary>喫煙フラグ</summary>
        Public Property Smoking_flag() As Boolean
            Get
                ' Smoking flag; Smoking_detail is not cleared when the flag is set to False.
                Return Me((m_Todo_search_viewTable.Smoking_flagColumn))
            End Get
            Set(ByVal value As Boolean)
                Me(m_Todo_search_viewTable.Smoking_flagColumn) = value
            End Set
        End Property

        '''<summary>喫煙本数</summary>
        Public Property Smoking_detail() As String
            Get
                ' The amount is a String, so counts are free text and are never parsed or
                ' range-checked here.
                Return Me((m_Todo_search_viewTable.Smoking_detailColumn))
            End Get
            Set(ByVal value As String)
                Me(m_Todo_search_viewTable.Smoking_detailColumn) = value
            End Set
        End Property

        '''<summary>飲酒フラグ</summary>
        Public Property Drinking_flag() As Boolean
            Get
                ' Drinking flag, independent of Drinking_detail in the same way as the smoking
                ' pair.
                Return Me((m_Todo_search_viewTable.Drinking_flagColumn))
            End Get
            Set(ByVal value As Boolean)
                Me(m_Todo_search_viewTable.Drinking_flagColumn) = value
            End Set
        End Property

        '''<summary>飲酒量</summary>
        Public Property Drinking_detail() As String
            Get
                ' Amount as free text, with no numeric validation on set.
                Return Me((m_Todo_search_viewTable.Drinking_detailColumn))
            End Get
            Set(ByVal value As String)
                Me(m_Todo_search_viewTable.Drinking_detailColumn) = value
            End Set
        End Property

        '''<summary>感染病名1</summary>
        Public Property Infection_name1() As String
            Get
                ' First of three infection-name slots; the slots are filled and cleared
                ' individually.
                Return Me((m_Todo_search_viewTable.Infection_name1Column))
            End Get
            Set(ByVal value As String)
                Me(m_Todo_search_viewTable.Infection_name1Column) = value
            End Set
        End Property

        '''<summary>感染病名2</summary>
        Public Property Infection_name2() As String
            Get
                ' Second infection slot; may be set while the first is null.
                Return Me((m_Todo_search_viewTable.Infection_name2Column))
            End Get
            Set(ByVal value As String)
                Me(m_Todo_search_viewTable.Infection_name2Column) = value
            End Set
        End Property

        '''<summary>感染病名3</summary>
        Public Property Infection_name3() As String
            Get
                ' Third infection slot, with the same conversion rules as the other strings.
                Return Me((m_Todo_search_viewTable.Infection_name3Column))
            End Get
            Set(ByVal value As String)
                Me(m_Todo_search_viewTable.Infection_name3Column) = value
            End Set
        End Property

        '''<summary>アレルギー1</summary>
        Public Property Allergy_name1() As String
            Get
                ' First of three allergy-name slots, kept apart from the infection slots.
                Return Me((m_Todo_search_viewTable.Allergy_name1Column))
            End Get
            Set(ByVal value As String)
                Me(m_Todo_search_viewTable.Allergy_name1Column) = value
            End Set
        End Property

        '''<summary>アレルギー2</summary>
        Public Property Allergy_name2() As String
            Get
                ' Second allergy slot, independent of the first and third.
                Return Me((m_Todo_search_viewTable.Allergy_name2Column))
            End Get
            Set(ByVal value As String)
                Me(m_Todo_search_viewTable.Allergy_name2Column) = value
            End Set
        End Property

        '''<summary>アレルギー3</summary>
        Public Property Allergy_name3() As String
            Get
                ' Third allergy slot; reading it when null needs the IsAllergy_name3ColumnNull
                ' guard.
                Return Me((m_Todo_search_viewTable.Allergy_name3Column))
            End Get
            Set(ByVal value As String)
                Me(m_Todo_search_viewTable.Allergy_name3Column) = value
            End Set
        End Property

        '''<summary>感染症関連その他</summary>
        Public Property Infection_remarks() As String
            Get
                ' Catch-all infection remarks, separate from the three named slots.
                Return Me((m_Todo_search_viewTable.Infection_remarksColumn))
            End Get
            Set(ByVal value As String)
                Me(m_Todo_search_viewTable.Infection_remarksColumn) = value
            End Set
        End Property

        '''<summary>既往歴</summary>
        Public Property Medical_history() As String
            Get
                ' History text as stored; no structure is imposed by the row.
                Return Me((m_Todo_search_viewTable.Medical_historyColumn))
            End Get
            Set(ByVal value As String)
                Me(m_Todo_search_viewTable.Medical_historyColumn) = value
            End Set
        End Property

        '''<summary>他院受診時期1</summary>
        Public Property Other_clinic_time_1() As String
            Get
                ' The time of another-clinic visit is a String, not a Date, so setting it performs
                ' no date validation.
                Return Me((m_Todo_search_viewTable.Other_clinic_time_1Column))
            End Get
            Set(ByVal value As String)
                Me(m_Todo_search_viewTable.Other_clinic_time_1Column) = value
            End Set
        End Property

        '''<summary>他院受診内容1</summary>
        Public Property Other_clinic_content_1() As String
            Get
                ' Content of the first other-clinic entry; pairs with Other_clinic_time_1 only by
                ' name.
                Return Me((m_Todo_search_viewTable.Other_clinic_content_1Column))
            End Get
            Set(ByVal value As String)
                Me(m_Todo_search_viewTable.Other_clinic_content_1Column) = value
            End Set
        End Property

        '''<summary>他院受診時期2</summary>
        Public Property Other_clinic_time_2() As String
            Get
                ' Second other-clinic time, also free text.
                Return Me((m_Todo_search_viewTable.Other_clinic_time_2Column))
            End Get
            Set(ByVal value As String)
                Me(m_Todo_search_viewTable.Other_clinic_time_2Column) = value
            End Set
        End Property

        '''<summary>他院受診内容2</summary>
        Public Property Other_clinic_content_2() As String
            Get
                ' Content of the second other-clinic entry, independent of the first pair.
                Return Me((m_Todo_search_viewTable.Other_clinic_content_2Column))
            End Get
            Set(ByVal value As String)
                Me(m_Todo_search_viewTable.Other_clinic_content_2Column) = value
            End Set
        End Property

        '''<summary>連絡員(職種)1</summary>
        Public Property Staff_job_name1() As String
            Get
                ' The numbered job/name pairs are separate columns from Staff_id and Staff_name
                ' above; writing one pair never touches the other.
                Return Me((m_Todo_search_viewTable.Staff_job_name1Column))
            End Get
            Set(ByVal value As String)
                Me(m_Todo_search_viewTable.Staff_job_name1Column) = value
            End Set
        End Property

        '''<summary>連絡員(氏名)1</summary>
        Public Property Staff_name1() As String
            Get
                ' Name of the first numbered contact; it is not resolved from Staff_job_name1.
                Return Me((m_Todo_search_viewTable.Staff_name1Column))
            End Get
            Set(ByVal value As String)
                Me(m_Todo_search_viewTable.Staff_name1Column) = value
            End Set
        End Property

        '''<summary>連絡員(職種)2</summary>
        Public Property Staff_job_name2() As String
            Get
                ' Job name of the second contact pair, stored on its own.
                Return Me((m_Todo_search_viewTable.Staff_job_name2Column))
            End Get
            Set(ByVal value As String)
                Me(m_Todo_search_viewTable.Staff_job_name2Column) = value
            End Set
        End Property

        '''<summary>連絡員(氏名)2</summary>
        Public Property Staff_name2() As String
            Get
                ' Name of the second contact pair, independent of Staff_name and Staff_name1.
                Return Me((m_Todo_search_viewTable.Staff_name2Column))
            End Get
            Set(ByVal value As String)
                Me(m_Todo_search_viewTable.Staff_name2Column) = value
            End Set
        End Property

        '''<summary>受付日</summary>
        Public Property Reception_date() As Date
            Get
                Return Me((m_Todo_search_viewTable.Reception_dateColumn))
            End Get
            Set(ByVal value As Date)
                Me(m_Todo_search_viewTable.Reception_dateColumn) = value
            End Set
        End Property

        '''<summary>患者pConnect_ID</summary>
        Public Property Patient_pconnect_id() As Integer
            Get
                ' Integer conversion from the stored value; a null id fails the conversion, so
                ' test IsPatient_pconnect_idColumnNull first.
                Return Me((m_Todo_search_viewTable.Patient_pconnect_idColumn))
            End Get
            Set(ByVal value As Integer)
                Me(m_Todo_search_viewTable.Patient_pconnect_idColumn) = value
            End Set
        End Property

        '''<summary>患者pConnect作成日</summary>
        Public Property Patient_pconnect_create_date() As Date
            Get
                ' Creation date for the pconnect record, kept separately from Create_date below.
                Return Me((m_Todo_search_viewTable.Patient_pconnect_create_dateColumn))
            End Get
            Set(ByVal value As Date)
                Me(m_Todo_search_viewTable.Patient_pconnect_create_dateColumn) = value
            End Set
        End Property

        '''<summary>施設ID</summary>
        Public Property Base_id() As Integer
            Get
                ' Base_id is an ordinary read-write column; the row does not restrict which values
                ' it may take.
                Return Me((m_Todo_search_viewTable.Base_idColumn))
            End Get
            Set(ByVal value As Integer)
                Me(m_Todo_search_viewTable.Base_idColumn) = value
            End Set
        End Property

        '''<summary>作成日時</summary>
        Public Property Create_date() As Date
            Get
                ' Audit columns are plain read-write properties; the row itself never stamps
                ' Create_date or Update_date when other properties change.
                Return Me((m_Todo_search_viewTable.Create_dateColumn))
            End Get
            Set(ByVal value As Date)
                Me(m_Todo_search_viewTable.Create_dateColumn) = value
            End Set
        End Property

        '''<summary>作成者ID</summary>
        Public Property Create_user_id() As Integer
            Get
                ' Creator id, stored like any other Integer column.
                Return Me((m_Todo_search_viewTable.Create_user_idColumn))
            End Get
            Set(ByVal value As Integer)
                Me(m_Todo_search_viewTable.Create_user_idColumn) = value
            End Set
        End Property

        '''<summary>更新日時</summary>
        Public Property Update_date() As Date
            Get
                ' Update timestamp; setting other fields does not refresh it automatically.
                Return Me((m_Todo_search_viewTable.Update_dateColumn))
            End Get
            Set(ByVal value As Date)
                Me(m_Todo_search_viewTable.Update_dateColumn) = value
            End Set
        End Property

        '''<summary>更新者ID</summary>
        Public Property Update_user_id() As Integer
            Get
                ' Updater id; like Update_date it changes only when assigned.
                Return Me((m_Todo_search_viewTable.Update_user_idColumn))
            End Get
            Set(ByVal value As Integer)
                Me(m_Todo_search_viewTable.Update_user_idColumn) = value
            End Set
        End Property

        '''<summary>処理区分   定数：DataState</summary>
        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                ' Cast to DataState without checking membership, so a stored number outside the
                ' enum's names passes through unchanged.
                Return CType(Me((m_Todo_search_viewTable.Data_stateColumn)), FENDAZA.Common.Enums.DataState)
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.DataState)
                ' Writing Data_state is separate from the DataRow's own RowState, which the
                ' indexer assignment changes independently.
                Me(m_Todo_search_viewTable.Data_stateColumn) = value
            End Set
        End Property

        Public Function IsTodo_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Todo_idColumn)
        End Function

        ''' <summary>
        ''' Guard for Patient_id: when it returns True, reading the property would fail in the
        ''' Integer conversion.
        ''' </summary>
        Public Function IsPatient_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Patient_idColumn)
        End Function

        ''' <summary>
        ''' Distinguishes a null number from an empty string; an empty string returns False here.
        ''' </summary>
        Public Function IsMedical_noColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Medical_noColumn)
        End Function

        ''' <summary>
        ''' Guard for Patient_name, needed because the String getter does not map DBNull to Nothing.
        ''' </summary>
        Public Function IsPatient_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Patient_nameColumn)
        End Function

        Public Function IsTodo_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Todo_dateColumn)
        End Function

        Public Function IsStaff_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Staff_idColumn)
        End Function

        ''' <summary>
        ''' An empty string stored in Staff_name is not null and returns False.
        ''' </summary>
        Public Function IsStaff_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Staff_nameColumn)
        End Function

        Public Function IsContentColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.ContentColumn)
        End Function

        ''' <summary>
        ''' Checks Content_text alone; a null Content does not make this return True.
        ''' </summary>
        Public Function IsContent_textColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Content_textColumn)
        End Function

        ''' <summary>
        ''' Guard for the Priority enum cast, which cannot convert DBNull.
        ''' </summary>
        Public Function IsPriority_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Priority_kbnColumn)
        End Function

        ''' <summary>
        ''' A null completion flag is neither True nor False; this is the only way to recognise that
        ''' state.
        ''' </summary>
        Public Function IsCompletion_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Completion_flagColumn)
        End Function

        Public Function IsPatient_name_kanaColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Patient_name_kanaColumn)
        End Function

        Public Function IsMarriage_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Marriage_flagColumn)
        End Function

        Public Function IsBirth_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Birth_nameColumn)
        End Function

        Public Function IsReceipt_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Receipt_nameColumn)
        End Function

        ''' <summary>
        ''' Guard for the Sex enum cast.
        ''' </summary>
        Public Function IsSex_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Sex_kbnColumn)
        End Function

        ''' <summary>
        ''' Checks Birth_date only; Age may still hold a value when this returns True.
        ''' </summary>
        Public Function IsBirth_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Birth_dateColumn)
        End Function

        ''' <summary>
        ''' Guard for Age, whose value is independent of Birth_date being null.
        ''' </summary>
        Public Function IsAgeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.AgeColumn)
        End Function

        Public Function IsHome_phoneColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Home_phoneColumn)
        End Function

        ''' <summary>
        ''' A null permission flag is distinct from False and is reported only here.
        ''' </summary>
        Public Function IsContactable_home_phone_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Contactable_home_phone_flagColumn)
        End Function

        Public Function IsMobile_phoneColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Mobile_phoneColumn)
        End Function

        Public Function IsContactable_mobile_phone_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Contactable_mobile_phone_flagColumn)
        End Function

        Public Function IsFaxColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.FaxColumn)
        End Function

        Public Function IsContactable_fax_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Contactable_fax_flagColumn)
        End Function

        ''' <summary>
        ''' Guard for the CallBy enum cast, which fails on DBNull.
        ''' </summary>
        Public Function IsCall_by_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Call_by_kbnColumn)
        End Function

        Public Function IsCall_by_memoColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Call_by_memoColumn)
        End Function

        Public Function IsMail_personalColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Mail_personalColumn)
        End Function

        Public Function IsMail_personal_allowed_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Mail_personal_allowed_flagColumn)
        End Function

        Public Function IsMail_mobileColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Mail_mobileColumn)
        End Function

        Public Function IsMail_mobile_allowed_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Mail_mobile_allowed_flagColumn)
        End Function

        Public Function IsZip_code_homeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Zip_code_homeColumn)
        End Function

        Public Function IsAddress_home1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Address_home1Column)
        End Function

        Public Function IsAddress_home2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Address_home2Column)
        End Function

        ''' <summary>
        ''' Null mailing flag is a third state besides True and False.
        ''' </summary>
        Public Function IsDm_home_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Dm_home_flagColumn)
        End Function

        Public Function IsOther_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Other_nameColumn)
        End Function

        Public Function IsZip_code_otherColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Zip_code_otherColumn)
        End Function

        Public Function IsAddress_other1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Address_other1Column)
        End Function

        Public Function IsAddress_other2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Address_other2Column)
        End Function

        Public Function IsDm_other_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Dm_other_flagColumn)
        End Function

        ''' <summary>
        ''' Guard for First_visit_date before the Date conversion.
        ''' </summary>
        Public Function IsFirst_visit_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.First_visit_dateColumn)
        End Function

        Public Function IsPrecautionsColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.PrecautionsColumn)
        End Function

        Public Function IsOccupation_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Occupation_nameColumn)
        End Function

        ''' <summary>
        ''' Independent of IsDeath_dateColumnNull; either field can be null alone.
        ''' </summary>
        Public Function IsDeath_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Death_flagColumn)
        End Function

        Public Function IsDeath_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Death_dateColumn)
        End Function

        Public Function IsPoint_member_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Point_member_flagColumn)
        End Function

        Public Function IsIntroduce_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Introduce_nameColumn)
        End Function

        Public Function IsSpecial_name1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Special_name1Column)
        End Function

        Public Function IsSpecial_name2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Special_name2Column)
        End Function

        Public Function IsSpecial_name3ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Special_name3Column)
        End Function

        ''' <summary>
        ''' Guard for the Decimal conversion in Height.
        ''' </summary>
        Public Function IsHeightColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.HeightColumn)
        End Function

        Public Function IsWeightColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.WeightColumn)
        End Function

        ''' <summary>
        ''' Guard for the BloodRhway enum cast.
        ''' </summary>
        Public Function IsBlood_rhway_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Blood_rhway_kbnColumn)
        End Function

        ''' <summary>
        ''' Guard for the BloodAbway enum cast.
        ''' </summary>
        Public Function IsBlood_abway_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Blood_abway_kbnColumn)
        End Function

        ''' <summary>
        ''' Checks only the flag; Smoking_detail may still hold text.
        ''' </summary>
        Public Function IsSmoking_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Smoking_flagColumn)
        End Function

        Public Function IsSmoking_detailColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Smoking_detailColumn)
        End Function

        Public Function IsDrinking_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Drinking_flagColumn)
        End Function

        Public Function IsDrinking_detailColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Drinking_detailColumn)
        End Function

        ''' <summary>
        ''' Each numbered slot has its own check, so testing slot 1 says nothing about slots 2 and
        ''' 3.
        ''' </summary>
        Public Function IsInfection_name1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Infection_name1Column)
        End Function

        Public Function IsInfection_name2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Infection_name2Column)
        End Function

        Public Function IsInfection_name3ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Infection_name3Column)
        End Function

        Public Function IsAllergy_name1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Allergy_name1Column)
        End Function

        Public Function IsAllergy_name2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Allergy_name2Column)
        End Function

        Public Function IsAllergy_name3ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Allergy_name3Column)
        End Function

        Public Function IsInfection_remarksColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Infection_remarksColumn)
        End Function

        Public Function IsMedical_historyColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Medical_historyColumn)
        End Function

        ''' <summary>
        ''' Guard for the first other-clinic time; an empty string is not reported as null.
        ''' </summary>
        Public Function IsOther_clinic_time_1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Other_clinic_time_1Column)
        End Function

        Public Function IsOther_clinic_content_1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Other_clinic_content_1Column)
        End Function

        Public Function IsOther_clinic_time_2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Other_clinic_time_2Column)
        End Function

        Public Function IsOther_clinic_content_2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Other_clinic_content_2Column)
        End Function

        Public Function IsStaff_job_name1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Staff_job_name1Column)
        End Function

        Public Function IsStaff_name1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Staff_name1Column)
        End Function

        Public Function IsStaff_job_name2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Staff_job_name2Column)
        End Function

        Public Function IsStaff_name2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Staff_name2Column)
        End Function

        Public Function IsReception_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Reception_dateColumn)
        End Function

        ''' <summary>
        ''' Guard for Patient_pconnect_id before its Integer conversion.
        ''' </summary>
        Public Function IsPatient_pconnect_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Patient_pconnect_idColumn)
        End Function

        Public Function IsPatient_pconnect_create_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Patient_pconnect_create_dateColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Base_idColumn)
        End Function

        ''' <summary>
        ''' Guard for Create_date before its Date conversion.
        ''' </summary>
        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Update_user_idColumn)
        End Function

        ''' <summary>
        ''' Guard for the DataState enum cast, which cannot convert DBNull.
        ''' </summary>
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Todo_search_viewTable.Data_stateColumn)
        End Function

        ''' <summary>
        ''' Convert.DBNull is the same object as DBNull.Value, so afterwards IsTodo_idColumnNull
        ''' returns True; a column that disallows nulls rejects the assignment with an exception.
        ''' </summary>
        Public Sub SetTodo_idColumnNull()
            Me(Me.m_Todo_search_viewTable.Todo_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clears only Patient_id; the other patient columns keep their values.
        ''' </summary>
        Public Sub SetPatient_idColumnNull()
            Me(Me.m_Todo_search_viewTable.Patient_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Stores DBNull rather than an empty string, so later reads of Medical_no fail until a
        ''' value is written again.
        ''' </summary>
        Public Sub SetMedical_noColumnNull()
            Me(Me.m_Todo_search_viewTable.Medical_noColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPatient_nameColumnNull()
            Me(Me.m_Todo_search_viewTable.Patient_nameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetTodo_dateColumnNull()
            Me(Me.m_Todo_search_viewTable.Todo_dateColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clears the id alone; Staff_name keeps its text.
        ''' </summary>
        Public Sub SetStaff_idColumnNull()
            Me(Me.m_Todo_search_viewTable.Staff_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetStaff_nameColumnNull()
            Me(Me.m_Todo_search_viewTable.Staff_nameColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Nulls Content only; Content_text is left as it was.
        ''' </summary>
        Public Sub SetContentColumnNull()
            Me(Me.m_Todo_search_viewTable.ContentColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetContent_textColumnNull()
            Me(Me.m_Todo_search_viewTable.Content_textColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' After clearing, Priority_kbn cannot be read until a new enum value is set.
        ''' </summary>
        Public Sub SetPriority_kbnColumnNull()
            Me(Me.m_Todo_search_viewTable.Priority_kbnColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Puts the completion flag into its null state, distinct from setting it to False.
        ''' </summary>
        Public Sub SetCompletion_flagColumnNull()
            Me(Me.m_Todo_search_viewTable.Completion_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPatient_name_kanaColumnNull()
            Me(Me.m_Todo_search_viewTable.Patient_name_kanaColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMarriage_flagColumnNull()
            Me(Me.m_Todo_search_viewTable.Marriage_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBirth_nameColumnNull()
            Me(Me.m_Todo_search_viewTable.Birth_nameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetReceipt_nameColumnNull()
            Me(Me.m_Todo_search_viewTable.Receipt_nameColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clears the Sex value; the enum getter fails until it is set again.
        ''' </summary>
        Public Sub SetSex_kbnColumnNull()
            Me(Me.m_Todo_search_viewTable.Sex_kbnColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Nulls Birth_date without touching Age.
        ''' </summary>
        Public Sub SetBirth_dateColumnNull()
            Me(Me.m_Todo_search_viewTable.Birth_dateColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Nulls Age alone; Birth_date keeps its value.
        ''' </summary>
        Public Sub SetAgeColumnNull()
            Me(Me.m_Todo_search_viewTable.AgeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetHome_phoneColumnNull()
            Me(Me.m_Todo_search_viewTable.Home_phoneColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Nulls the permission flag but leaves Home_phone in place.
        ''' </summary>
        Public Sub SetContactable_home_phone_flagColumnNull()
            Me(Me.m_Todo_search_viewTable.Contactable_home_phone_flagColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Removes the mobile number while its permission flag stays as it was.
        ''' </summary>
        Public Sub SetMobile_phoneColumnNull()
            Me(Me.m_Todo_search_viewTable.Mobile_phoneColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetContactable_mobile_phone_flagColumnNull()
            Me(Me.m_Todo_search_viewTable.Contactable_mobile_phone_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetFaxColumnNull()
            Me(Me.m_Todo_search_viewTable.FaxColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetContactable_fax_flagColumnNull()
            Me(Me.m_Todo_search_viewTable.Contactable_fax_flagColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' After clearing, Call_by_kbn fails on read; Call_by_memo is untouched.
        ''' </summary>
        Public Sub SetCall_by_kbnColumnNull()
            Me(Me.m_Todo_search_viewTable.Call_by_kbnColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCall_by_memoColumnNull()
            Me(Me.m_Todo_search_viewTable.Call_by_memoColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Removes the first mail address; its allowed flag is left alone.
        ''' </summary>
        Public Sub SetMail_personalColumnNull()
            Me(Me.m_Todo_search_viewTable.Mail_personalColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMail_personal_allowed_flagColumnNull()
            Me(Me.m_Todo_search_viewTable.Mail_personal_allowed_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMail_mobileColumnNull()
            Me(Me.m_Todo_search_viewTable.Mail_mobileColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMail_mobile_allowed_flagColumnNull()
            Me(Me.m_Todo_search_viewTable.Mail_mobile_allowed_flagColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clears only the postcode; the home address lines stay.
        ''' </summary>
        Public Sub SetZip_code_homeColumnNull()
            Me(Me.m_Todo_search_viewTable.Zip_code_homeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetAddress_home1ColumnNull()
            Me(Me.m_Todo_search_viewTable.Address_home1Column) = System.Convert.DBNull
        End Sub

        Public Sub SetAddress_home2ColumnNull()
            Me(Me.m_Todo_search_viewTable.Address_home2Column) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Puts the home mailing flag into the null state, not False.
        ''' </summary>
        Public Sub SetDm_home_flagColumnNull()
            Me(Me.m_Todo_search_viewTable.Dm_home_flagColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clears the other-address name without touching its postcode or lines.
        ''' </summary>
        Public Sub SetOther_nameColumnNull()
            Me(Me.m_Todo_search_viewTable.Other_nameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetZip_code_otherColumnNull()
            Me(Me.m_Todo_search_viewTable.Zip_code_otherColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetAddress_other1ColumnNull()
            Me(Me.m_Todo_search_viewTable.Address_other1Column) = System.Convert.DBNull
        End Sub

        Public Sub SetAddress_other2ColumnNull()
            Me(Me.m_Todo_search_viewTable.Address_other2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetDm_other_flagColumnNull()
            Me(Me.m_Todo_search_viewTable.Dm_other_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetFirst_visit_dateColumnNull()
            Me(Me.m_Todo_search_viewTable.First_visit_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPrecautionsColumnNull()
            Me(Me.m_Todo_search_viewTable.PrecautionsColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetOccupation_nameColumnNull()
            Me(Me.m_Todo_search_viewTable.Occupation_nameColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Nulls the flag alone; Death_date keeps any stored date.
        ''' </summary>
        Public Sub SetDeath_flagColumnNull()
            Me(Me.m_Todo_search_viewTable.Death_flagColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Nulls the date alone; Death_flag is unchanged.
        ''' </summary>
        Public Sub SetDeath_dateColumnNull()
            Me(Me.m_Todo_search_viewTable.Death_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPoint_member_flagColumnNull()
            Me(Me.m_Todo_search_viewTable.Point_member_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetIntroduce_nameColumnNull()
            Me(Me.m_Todo_search_viewTable.Introduce_nameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetSpecial_name1ColumnNull()
            Me(Me.m_Todo_search_viewTable.Special_name1Column) = System.Convert.DBNull
        End Sub

        Public Sub SetSpecial_name2ColumnNull()
            Me(Me.m_Todo_search_viewTable.Special_name2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetSpecial_name3ColumnNull()
            Me(Me.m_Todo_search_viewTable.Special_name3Column) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' After clearing, the Decimal getter for Height fails until a number is written.
        ''' </summary>
        Public Sub SetHeightColumnNull()
            Me(Me.m_Todo_search_viewTable.HeightColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetWeightColumnNull()
            Me(Me.m_Todo_search_viewTable.WeightColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clears the Rh value; the enum getter fails until it is set again.
        ''' </summary>
        Public Sub SetBlood_rhway_kbnColumnNull()
            Me(Me.m_Todo_search_viewTable.Blood_rhway_kbnColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBlood_abway_kbnColumnNull()
            Me(Me.m_Todo_search_viewTable.Blood_abway_kbnColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Nulls the smoking flag while Smoking_detail keeps its text.
        ''' </summary>
        Public Sub SetSmoking_flagColumnNull()
            Me(Me.m_Todo_search_viewTable.Smoking_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetSmoking_detailColumnNull()
            Me(Me.m_Todo_search_viewTable.Smoking_detailColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetDrinking_flagColumnNull()
            Me(Me.m_Todo_search_viewTable.Drinking_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetDrinking_detailColumnNull()
            Me(Me.m_Todo_search_viewTable.Drinking_detailColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clears slot 1 only; the other infection slots are not shifted up.
        ''' </summary>
        Public Sub SetInfection_name1ColumnNull()
            Me(Me.m_Todo_search_viewTable.Infection_name1Column) = System.Convert.DBNull
        End Sub

        Public Sub SetInfection_name2ColumnNull()
            Me(Me.m_Todo_search_viewTable.Infection_name2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetInfection_name3ColumnNull()
            Me(Me.m_Todo_search_viewTable.Infection_name3Column) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clears the first allergy slot without compacting the remaining two.
        ''' </summary>
        Public Sub SetAllergy_name1ColumnNull()
            Me(Me.m_Todo_search_viewTable.Allergy_name1Column) = System.Convert.DBNull
        End Sub

        Public Sub SetAllergy_name2ColumnNull()
            Me(Me.m_Todo_search_viewTable.Allergy_name2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetAllergy_name3ColumnNull()
            Me(Me.m_Todo_search_viewTable.Allergy_name3Column) = System.Convert.DBNull
        End Sub

        Public Sub SetInfection_remarksColumnNull()
            Me(Me.m_Todo_search_viewTable.Infection_remarksColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMedical_historyColumnNull()
            Me(Me.m_Todo_search_viewTable.Medical_historyColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clears the first other-clinic time; its paired content column is unaffected.
        ''' </summary>
        Public Sub SetOther_clinic_time_1ColumnNull()
            Me(Me.m_Todo_search_viewTable.Other_clinic_time_1Column) = System.Convert.DBNull
        End Sub

        Public Sub SetOther_clinic_content_1ColumnNull()
            Me(Me.m_Todo_search_viewTable.Other_clinic_content_1Column) = System.Convert.DBNull
        End Sub

        Public Sub SetOther_clinic_time_2ColumnNull()
            Me(Me.m_Todo_search_viewTable.Other_clinic_time_2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetOther_clinic_content_2ColumnNull()
            Me(Me.m_Todo_search_viewTable.Other_clinic_content_2Column) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Nulls the first contact's job name while the contact name stays.
        ''' </summary>
        Public Sub SetStaff_job_name1ColumnNull()
            Me(Me.m_Todo_search_viewTable.Staff_job_name1Column) = System.Convert.DBNull
        End Sub

        Public Sub SetStaff_name1ColumnNull()
            Me(Me.m_Todo_search_viewTable.Staff_name1Column) = System.Convert.DBNull
        End Sub

        Public Sub SetStaff_job_name2ColumnNull()
            Me(Me.m_Todo_search_viewTable.Staff_job_name2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetStaff_name2ColumnNull()
            Me(Me.m_Todo_search_viewTable.Staff_name2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetReception_dateColumnNull()
            Me(Me.m_Todo_search_viewTable.Reception_dateColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' After clearing, Patient_pconnect_id fails on read until reassigned.
        ''' </summary>
        Public Sub SetPatient_pconnect_idColumnNull()
            Me(Me.m_Todo_search_viewTable.Patient_pconnect_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPatient_pconnect_create_dateColumnNull()
            Me(Me.m_Todo_search_viewTable.Patient_pconnect_create_dateColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Nulls Base_id; a column that disallows nulls rejects the write at assignment time.
        ''' </summary>
        Public Sub SetBase_idColumnNull()
            Me(Me.m_Todo_search_viewTable.Base_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clears the creation timestamp; nothing restamps it automatically.
        ''' </summary>
        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Todo_search_viewTable.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Todo_search_viewTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Nulls Update_date; later property writes do not refill it.
        ''' </summary>
        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Todo_search_viewTable.Update_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Todo_search_viewTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' After clearing, the DataState getter fails until a value is set; the DataRow's own
        ''' RowState still changes from the assignment itself.
        ''' </summary>
        Public Sub SetData_stateColumnNull()
            Me(Me.m_Todo_search_viewTable.Data_stateColumn) = System.Convert.DBNull
        End Sub

    End Class
End Namespace
