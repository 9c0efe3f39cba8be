Option Strict Off
Option Explicit On

Namespace Schema
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Reservation_search_viewRow
        Inherits System.Data.DataRow

        Private m_Reservation_search_viewTable As Reservation_search_viewTable

        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            m_Reservation_search_viewTable = CType(Me.Table, Reservation_search_viewTable)
        End Sub

        ' -----------------------------------------------------------------------
        ' <summary>
        ' 予約ID
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Reservation_id() As Integer
            Get
                Return CType(Me(m_Reservation_search_viewTable.Reservation_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(m_Reservation_search_viewTable.Reservation_idColumn) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 患者ID
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Patient_id() As Integer
            Get
                Return CType(Me(m_Reservation_search_viewTable.Patient_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(m_Reservation_search_viewTable.Patient_idColumn) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' カルテNo.
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Medical_no() As String
            Get
                Return CType(Me(m_Reservation_search_viewTable.Medical_noColumn), String)
            End Get
            Set(ByVal value As String)
                Me(m_Reservation_search_viewTable.Medical_noColumn) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 患者名
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Patient_name() As String
            Get
                Return CType(Me(m_Reservation_search_viewTable.Patient_nameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(m_Reservation_search_viewTable.Patient_nameColumn) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 予約日時
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Reservation_date() As Date
            Get
                Return CType(Me(m_Reservation_search_viewTable.Reservation_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(m_Reservation_search_viewTable.Reservation_dateColumn) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 広告ID
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Advertise_id() As Integer
            Get
                Return CType(Me(m_Reservation_search_viewTable.Advertise_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(m_Reservation_search_viewTable.Advertise_idColumn) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 広告
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Advertise_name() As String
            Get
                Return CType(Me(m_Reservation_search_viewTable.Advertise_nameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(m_Reservation_search_viewTable.Advertise_nameColumn) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' キャンセル理由
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Cancel_reason() As String
            Get
                Return CType(Me(m_Reservation_search_viewTable.Cancel_reasonColumn), String)
            End Get
            Set(ByVal value As String)
                Me(m_Reservation_search_viewTable.Cancel_reasonColumn) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 備考
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Remarks() As String
            Get
                Return CType(Me(m_Reservation_search_viewTable.RemarksColumn), String)
            End Get
            Set(ByVal value As String)
                Me(m_Reservation_search_viewTable.RemarksColumn) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' フリガナ
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Patient_name_kana() As String
            Get
                Return CType(Me(m_Reservation_search_viewTable.Patient_name_kanaColumn), String)
            End Get
            Set(ByVal value As String)
                Me(m_Reservation_search_viewTable.Patient_name_kanaColumn) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 結婚済フラグ
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Marriage_flag() As Boolean
            Get
                Return CType(Me(m_Reservation_search_viewTable.Marriage_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(m_Reservation_search_viewTable.Marriage_flagColumn) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 旧姓名
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Birth_name() As String
            Get
                Return CType(Me(m_Reservation_search_viewTable.Birth_nameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(m_Reservation_search_viewTable.Birth_nameColumn) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 領収書宛名
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Receipt_name() As String
            Get
                Return CType(Me(m_Reservation_search_viewTable.Receipt_nameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(m_Reservation_search_viewTable.Receipt_nameColumn) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 性別
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Sex_kbn() As FENDAZA.Common.Enums.Sex
            Get
                Return CType(CType(Me(m_Reservation_search_viewTable.Sex_kbnColumn), Integer), FENDAZA.Common.Enums.Sex)
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.Sex)
                Me(m_Reservation_search_viewTable.Sex_kbnColumn) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 生年月日
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Birth_date() As Date
            Get
                Return CType(Me(m_Reservation_search_viewTable.Birth_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(m_Reservation_search_viewTable.Birth_dateColumn) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 年齢
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Age() As Integer
            Get
                Return CType(Me(m_Reservation_search_viewTable.AgeColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(m_Reservation_search_viewTable.AgeColumn) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 携帯（自宅）
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Home_phone() As String
            Get
                Return CType(Me(m_Reservation_search_viewTable.Home_phoneColumn), String)
            End Get
            Set(ByVal value As String)
                Me(m_Reservation_search_viewTable.Home_phoneColumn) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 携帯（自宅）連絡可能
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Contactable_home_phone_flag() As Boolean
            Get
                Return CType(Me(m_Reservation_search_viewTable.Contactable_home_phone_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(m_Reservation_search_viewTable.Contactable_home_phone_flagColumn) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 携帯（携帯）
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Mobile_phone() As String
            Get
                Return CType(Me(m_Reservation_search_viewTable.Mobile_phoneColumn), String)
            End Get
            Set(ByVal value As String)
                Me(m_Reservation_search_viewTable.Mobile_phoneColumn) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 携帯（携帯）連絡可能
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Contactable_mobile_phone_flag() As Boolean
            Get
                Return CType(Me(m_Reservation_search_viewTable.Contactable_mobile_phone_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(m_Reservation_search_viewTable.Contactable_mobile_phone_flagColumn) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' FAX
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Fax() As String
            Get
                Return CType(Me(m_Reservation_search_viewTable.FaxColumn), String)
            End Get
            Set(ByVal value As String)
                Me(m_Reservation_search_viewTable.FaxColumn) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' FAX連絡可能
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Contactable_fax_flag() As Boolean
            Get
                Return CType(Me(m_Reservation_search_viewTable.Contactable_fax_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(m_Reservation_search_viewTable.Contactable_fax_flagColumn) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 誰からの電話か
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Call_by_kbn() As FENDAZA.Common.Enums.CallBy
            Get
                Return CType(CType(Me(m_Reservation_search_viewTable.Call_by_kbnColumn), Integer), FENDAZA.Common.Enums.CallBy)
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.CallBy)
                Me(m_Reservation_search_viewTable.Call_by_kbnColumn) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' きっかけ　備考
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Call_by_memo() As String
            Get
                Return CType(Me(m_Reservation_search_viewTable.Call_by_memoColumn), String)
            End Get
            Set(ByVal value As String)
                Me(m_Reservation_search_viewTable.Call_by_memoColumn) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' メールアドレス（ＰＣ）
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Mail_personal() As String
            Get
                Return CType(Me(m_Reservation_search_viewTable.Mail_personalColumn), String)
            End Get
            Set(ByVal value As String)
                Me(m_Reservation_search_viewTable.Mail_personalColumn) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' メールアドレス（ＰＣ）許可
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Mail_personal_allowed_flag() As Boolean
            Get
                Return CType(Me(m_Reservation_search_viewTable.Mail_personal_allowed_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(m_Reservation_search_viewTable.Mail_personal_allowed_flagColumn) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' メールアドレス（携帯）
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Mail_mobile() As String
            Get
                Return CType(Me(m_Reservation_search_viewTable.Mail_mobileColumn), String)
            End Get
            Set(ByVal value As String)
                Me(m_Reservation_search_viewTable.Mail_mobileColumn) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' メールアドレス（携帯）許可
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Mail_mobile_allowed_flag() As Boolean
            Get
                Return CType(Me(m_Reservation_search_viewTable.Mail_mobile_allowed_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(m_Reservation_search_viewTable.Mail_mobile_allowed_flagColumn) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 郵便番号（自宅）
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Zip_code_home() As String
            Get
                Return CType(Me(m_Reservation_search_viewTable.Zip_code_homeColumn), String)
            End Get
            Set(ByVal value As String)
                Me(m_Reservation_search_viewTable.Zip_code_homeColumn) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 住所1（自宅）
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Address_home1() As String
            Get
                Return CType(Me(m_Reservation_search_viewTable.Address_home1Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Reservation_search_viewTable.Address_home1Column) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 住所2（自宅）
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Address_home2() As String
            Get
                Return CType(Me(m_Reservation_search_viewTable.Address_home2Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Reservation_search_viewTable.Address_home2Column) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' DM（自宅）送付希望
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Dm_home_flag() As Boolean
            Get
                Return CType(Me(m_Reservation_search_viewTable.Dm_home_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(m_Reservation_search_viewTable.Dm_home_flagColumn) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 連絡先名
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Other_name() As String
            Get
                Return CType(Me(m_Reservation_search_viewTable.Other_nameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(m_Reservation_search_viewTable.Other_nameColumn) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 郵便番号（その他）
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Zip_code_other() As String
            Get
                Return CType(Me(m_Reservation_search_viewTable.Zip_code_otherColumn), String)
            End Get
            Set(ByVal value As String)
                Me(m_Reservation_search_viewTable.Zip_code_otherColumn) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 住所1（その他）
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Address_other1() As String
            Get
                Return CType(Me(m_Reservation_search_viewTable.Address_other1Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Reservation_search_viewTable.Address_other1Column) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 住所2（その他）
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Address_other2() As String
            Get
                Return CType(Me(m_Reservation_search_viewTable.Address_other2Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Reservation_search_viewTable.Address_other2Column) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' DM（その他）送付希望
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Dm_other_flag() As Boolean
            Get
                Return CType(Me(m_Reservation_search_viewTable.Dm_other_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(m_Reservation_search_viewTable.Dm_other_flagColumn) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 初回来院日
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property First_visit_date() As Date
            Get
                Return CType(Me(m_Reservation_search_viewTable.First_visit_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(m_Reservation_search_viewTable.First_visit_dateColumn) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 患者注意事項
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Precautions() As String
            Get
                Return CType(Me(m_Reservation_search_viewTable.PrecautionsColumn), String)
            End Get
            Set(ByVal value As String)
                Me(m_Reservation_search_viewTable.PrecautionsColumn) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 職業
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Occupation_name() As String
            Get
                Return CType(Me(m_Reservation_search_viewTable.Occupation_nameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(m_Reservation_search_viewTable.Occupation_nameColumn) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 死去フラグ
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Death_flag() As Boolean
            Get
                Return CType(Me(m_Reservation_search_viewTable.Death_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(m_Reservation_search_viewTable.Death_flagColumn) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 死去年月日
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Death_date() As Date
            Get
                Return CType(Me(m_Reservation_search_viewTable.Death_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(m_Reservation_search_viewTable.Death_dateColumn) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' ポイント会員フラグ
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Point_member_flag() As Boolean
            Get
                Return CType(Me(m_Reservation_search_viewTable.Point_member_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(m_Reservation_search_viewTable.Point_member_flagColumn) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 紹介者名
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Introduce_name() As String
            Get
                Return CType(Me(m_Reservation_search_viewTable.Introduce_nameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(m_Reservation_search_viewTable.Introduce_nameColumn) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 特徴記録名1
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Special_name1() As String
            Get
                Return CType(Me(m_Reservation_search_viewTable.Special_name1Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Reservation_search_viewTable.Special_name1Column) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 特徴記録名2
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Special_name2() As String
            Get
                Return CType(Me(m_Reservation_search_viewTable.Special_name2Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Reservation_search_viewTable.Special_name2Column) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 特徴記録名3
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Special_name3() As String
            Get
                Return CType(Me(m_Reservation_search_viewTable.Special_name3Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Reservation_search_viewTable.Special_name3Column) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 身長
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Height() As Decimal
            Get
                Return CType(Me(m_Reservation_search_viewTable.HeightColumn), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me(m_Reservation_search_viewTable.HeightColumn) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 体重
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Weight() As Decimal
            Get
                Return CType(Me(m_Reservation_search_viewTable.WeightColumn), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me(m_Reservation_search_viewTable.WeightColumn) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 血液型(Rh)区分
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Blood_rhway_kbn() As FENDAZA.Common.Enums.BloodRhway
            Get
                Return CType(CType(Me(m_Reservation_search_viewTable.Blood_rhway_kbnColumn), Integer), FENDAZA.Common.Enums.BloodRhway)
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.BloodRhway)
                Me(m_Reservation_search_viewTable.Blood_rhway_kbnColumn) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 血液型(ABO)区分
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Blood_abway_kbn() As FENDAZA.Common.Enums.BloodAbway
            Get
                Return CType(CType(Me(m_Reservation_search_viewTable.Blood_abway_kbnColumn), Integer), FENDAZA.Common.Enums.BloodAbway)
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.BloodAbway)
                Me(m_Reservation_search_viewTable.Blood_abway_kbnColumn) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 喫煙の有無
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Smoking_flag() As Boolean
            Get
                Return CType(Me(m_Reservation_search_viewTable.Smoking_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(m_Reservation_search_viewTable.Smoking_flagColumn) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 喫煙詳細
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Smoking_detail() As String
            Get
                Return CType(Me(m_Reservation_search_viewTable.Smoking_detailColumn), String)
            End Get
            Set(ByVal value As String)
                Me(m_Reservation_search_viewTable.Smoking_detailColumn) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 飲酒の有無
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Drinking_flag() As Boolean
            Get
                Return CType(Me(m_Reservation_search_viewTable.Drinking_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(m_Reservation_search_viewTable.Drinking_flagColumn) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 飲酒詳細
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Drinking_detail() As String
            Get
                Return CType(Me(m_Reservation_search_viewTable.Drinking_detailColumn), String)
            End Get
            Set(ByVal value As String)
                Me(m_Reservation_search_viewTable.Drinking_detailColumn) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 感染症名1
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Infection_name1() As String
            Get
                Return CType(Me(m_Reservation_search_viewTable.Infection_name1Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Reservation_search_viewTable.Infection_name1Column) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 感染症名2
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Infection_name2() As String
            Get
                Return CType(Me(m_Reservation_search_viewTable.Infection_name2Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Reservation_search_viewTable.Infection_name2Column) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 感染症名3
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Infection_name3() As String
            Get
                Return CType(Me(m_Reservation_search_viewTable.Infection_name3Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Reservation_search_viewTable.Infection_name3Column) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' アレルギー情報名1
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Allergy_name1() As String
            Get
                Return CType(Me(m_Reservation_search_viewTable.Allergy_name1Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Reservation_search_viewTable.Allergy_name1Column) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' アレルギー名2
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Allergy_name2() As String
            Get
                Return CType(Me(m_Reservation_search_viewTable.Allergy_name2Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Reservation_search_viewTable.Allergy_name2Column) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' アレルギー名3
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Allergy_name3() As String
            Get
                Return CType(Me(m_Reservation_search_viewTable.Allergy_name3Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Reservation_search_viewTable.Allergy_name3Column) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 感染症情報 備考
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Infection_remarks() As String
            Get
                Return CType(Me(m_Reservation_search_viewTable.Infection_remarksColumn), String)
            End Get
            Set(ByVal value As String)
                Me(m_Reservation_search_viewTable.Infection_remarksColumn) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 既往歴
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Medical_history() As String
            Get
                Return CType(Me(m_Reservation_search_viewTable.Medical_historyColumn), String)
            End Get
            Set(ByVal value As String)
                Me(m_Reservation_search_viewTable.Medical_historyColumn) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        '他院受診期間１
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Other_clinic_time_1() As String
            Get
                Return CType(Me(m_Reservation_search_viewTable.Other_clinic_time_1Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Reservation_search_viewTable.Other_clinic_time_1Column) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 他院受診内容１
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Other_clinic_content_1() As String
            Get
                Return CType(Me(m_Reservation_search_viewTable.Other_clinic_content_1Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Reservation_search_viewTable.Other_clinic_content_1Column) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 他院受診期間２
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Other_clinic_time_2() As String
            Get
                Return CType(Me(m_Reservation_search_viewTable.Other_clinic_time_2Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Reservation_search_viewTable.Other_clinic_time_2Column) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 他院受診内容２
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Other_clinic_content_2() As String
            Get
                Return CType(Me(m_Reservation_search_viewTable.Other_clinic_content_2Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Reservation_search_viewTable.Other_clinic_content_2Column) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 主治医1職種
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Staff_job_name1() As String
            Get
                Return CType(Me(m_Reservation_search_viewTable.Staff_job_name1Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Reservation_search_viewTable.Staff_job_name1Column) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 主治医1
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Staff_name1() As String
            Get
                Return CType(Me(m_Reservation_search_viewTable.Staff_name1Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Reservation_search_viewTable.Staff_name1Column) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 主治医2職種
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Staff_job_name2() As String
            Get
                Return CType(Me(m_Reservation_search_viewTable.Staff_job_name2Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Reservation_search_viewTable.Staff_job_name2Column) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 主治医2
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Staff_name2() As String
            Get
                Return CType(Me(m_Reservation_search_viewTable.Staff_name2Column), String)
            End Get
            Set(ByVal value As String)
                Me(m_Reservation_search_viewTable.Staff_name2Column) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 受付日時
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Reception_date() As Date
            Get
                Return CType(Me(m_Reservation_search_viewTable.Reception_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(m_Reservation_search_viewTable.Reception_dateColumn) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' Pconnect患者ID
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Patient_pconnect_id() As Integer
            Get
                Return CType(Me(m_Reservation_search_viewTable.Patient_pconnect_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(m_Reservation_search_viewTable.Patient_pconnect_idColumn) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' Pconnect患者登録日
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Patient_pconnect_create_date() As Date
            Get
                Return CType(Me(m_Reservation_search_viewTable.Patient_pconnect_create_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(m_Reservation_search_viewTable.Patient_pconnect_create_dateColumn) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 拠点ID
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Base_id() As Integer
            Get
                Return CType(Me(m_Reservation_search_viewTable.Base_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(m_Reservation_search_viewTable.Base_idColumn) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 登録日時
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Create_date() As Date
            Get
                Return CType(Me(m_Reservation_search_viewTable.Create_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(m_Reservation_search_viewTable.Create_dateColumn) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 登録ユーザーID
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(m_Reservation_search_viewTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(m_Reservation_search_viewTable.Create_user_idColumn) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 更新日時
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Update_date() As Date
            Get
                Return CType(Me(m_Reservation_search_viewTable.Update_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(m_Reservation_search_viewTable.Update_dateColumn) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' 更新ユーザーID
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(m_Reservation_search_viewTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(m_Reservation_search_viewTable.Update_user_idColumn) = value
            End Set
        End Property


        ' -----------------------------------------------------------------------
        ' <summary>
        ' データステータス
        ' </summary>
        ' -----------------------------------------------------------------------
        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                Return CType(CType(Me(m_Reservation_search_viewTable.Data_stateColumn), Integer), FENDAZA.Common.Enums.DataState)
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.DataState)
                Me(m_Reservation_search_viewTable.Data_stateColumn) = value
            End Set
        End Property


        Public Function IsReservation_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Reservation_idColumn)
        End Function


        Public Function IsPatient_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Patient_idColumn)
        End Function


        Public Function IsMedical_noColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Medical_noColumn)
        End Function


        Public Function IsPatient_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Patient_nameColumn)
        End Function


        Public Function IsReservation_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Reservation_dateColumn)
        End Function


        Public Function IsAdvertise_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Advertise_idColumn)
        End Function


        Public Function IsAdvertise_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Advertise_nameColumn)
        End Function


        Public Function IsCancel_reasonColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Cancel_reasonColumn)
        End Function


        Public Function IsRemarksColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.RemarksColumn)
        End Function


        Public Function IsPatient_name_kanaColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Patient_name_kanaColumn)
        End Function


        Public Function IsMarriage_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Marriage_flagColumn)
        End Function


        Public Function IsBirth_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Birth_nameColumn)
        End Function


        Public Function IsReceipt_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Receipt_nameColumn)
        End Function


        Public Function IsSex_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Sex_kbnColumn)
        End Function


        Public Function IsBirth_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Birth_dateColumn)
        End Function


        Public Function IsAgeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.AgeColumn)
        End Function


        Public Function IsHome_phoneColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Home_phoneColumn)
        End Function


        Public Function IsContactable_home_phone_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Contactable_home_phone_flagColumn)
        End Function


        Public Function IsMobile_phoneColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Mobile_phoneColumn)
        End Function


        Public Function IsContactable_mobile_phone_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Contactable_mobile_phone_flagColumn)
        End Function


        Public Function IsFaxColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.FaxColumn)
        End Function


        Public Function IsContactable_fax_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Contactable_fax_flagColumn)
        End Function


        Public Function IsCall_by_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Call_by_kbnColumn)
        End Function


        Public Function IsCall_by_memoColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Call_by_memoColumn)
        End Function


        Public Function IsMail_personalColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Mail_personalColumn)
        End Function


        Public Function IsMail_personal_allowed_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Mail_personal_allowed_flagColumn)
        End Function


        Public Function IsMail_mobileColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Mail_mobileColumn)
        End Function


        Public Function IsMail_mobile_allowed_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Mail_mobile_allowed_flagColumn)
        End Function


        Public Function IsZip_code_homeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Zip_code_homeColumn)
        End Function


        Public Function IsAddress_home1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Address_home1Column)
        End Function


        Public Function IsAddress_home2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Address_home2Column)
        End Function


        Public Function IsDm_home_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Dm_home_flagColumn)
        End Function


        Public Function IsOther_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Other_nameColumn)
        End Function


        Public Function IsZip_code_otherColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Zip_code_otherColumn)
        End Function


        Public Function IsAddress_other1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Address_other1Column)
        End Function


        Public Function IsAddress_other2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Address_other2Column)
        End Function


        Public Function IsDm_other_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Dm_other_flagColumn)
        End Function


        Public Function IsFirst_visit_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.First_visit_dateColumn)
        End Function


        Public Function IsPrecautionsColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.PrecautionsColumn)
        End Function


        Public Function IsOccupation_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Occupation_nameColumn)
        End Function


        Public Function IsDeath_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Death_flagColumn)
        End Function


        Public Function IsDeath_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Death_dateColumn)
        End Function


        Public Function IsPoint_member_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Point_member_flagColumn)
        End Function


        Public Function IsIntroduce_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Introduce_nameColumn)
        End Function


        Public Function IsSpecial_name1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Special_name1Column)
        End Function


        Public Function IsSpecial_name2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Special_name2Column)
        End Function


        Public Function IsSpecial_name3ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Special_name3Column)
        End Function


        Public Function IsHeightColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.HeightColumn)
        End Function


        Public Function IsWeightColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.WeightColumn)
        End Function


        Public Function IsBlood_rhway_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Blood_rhway_kbnColumn)
        End Function


        Public Function IsBlood_abway_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Blood_abway_kbnColumn)
        End Function


        Public Function IsSmoking_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Smoking_flagColumn)
        End Function


        Public Function IsSmoking_detailColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Smoking_detailColumn)
        End Function


        Public Function IsDrinking_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Drinking_flagColumn)
        End Function


        Public Function IsDrinking_detailColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Drinking_detailColumn)
        End Function


        Public Function IsInfection_name1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Infection_name1Column)
        End Function


        Public Function IsInfection_name2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Infection_name2Column)
        End Function


        Public Function IsInfection_name3ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Infection_name3Column)
        End Function


        Public Function IsAllergy_name1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Allergy_name1Column)
        End Function


        Public Function IsAllergy_name2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Allergy_name2Column)
        End Function


        Public Function IsAllergy_name3ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Allergy_name3Column)
        End Function


        Public Function IsInfection_remarksColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Infection_remarksColumn)
        End Function


        Public Function IsMedical_historyColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Medical_historyColumn)
        End Function


        Public Function IsOther_clinic_time_1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Other_clinic_time_1Column)
        End Function


        Public Function IsOther_clinic_content_1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Other_clinic_content_1Column)
        End Function


        Public Function IsOther_clinic_time_2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Other_clinic_time_2Column)
        End Function


        Public Function IsOther_clinic_content_2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Other_clinic_content_2Column)
        End Function


        Public Function IsStaff_job_name1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Staff_job_name1Column)
        End Function


        Public Function IsStaff_name1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Staff_name1Column)
        End Function


        Public Function IsStaff_job_name2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Staff_job_name2Column)
        End Function


        Public Function IsStaff_name2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Staff_name2Column)
        End Function


        Public Function IsReception_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Reception_dateColumn)
        End Function


        Public Function IsPatient_pconnect_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Patient_pconnect_idColumn)
        End Function


        Public Function IsPatient_pconnect_create_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Patient_pconnect_create_dateColumn)
        End Function


        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Base_idColumn)
        End Function


        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Create_dateColumn)
        End Function


        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Create_user_idColumn)
        End Function


        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Update_dateColumn)
        End Function


        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Update_user_idColumn)
        End Function


        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Reservation_search_viewTable.Data_stateColumn)
        End Function


        Public Sub SetReservation_idColumnNull()
            Me(Me.m_Reservation_search_viewTable.Reservation_idColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetPatient_idColumnNull()
            Me(Me.m_Reservation_search_viewTable.Patient_idColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetMedical_noColumnNull()
            Me(Me.m_Reservation_search_viewTable.Medical_noColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetPatient_nameColumnNull()
            Me(Me.m_Reservation_search_viewTable.Patient_nameColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetReservation_dateColumnNull()
            Me(Me.m_Reservation_search_viewTable.Reservation_dateColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetAdvertise_idColumnNull()
            Me(Me.m_Reservation_search_viewTable.Advertise_idColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetAdvertise_nameColumnNull()
            Me(Me.m_Reservation_search_viewTable.Advertise_nameColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetCancel_reasonColumnNull()
            Me(Me.m_Reservation_search_viewTable.Cancel_reasonColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetRemarksColumnNull()
            Me(Me.m_Reservation_search_viewTable.RemarksColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetPatient_name_kanaColumnNull()
            Me(Me.m_Reservation_search_viewTable.Patient_name_kanaColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetMarriage_flagColumnNull()
            Me(Me.m_Reservation_search_viewTable.Marriage_flagColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetBirth_nameColumnNull()
            Me(Me.m_Reservation_search_viewTable.Birth_nameColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetReceipt_nameColumnNull()
            Me(Me.m_Reservation_search_viewTable.Receipt_nameColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetSex_kbnColumnNull()
            Me(Me.m_Reservation_search_viewTable.Sex_kbnColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetBirth_dateColumnNull()
            Me(Me.m_Reservation_search_viewTable.Birth_dateColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetAgeColumnNull()
            Me(Me.m_Reservation_search_viewTable.AgeColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetHome_phoneColumnNull()
            Me(Me.m_Reservation_search_viewTable.Home_phoneColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetContactable_home_phone_flagColumnNull()
            Me(Me.m_Reservation_search_viewTable.Contactable_home_phone_flagColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetMobile_phoneColumnNull()
            Me(Me.m_Reservation_search_viewTable.Mobile_phoneColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetContactable_mobile_phone_flagColumnNull()
            Me(Me.m_Reservation_search_viewTable.Contactable_mobile_phone_flagColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetFaxColumnNull()
            Me(Me.m_Reservation_search_viewTable.FaxColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetContactable_fax_flagColumnNull()
            Me(Me.m_Reservation_search_viewTable.Contactable_fax_flagColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetCall_by_kbnColumnNull()
            Me(Me.m_Reservation_search_viewTable.Call_by_kbnColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetCall_by_memoColumnNull()
            Me(Me.m_Reservation_search_viewTable.Call_by_memoColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetMail_personalColumnNull()
            Me(Me.m_Reservation_search_viewTable.Mail_personalColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetMail_personal_allowed_flagColumnNull()
            Me(Me.m_Reservation_search_viewTable.Mail_personal_allowed_flagColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetMail_mobileColumnNull()
            Me(Me.m_Reservation_search_viewTable.Mail_mobileColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetMail_mobile_allowed_flagColumnNull()
            Me(Me.m_Reservation_search_viewTable.Mail_mobile_allowed_flagColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetZip_code_homeColumnNull()
            Me(Me.m_Reservation_search_viewTable.Zip_code_homeColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetAddress_home1ColumnNull()
            Me(Me.m_Reservation_search_viewTable.Address_home1Column) = System.Convert.DBNull
        End Sub


        Public Sub SetAddress_home2ColumnNull()
            Me(Me.m_Reservation_search_viewTable.Address_home2Column) = System.Convert.DBNull
        End Sub


        Public Sub SetDm_home_flagColumnNull()
            Me(Me.m_Reservation_search_viewTable.Dm_home_flagColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetOther_nameColumnNull()
            Me(Me.m_Reservation_search_viewTable.Other_nameColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetZip_code_otherColumnNull()
            Me(Me.m_Reservation_search_viewTable.Zip_code_otherColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetAddress_other1ColumnNull()
            Me(Me.m_Reservation_search_viewTable.Address_other1Column) = System.Convert.DBNull
        End Sub


        Public Sub SetAddress_other2ColumnNull()
            Me(Me.m_Reservation_search_viewTable.Address_other2Column) = System.Convert.DBNull
        End Sub


        Public Sub SetDm_other_flagColumnNull()
            Me(Me.m_Reservation_search_viewTable.Dm_other_flagColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetFirst_visit_dateColumnNull()
            Me(Me.m_Reservation_search_viewTable.First_visit_dateColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetPrecautionsColumnNull()
            Me(Me.m_Reservation_search_viewTable.PrecautionsColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetOccupation_nameColumnNull()
            Me(Me.m_Reservation_search_viewTable.Occupation_nameColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetDeath_flagColumnNull()
            Me(Me.m_Reservation_search_viewTable.Death_flagColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetDeath_dateColumnNull()
            Me(Me.m_Reservation_search_viewTable.Death_dateColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetPoint_member_flagColumnNull()
            Me(Me.m_Reservation_search_viewTable.Point_member_flagColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetIntroduce_nameColumnNull()
            Me(Me.m_Reservation_search_viewTable.Introduce_nameColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetSpecial_name1ColumnNull()
            Me(Me.m_Reservation_search_viewTable.Special_name1Column) = System.Convert.DBNull
        End Sub


        Public Sub SetSpecial_name2ColumnNull()
            Me(Me.m_Reservation_search_viewTable.Special_name2Column) = System.Convert.DBNull
        End Sub


        Public Sub SetSpecial_name3ColumnNull()
            Me(Me.m_Reservation_search_viewTable.Special_name3Column) = System.Convert.DBNull
        End Sub


        Public Sub SetHeightColumnNull()
            Me(Me.m_Reservation_search_viewTable.HeightColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetWeightColumnNull()
            Me(Me.m_Reservation_search_viewTable.WeightColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetBlood_rhway_kbnColumnNull()
            Me(Me.m_Reservation_search_viewTable.Blood_rhway_kbnColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetBlood_abway_kbnColumnNull()
            Me(Me.m_Reservation_search_viewTable.Blood_abway_kbnColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetSmoking_flagColumnNull()
            Me(Me.m_Reservation_search_viewTable.Smoking_flagColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetSmoking_detailColumnNull()
            Me(Me.m_Reservation_search_viewTable.Smoking_detailColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetDrinking_flagColumnNull()
            Me(Me.m_Reservation_search_viewTable.Drinking_flagColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetDrinking_detailColumnNull()
            Me(Me.m_Reservation_search_viewTable.Drinking_detailColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetInfection_name1ColumnNull()
            Me(Me.m_Reservation_search_viewTable.Infection_name1Column) = System.Convert.DBNull
        End Sub


        Public Sub SetInfection_name2ColumnNull()
            Me(Me.m_Reservation_search_viewTable.Infection_name2Column) = System.Convert.DBNull
        End Sub


        Public Sub SetInfection_name3ColumnNull()
            Me(Me.m_Reservation_search_viewTable.Infection_name3Column) = System.Convert.DBNull
        End Sub


        Public Sub SetAllergy_name1ColumnNull()
            Me(Me.m_Reservation_search_viewTable.Allergy_name1Column) = System.Convert.DBNull
        End Sub


        Public Sub SetAllergy_name2ColumnNull()
            Me(Me.m_Reservation_search_viewTable.Allergy_name2Column) = System.Convert.DBNull
        End Sub


        Public Sub SetAllergy_name3ColumnNull()
            Me(Me.m_Reservation_search_viewTable.Allergy_name3Column) = System.Convert.DBNull
        End Sub


        Public Sub SetInfection_remarksColumnNull()
            Me(Me.m_Reservation_search_viewTable.Infection_remarksColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetMedical_historyColumnNull()
            Me(Me.m_Reservation_search_viewTable.Medical_historyColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetOther_clinic_time_1ColumnNull()
            Me(Me.m_Reservation_search_viewTable.Other_clinic_time_1Column) = System.Convert.DBNull
        End Sub


        Public Sub SetOther_clinic_content_1ColumnNull()
            Me(Me.m_Reservation_search_viewTable.Other_clinic_content_1Column) = System.Convert.DBNull
        End Sub


        Public Sub SetOther_clinic_time_2ColumnNull()
            Me(Me.m_Reservation_search_viewTable.Other_clinic_time_2Column) = System.Convert.DBNull
        End Sub


        Public Sub SetOther_clinic_content_2ColumnNull()
            Me(Me.m_Reservation_search_viewTable.Other_clinic_content_2Column) = System.Convert.DBNull
        End Sub


        Public Sub SetStaff_job_name1ColumnNull()
            Me(Me.m_Reservation_search_viewTable.Staff_job_name1Column) = System.Convert.DBNull
        End Sub


        Public Sub SetStaff_name1ColumnNull()
            Me(Me.m_Reservation_search_viewTable.Staff_name1Column) = System.Convert.DBNull
        End Sub


        Public Sub SetStaff_job_name2ColumnNull()
            Me(Me.m_Reservation_search_viewTable.Staff_job_name2Column) = System.Convert.DBNull
        End Sub


        Public Sub SetStaff_name2ColumnNull()
            Me(Me.m_Reservation_search_viewTable.Staff_name2Column) = System.Convert.DBNull
        End Sub


        Public Sub SetReception_dateColumnNull()
            Me(Me.m_Reservation_search_viewTable.Reception_dateColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetPatient_pconnect_idColumnNull()
            Me(Me.m_Reservation_search_viewTable.Patient_pconnect_idColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetPatient_pconnect_create_dateColumnNull()
            Me(Me.m_Reservation_search_viewTable.Patient_pconnect_create_dateColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetBase_idColumnNull()
            Me(Me.m_Reservation_search_viewTable.Base_idColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Reservation_search_viewTable.Create_dateColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Reservation_search_viewTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Reservation_search_viewTable.Update_dateColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Reservation_search_viewTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetData_stateColumnNull()
            Me(Me.m_Reservation_search_viewTable.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class

End Namespace
