Imports FENDAZA.Common
Imports System.ComponentModel

Namespace Models
    ''' <summary>
    ''' Serializable row for the patient list view. It combines personal, contact, visit and
    ''' membership data in one flat record.
    ''' </summary>
    <Serializable(), DataObject()> _
    Public Class Patient_list_view : Inherits Model
        '患者ID
        Private m_Patient_id As Integer
        ''' <summary>
        ''' No property here carries DataObjectField, so designers see no key, even though PrimaryID
        ''' returns this field.
        ''' </summary>
        Public Property Patient_id() As Integer
            Get
                ' PrimaryID reads this same field, so an unset row reports 0 through both.
                Return Me.m_Patient_id
            End Get
            Set(ByVal value As Integer)
                ' No range check. PrimaryID has no setter, so this is the only way to change what
                ' PrimaryID returns.
                Me.m_Patient_id = value
            End Set
        End Property
        '診察券No
        Private m_Medical_no As String
        ''' <summary>
        ''' Kept as a String, so leading zeros and non-digit characters survive.
        ''' </summary>
        Public Property Medical_no() As String
            Get
                Return Me.m_Medical_no
            End Get
            Set(ByVal value As String)
                ' Stored as given. Nothing here checks that the value is unique among rows.
                Me.m_Medical_no = value
            End Set
        End Property
        '氏名(姓）
        Private m_First_name As String
        ''' <summary>
        ''' The name is split into two independent String fields. Nothing in the class joins them
        ''' for display.
        ''' </summary>
        Public Property First_name() As String
            Get
                Return Me.m_First_name
            End Get
            Set(ByVal value As String)
                Me.m_First_name = value
            End Set
        End Property
        '氏名(名）
        Private m_Last_name As String
        Public Property Last_name() As String
            Get
                Return Me.m_Last_name
            End Get
            Set(ByVal value As String)
                Me.m_Last_name = value
            End Set
        End Property
        '氏名(姓)_ふりがな
        Private m_First_name_kana As String
        ''' <summary>
        ''' Kana fields are independent of First_name and Last_name. Nothing derives one from the
        ''' other or keeps them in step.
        ''' </summary>
        Public Property First_name_kana() As String
            Get
                Return Me.m_First_name_kana
            End Get
            Set(ByVal value As String)
                Me.m_First_name_kana = value
            End Set
        End Property
        '氏名(名)_ふりがな
        Private m_Last_name_kana As String
        Public Property Last_name_kana() As String
            Get
                Return Me.m_Last_name_kana
            End Get
            Set(ByVal value As String)
                Me.m_Last_name_kana = value
            End Set
        End Property
        '旧姓
        Private m_Birth_name As String
        ''' <summary>
        ''' Free text. Nothing and an empty string are both stored as given.
        ''' </summary>
        Public Property Birth_name() As String
            Get
                Return Me.m_Birth_name
            End Get
            Set(ByVal value As String)
                Me.m_Birth_name = value
            End Set
        End Property
        '性別区分
        Private m_Sex_kbn As Integer
        ''' <summary>
        ''' Integer code. This class does not map it to any meaning.
        ''' </summary>
        Public Property Sex_kbn() As Integer
            Get
                Return Me.m_Sex_kbn
            End Get
            Set(ByVal value As Integer)
                ' Any Integer is stored, including values outside whatever codes callers use.
                Me.m_Sex_kbn = value
            End Set
        End Property
        '生年月日
        Private m_Birth_date As Date
        ''' <summary>
        ''' Date is a value type, so a birth date that was never set reads as Date.MinValue, never
        ''' Nothing.
        ''' </summary>
        Public Property Birth_date() As Date
            Get
                Return Me.m_Birth_date
            End Get
            Set(ByVal value As Date)
                ' No check against Age, First_visit_date or any other date, so an inconsistent
                ' birth date is accepted.
                Me.m_Birth_date = value
            End Set
        End Property
        '年齢
        Private m_Age As Integer
        ''' <summary>
        ''' Stored, not computed from Birth_date. Nothing here keeps the two in step.
        ''' </summary>
        Public Property Age() As Integer
            Get
                ' Returns the stored number as it is. Changing Birth_date afterwards does not
                ' change what this returns.
                Return Me.m_Age
            End Get
            Set(ByVal value As Integer)
                ' Any Integer is accepted, including negative values.
                Me.m_Age = value
            End Set
        End Property
        '電話番号(自宅)
        Private m_Home_phone As String
        ''' <summary>
        ''' Phone numbers are kept as text, so leading zeros and separators survive.
        ''' </summary>
        Public Property Home_phone() As String
            Get
                Return Me.m_Home_phone
            End Get
            Set(ByVal value As String)
                Me.m_Home_phone = value
            End Set
        End Property
        '電話番号(携帯)
        Private m_Mobile_phone As String
        Public Property Mobile_phone() As String
            Get
                Return Me.m_Mobile_phone
            End Get
            Set(ByVal value As String)
                Me.m_Mobile_phone = value
            End Set
        End Property
        '電子メールアドレス(パソコン)
        Private m_Mail_personal As String
        ''' <summary>
        ''' Stored as given. No format check is made on the text.
        ''' </summary>
        Public Property Mail_personal() As String
            Get
                Return Me.m_Mail_personal
            End Get
            Set(ByVal value As String)
                Me.m_Mail_personal = value
            End Set
        End Property
        '電子メールアドレス(携帯)
        Private m_Mail_mobile As String
        Public Property Mail_mobile() As String
            Get
                Return Me.m_Mail_mobile
            End Get
            Set(ByVal value As String)
                Me.m_Mail_mobile = value
            End Set
        End Property
        '郵便番号(自宅)
        Private m_Zip_code_home As String
        ''' <summary>
        ''' Kept as a String, so leading zeros are kept.
        ''' </summary>
        Public Property Zip_code_home() As String
            Get
                Return Me.m_Zip_code_home
            End Get
            Set(ByVal value As String)
                Me.m_Zip_code_home = value
            End Set
        End Property
        '住所(上)(自宅)
        Private m_Address_home1 As String
        ''' <summary>
        ''' The home address is split over two fields, and nothing joins or checks them.
        ''' </summary>
        Public Property Address_home1() As String
            Get
                Return Me.m_Address_home1
            End Get
            Set(ByVal value As String)
                Me.m_Address_home1 = value
            End Set
        End Property
        '住所(下)(自宅)
        Private m_Address_home2 As String
        Public Property Address_home2() As String
            Get
                Return Me.m_Address_home2
            End Get
            Set(ByVal value As String)
                Me.m_Address_home2 = value
            End Set
        End Property
        '郵便番号(その他)
        Private m_Zip_code_other As String
        ''' <summary>
        ''' The other address group mirrors the home fields but is stored separately. Setting one
        ''' group never fills in the other.
        ''' </summary>
        Public Property Zip_code_other() As String
            Get
                Return Me.m_Zip_code_other
            End Get
            Set(ByVal value As String)
                Me.m_Zip_code_other = value
            End Set
        End Property
        '住所(上)(その他)
        Private m_Address_other1 As String
        Public Property Address_other1() As String
            Get
                Return Me.m_Address_other1
            End Get
            Set(ByVal value As String)
                Me.m_Address_other1 = value
            End Set
        End Property
        '住所(下)(その他)
        Private m_Address_other2 As String
        Public Property Address_other2() As String
            Get
                Return Me.m_Address_other2
            End Get
            Set(ByVal value As String)
                Me.m_Address_other2 = value
            End Set
        End Property
        '初診日
        Private m_First_visit_date As Date
        ''' <summary>
        ''' Date.MinValue until set. Nothing compares it with Reception_date or Birth_date.
        ''' </summary>
        Public Property First_visit_date() As Date
            Get
                Return Me.m_First_visit_date
            End Get
            Set(ByVal value As Date)
                Me.m_First_visit_date = value
            End Set
        End Property
        'ポイント号会員
        Private m_Point_member_flag As Integer
        ''' <summary>
        ''' An Integer rather than a Boolean, so values other than 0 and 1 are stored as given.
        ''' </summary>
        Public Property Point_member_flag() As Integer
            Get
                Return Me.m_Point_member_flag
            End Get
            Set(ByVal value As Integer)
                ' Example: setting 2 stores 2. A caller that treats the field as a yes or no value
                ' must decide how to read anything other than 0 and 1.
                Me.m_Point_member_flag = value
            End Set
        End Property
        '特殊項目1
        Private m_Special_id1 As Integer
        ''' <summary>
        ''' Integer, stored as given and read back unchanged.
        ''' </summary>
        Public Property Special_id1() As Integer
            Get
                Return Me.m_Special_id1
            End Get
            Set(ByVal value As Integer)
                Me.m_Special_id1 = value
            End Set
        End Property
        '特殊項目2
        Private m_Special_id2 As Integer
        Public Property Special_id2() As Integer
            Get
                Return Me.m_Special_id2
            End Get
            Set(ByVal value As Integer)
                Me.m_Special_id2 = value
            End Set
        End Property
        '特殊項目3
        Private m_Special_id3 As Integer
        Public Property Special_id3() As Integer
            Get
                Return Me.m_Special_id3
            End Get
            Set(ByVal value As Integer)
                Me.m_Special_id3 = value
            End Set
        End Property
        '初診日(最新)
        Private m_Reception_date As Date
        ''' <summary>
        ''' Separate from First_visit_date. Both default to Date.MinValue when not set.
        ''' </summary>
        Public Property Reception_date() As Date
            Get
                Return Me.m_Reception_date
            End Get
            Set(ByVal value As Date)
                ' Stored independently, so an earlier value than First_visit_date is accepted.
                Me.m_Reception_date = value
            End Set
        End Property
        '要注意事項
        Private m_Precautions As String
        ''' <summary>
        ''' Free text kept exactly as set, and it may be Nothing.
        ''' </summary>
        Public Property Precautions() As String
            Get
                Return Me.m_Precautions
            End Get
            Set(ByVal value As String)
                Me.m_Precautions = value
            End Set
        End Property
        '初診院ID
        Private m_Initial_base_id As Integer
        ''' <summary>
        ''' Reads 0 until set. Nothing here checks that the ID refers to an existing record.
        ''' </summary>
        Public Property Initial_base_id() As Integer
            Get
                Return Me.m_Initial_base_id
            End Get
            Set(ByVal value As Integer)
                Me.m_Initial_base_id = value
            End Set
        End Property
        '旧番号
        Private m_Old_medical_no As String
        ''' <summary>
        ''' Kept apart from Medical_no. Changing either one leaves the other as it was.
        ''' </summary>
        Public Property Old_medical_no() As String
            Get
                Return Me.m_Old_medical_no
            End Get
            Set(ByVal value As String)
                Me.m_Old_medical_no = value
            End Set
        End Property
        'データステータス
        Private m_Data_state As Integer
        ''' <summary>
        ''' Plain Integer, unlike the Enums.DataState used by the other records. Comparisons here
        ''' need the numeric value, or a conversion to the enum.
        ''' </summary>
        Public Property Data_state() As Integer
            Get
                Return Me.m_Data_state
            End Get
            Set(ByVal value As Integer)
                ' Any Integer is stored, including numbers that no member of Enums.DataState uses.
                Me.m_Data_state = value
            End Set
        End Property
        '会員番号
        Private m_Member_id As Integer
        ''' <summary>
        ''' Integer, while Bpass_id is a String, the same types as in Patient_pconnect. A value of 0
        ''' cannot be told apart from unset.
        ''' </summary>
        Public Property Member_id() As Integer
            Get
                Return Me.m_Member_id
            End Get
            Set(ByVal value As Integer)
                ' Stored without a range check.
                Me.m_Member_id = value
            End Set
        End Property
        'Bパス番号
        Private m_Bpass_id As String
        ''' <summary>
        ''' String, so leading zeros and any characters are kept as given.
        ''' </summary>
        Public Property Bpass_id() As String
            Get
                Return Me.m_Bpass_id
            End Get
            Set(ByVal value As String)
                Me.m_Bpass_id = value
            End Set
        End Property

        ''' <summary>
        ''' Leaves numbers at 0, strings at Nothing and dates at Date.MinValue.
        ''' </summary>
        Public Sub New()

        End Sub

        Public Sub New(ByVal patient_id As Integer, _
        ByVal medical_no As String, _
        ByVal first_name As String, _
        ByVal last_name As String, _
        ByVal first_name_kana As String, _
        ByVal last_name_kana As String, _
        ByVal birth_name As String, _
        ByVal sex_kbn As Integer, _
        ByVal birth_date As Date, _
        ByVal age As Integer, _
        ByVal home_phone As String, _
        ByVal mobile_phone As String, _
        ByVal mail_personal As String, _
        ByVal mail_mobile As String, _
        ByVal zip_code_home As String, _
        ByVal address_home1 As String, _
        ByVal address_home2 As String, _
        ByVal zip_code_other As String, _
        ByVal address_other1 As String, _
        ByVal address_other2 As String, _
        ByVal first_visit_date As Date, _
        ByVal point_member_flag As Integer, _
        ByVal special_id1 As Integer, _
        ByVal special_id2 As Integer, _
        ByVal special_id3 As Integer, _
        ByVal reception_date As Date, _
        ByVal precautions As String, _
        ByVal initial_base_id As Integer, _
        ByVal old_medical_no As String, _
        ByVal data_state As Integer, _
        ByVal member_id As Integer, _
        ByVal bpass_id As String)

        End Sub

        ''' <summary>
        ''' Returns Patient_id, the only ID in this row.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' Overrides the base Model property, so code working through Model gets this row's
                ' patient ID as its key.
                Return Me.m_Patient_id
            End Get
        End Property

    End Class
End Namespace
