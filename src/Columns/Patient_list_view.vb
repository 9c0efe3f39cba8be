Namespace Columns
''' <summary>
''' Patient_list_view カラム定義クラス
''' </summary>
Public NotInheritable Class Patient_list_view

    ''' <summary>
    ''' Each of the 32 shared fields holds a literal equal to its property name. Of the audit
    ''' columns, only Data_state appears here; Base_id and the Create and Update columns are absent
    ''' from this class.
    ''' </summary>
    Private Shared m_Patient_id As String = "Patient_id"
    Private Shared m_Medical_no As String = "Medical_no"
    ''' <summary>
    ''' The name is split into First_name and Last_name, each with a _kana partner, unlike the
    ''' single Patient_name in Patient_inspection_search_view.
    ''' </summary>
    Private Shared m_First_name As String = "First_name"
    Private Shared m_Last_name As String = "Last_name"
    Private Shared m_First_name_kana As String = "First_name_kana"
    Private Shared m_Last_name_kana As String = "Last_name_kana"
    Private Shared m_Birth_name As String = "Birth_name"
    Private Shared m_Sex_kbn As String = "Sex_kbn"
    Private Shared m_Birth_date As String = "Birth_date"
    Private Shared m_Age As String = "Age"
    Private Shared m_Home_phone As String = "Home_phone"
    Private Shared m_Mobile_phone As String = "Mobile_phone"
    Private Shared m_Mail_personal As String = "Mail_personal"
    Private Shared m_Mail_mobile As String = "Mail_mobile"
    Private Shared m_Zip_code_home As String = "Zip_code_home"
    Private Shared m_Address_home1 As String = "Address_home1"
    Private Shared m_Address_home2 As String = "Address_home2"
    Private Shared m_Zip_code_other As String = "Zip_code_other"
    Private Shared m_Address_other1 As String = "Address_other1"
    Private Shared m_Address_other2 As String = "Address_other2"
    Private Shared m_First_visit_date As String = "First_visit_date"
    Private Shared m_Point_member_flag As String = "Point_member_flag"
    ''' <summary>
    ''' These slots end in _id, whereas Patient_inspection_search_view uses Special_name1 to
    ''' Special_name3 for comments worded the same way.
    ''' </summary>
    Private Shared m_Special_id1 As String = "Special_id1"
    Private Shared m_Special_id2 As String = "Special_id2"
    Private Shared m_Special_id3 As String = "Special_id3"
    Private Shared m_Reception_date As String = "Reception_date"
    Private Shared m_Precautions As String = "Precautions"
    ''' <summary>
    ''' Initial_base_id is its own column and is not the Base_id used by the other column classes.
    ''' </summary>
    Private Shared m_Initial_base_id As String = "Initial_base_id"
    ''' <summary>
    ''' Old_medical_no is kept apart from Medical_no, so each number has its own column string.
    ''' </summary>
    Private Shared m_Old_medical_no As String = "Old_medical_no"
    Private Shared m_Data_state As String = "Data_state"
    ''' <summary>
    ''' "Member_id" and "Bpass_id" are the same literals that Columns.Patient_pconnect returns for
    ''' its properties of the same name.
    ''' </summary>
    Private Shared m_Member_id As String = "Member_id"
    Private Shared m_Bpass_id As String = "Bpass_id"

    ''' <summary>
    ''' The private constructor and NotInheritable mean the class is used only through its shared
    ''' properties.
    ''' </summary>
    Private Sub New()
    End Sub

    '患者ID
    Public Shared ReadOnly Property Patient_id() As String
        Get
            ' Returns the literal unchanged. It matches the Patient_id strings in the other column
            ' classes.
            Return m_Patient_id
        End Get
    End Property

    '診察券番号
    Public Shared ReadOnly Property Medical_no() As String
        Get
            Return m_Medical_no
        End Get
    End Property

    '患者名
    Public Shared ReadOnly Property First_name() As String
        Get
            ' Returns "First_name"; the surname is the separate "Last_name" column.
            Return m_First_name
        End Get
    End Property

    '患者姓
    Public Shared ReadOnly Property Last_name() As String
        Get
            Return m_Last_name
        End Get
    End Property

    '患者名カナ
    Public Shared ReadOnly Property First_name_kana() As String
        Get
            Return m_First_name_kana
        End Get
    End Property

    '患者姓カナ
    Public Shared ReadOnly Property Last_name_kana() As String
        Get
            Return m_Last_name_kana
        End Get
    End Property

    '領収旧姓
    Public Shared ReadOnly Property Birth_name() As String
        Get
            Return m_Birth_name
        End Get
    End Property

    '性別区分
    Public Shared ReadOnly Property Sex_kbn() As String
        Get
            Return m_Sex_kbn
        End Get
    End Property

    '生年月日
    Public Shared ReadOnly Property Birth_date() As String
        Get
            Return m_Birth_date
        End Get
    End Property

    '年齢
    Public Shared ReadOnly Property Age() As String
        Get
            Return m_Age
        End Get
    End Property

    '自宅電話番号
    Public Shared ReadOnly Property Home_phone() As String
        Get
            Return m_Home_phone
        End Get
    End Property

    '携帯電話番号
    Public Shared ReadOnly Property Mobile_phone() As String
        Get
            Return m_Mobile_phone
        End Get
    End Property

    'Ｅメールアドレス(PC)
    Public Shared ReadOnly Property Mail_personal() As String
        Get
            Return m_Mail_personal
        End Get
    End Property

    'Ｅメールアドレス(携帯)
    Public Shared ReadOnly Property Mail_mobile() As String
        Get
            Return m_Mail_mobile
        End Get
    End Property

    '郵便番号
    Public Shared ReadOnly Property Zip_code_home() As String
        Get
            ' Returns "Zip_code_home". The other address's zip code is the separate
            ' "Zip_code_other" below.
            Return m_Zip_code_home
        End Get
    End Property

    '住所１
    Public Shared ReadOnly Property Address_home1() As String
        Get
            Return m_Address_home1
        End Get
    End Property

    '住所２
    Public Shared ReadOnly Property Address_home2() As String
        Get
            Return m_Address_home2
        End Get
    End Property

    '郵便番号
    Public Shared ReadOnly Property Zip_code_other() As String
        Get
            Return m_Zip_code_other
        End Get
    End Property

    '住所１
    Public Shared ReadOnly Property Address_other1() As String
        Get
            Return m_Address_other1
        End Get
    End Property

    '住所２
    Public Shared ReadOnly Property Address_other2() As String
        Get
            Return m_Address_other2
        End Get
    End Property

    '初診日
    Public Shared ReadOnly Property First_visit_date() As String
        Get
            Return m_First_visit_date
        End Get
    End Property

    'ポイント会員フラグ
    Public Shared ReadOnly Property Point_member_flag() As String
        Get
            Return m_Point_member_flag
        End Get
    End Property

    '特殊１
    Public Shared ReadOnly Property Special_id1() As String
        Get
            ' Returns "Special_id1", not the "Special_name1" used by the search view.
            Return m_Special_id1
        End Get
    End Property

    '特殊２
    Public Shared ReadOnly Property Special_id2() As String
        Get
            Return m_Special_id2
        End Get
    End Property

    '特殊３
    Public Shared ReadOnly Property Special_id3() As String
        Get
            Return m_Special_id3
        End Get
    End Property

    '受付日
    Public Shared ReadOnly Property Reception_date() As String
        Get
            Return m_Reception_date
        End Get
    End Property

    '注意事項
    Public Shared ReadOnly Property Precautions() As String
        Get
            Return m_Precautions
        End Get
    End Property

    '呼出拠点
    Public Shared ReadOnly Property Initial_base_id() As String
        Get
            ' Returns "Initial_base_id", which differs from the plain "Base_id" literal.
            Return m_Initial_base_id
        End Get
    End Property

    '旧診察券番号
    Public Shared ReadOnly Property Old_medical_no() As String
        Get
            ' Returns the former card number's column name, separate from Medical_no.
            Return m_Old_medical_no
        End Get
    End Property

    'データ状態（0:初期値、1:削除）
    Public Shared ReadOnly Property Data_state() As String
        Get
            ' Returns only the column name "Data_state". This is the single audit column this
            ' class provides.
            Return m_Data_state
        End Get
    End Property

    'メンバーＩＤ
    Public Shared ReadOnly Property Member_id() As String
        Get
            Return m_Member_id
        End Get
    End Property

    'Ｂ－ＰＡＳＳＩＤ
    Public Shared ReadOnly Property Bpass_id() As String
        Get
            ' Returns "Bpass_id", the same string as Patient_pconnect.Bpass_id.
            Return m_Bpass_id
        End Get
    End Property

End Class
End Namespace
