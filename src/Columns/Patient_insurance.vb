Namespace Columns
''' <summary>
''' Patient_insurance カラム定義クラス
''' </summary>
Public NotInheritable Class Patient_insurance

    ''' <summary>
    ''' Each of the forty shared fields holds a literal equal to its property name. The audit
    ''' columns sit mid-list, before the Main_, Ins_, Office_ and kana columns, but every field is
    ''' set by its own literal, so the order changes no value.
    ''' </summary>
    Private Shared m_Patient_insurance_id As String = "Patient_insurance_id"
    Private Shared m_Patient_id As String = "Patient_id"
    ''' <summary>
    ''' Insurance_seq is a column apart from the Patient_insurance_id key. Ordering rows uses this
    ''' string.
    ''' </summary>
    Private Shared m_Insurance_seq As String = "Insurance_seq"
    Private Shared m_Insurance_no As String = "Insurance_no"
    Private Shared m_Insurer_no As String = "Insurer_no"
    Private Shared m_Insurer_first_name As String = "Insurer_first_name"
    Private Shared m_Insurer_last_name As String = "Insurer_last_name"
    Private Shared m_Family As String = "Family"
    ''' <summary>
    ''' "Rate" is also the literal of Patient_public_money.Rate. They are separate fields in
    ''' separate classes.
    ''' </summary>
    Private Shared m_Rate As String = "Rate"
    Private Shared m_Renewal As String = "Renewal"
    Private Shared m_Reason As String = "Reason"
    Private Shared m_Delivering_no As String = "Delivering_no"
    ''' <summary>
    ''' Insurance_code and Insurance_num differ only in their last part. Copy the exact literal for
    ''' each.
    ''' </summary>
    Private Shared m_Insurance_code As String = "Insurance_code"
    Private Shared m_Insurance_num As String = "Insurance_num"
    Private Shared m_Special_item As String = "Special_item"
    Private Shared m_Qualification_date As String = "Qualification_date"
    Private Shared m_Application_start_date As String = "Application_start_date"
    Private Shared m_Application_end_date As String = "Application_end_date"
    Private Shared m_Check_date As String = "Check_date"
    Private Shared m_Age_kbn As String = "Age_kbn"
    Private Shared m_Largemedical_id As String = "Largemedical_id"
    ''' <summary>
    ''' The suffix is "flg", not "flag" as in other classes, so the string must be kept in this
    ''' form.
    ''' </summary>
    Private Shared m_Insurance_change_flg As String = "Insurance_change_flg"
    Private Shared m_Base_id As String = "Base_id"
    Private Shared m_Create_date As String = "Create_date"
    Private Shared m_Create_user_id As String = "Create_user_id"
    Private Shared m_Update_date As String = "Update_date"
    Private Shared m_Update_user_id As String = "Update_user_id"
    Private Shared m_Data_state As String = "Data_state"
    Private Shared m_Main_first_name As String = "Main_first_name"
    Private Shared m_Main_last_name As String = "Main_last_name"
    Private Shared m_Ins_address1 As String = "Ins_address1"
    Private Shared m_Ins_address2 As String = "Ins_address2"
    Private Shared m_Ins_phone As String = "Ins_phone"
    Private Shared m_Ins_title As String = "Ins_title"
    Private Shared m_Office_address1 As String = "Office_address1"
    Private Shared m_Office_address2 As String = "Office_address2"
    Private Shared m_Office_phone As String = "Office_phone"
    Private Shared m_Office_title As String = "Office_title"
    Private Shared m_Insurer_first_name_kana As String = "Insurer_first_name_kana"
    Private Shared m_Insurer_last_name_kana As String = "Insurer_last_name_kana"

    ''' <summary>
    ''' The private constructor and NotInheritable leave the shared properties as the only way to
    ''' use the class.
    ''' </summary>
    Private Sub New()
    End Sub

    '患者保険情報ID
    Public Shared ReadOnly Property Patient_insurance_id() As String
        Get
            ' Returns the literal unchanged. A column rename is made in the field's string while
            ' the property name stays the same.
            Return m_Patient_insurance_id
        End Get
    End Property

    '患者ID
    Public Shared ReadOnly Property Patient_id() As String
        Get
            Return m_Patient_id
        End Get
    End Property

    '保険並び順
    Public Shared ReadOnly Property Insurance_seq() As String
        Get
            Return m_Insurance_seq
        End Get
    End Property

    '被保険者証番号
    Public Shared ReadOnly Property Insurance_no() As String
        Get
            Return m_Insurance_no
        End Get
    End Property

    '保険者番号
    Public Shared ReadOnly Property Insurer_no() As String
        Get
            Return m_Insurer_no
        End Get
    End Property

    '保険者名
    Public Shared ReadOnly Property Insurer_first_name() As String
        Get
            ' Returns "Insurer_first_name". The property below returns "Insurer_last_name", and
            ' the kana properties at the end follow the same first/last split.
            Return m_Insurer_first_name
        End Get
    End Property

    '保険者　関係
    Public Shared ReadOnly Property Insurer_last_name() As String
        Get
            Return m_Insurer_last_name
        End Get
    End Property

    '家族グループ
    Public Shared ReadOnly Property Family() As String
        Get
            Return m_Family
        End Get
    End Property

    '給付率
    Public Shared ReadOnly Property Rate() As String
        Get
            ' Returns the column name only. The stored rate's format is not defined in this class.
            Return m_Rate
        End Get
    End Property

    '更新年月日
    Public Shared ReadOnly Property Renewal() As String
        Get
            ' Renewal and Reason are separate columns, each with its own single-word literal.
            Return m_Renewal
        End Get
    End Property

    '更新理由
    Public Shared ReadOnly Property Reason() As String
        Get
            Return m_Reason
        End Get
    End Property

    '履歴番号
    Public Shared ReadOnly Property Delivering_no() As String
        Get
            Return m_Delivering_no
        End Get
    End Property

    '資格取得事由
    Public Shared ReadOnly Property Insurance_code() As String
        Get
            Return m_Insurance_code
        End Get
    End Property

    '令和地方番号
    Public Shared ReadOnly Property Insurance_num() As String
        Get
            Return m_Insurance_num
        End Get
    End Property

    '特記事項
    Public Shared ReadOnly Property Special_item() As String
        Get
            Return m_Special_item
        End Get
    End Property

    '資格取得日
    Public Shared ReadOnly Property Qualification_date() As String
        Get
            Return m_Qualification_date
        End Get
    End Property

    '有効期間（開始）
    Public Shared ReadOnly Property Application_start_date() As String
        Get
            ' "Application_start_date" and "Application_end_date" are also the literals
            ' Patient_public_money returns for its validity columns.
            Return m_Application_start_date
        End Get
    End Property

    '有効期間（終了）
    Public Shared ReadOnly Property Application_end_date() As String
        Get
            Return m_Application_end_date
        End Get
    End Property

    '資格確認日
    Public Shared ReadOnly Property Check_date() As String
        Get
            Return m_Check_date
        End Get
    End Property

    '入院加算年齢区分
    Public Shared ReadOnly Property Age_kbn() As String
        Get
            Return m_Age_kbn
        End Get
    End Property

    '入院加算大項目ID
    Public Shared ReadOnly Property Largemedical_id() As String
        Get
            Return m_Largemedical_id
        End Get
    End Property

    '保険情報変更状況フラグ
    Public Shared ReadOnly Property Insurance_change_flg() As String
        Get
            ' Returns "Insurance_change_flg" with the shortened suffix, exactly as written in the
            ' field.
            Return m_Insurance_change_flg
        End Get
    End Property

    '拠点ID
    Public Shared ReadOnly Property Base_id() As String
        Get
            Return m_Base_id
        End Get
    End Property

    '登録日時
    Public Shared ReadOnly Property Create_date() As String
        Get
            Return m_Create_date
        End Get
    End Property

    '登録者ID
    Public Shared ReadOnly Property Create_user_id() As String
        Get
            Return m_Create_user_id
        End Get
    End Property

    '更新日時
    Public Shared ReadOnly Property Update_date() As String
        Get
            Return m_Update_date
        End Get
    End Property

    '更新者ID
    Public Shared ReadOnly Property Update_user_id() As String
        Get
            Return m_Update_user_id
        End Get
    End Property

    'データ状態（0:初期値、1:削除）
    Public Shared ReadOnly Property Data_state() As String
        Get
            Return m_Data_state
        End Get
    End Property

    '主保険者
    Public Shared ReadOnly Property Main_first_name() As String
        Get
            ' Main_first_name and Main_last_name carry the same Japanese comment but return
            ' different strings. The suffix is what selects the column.
            Return m_Main_first_name
        End Get
    End Property

    '主保険者
    Public Shared ReadOnly Property Main_last_name() As String
        Get
            Return m_Main_last_name
        End Get
    End Property

    '保険者住所1
    Public Shared ReadOnly Property Ins_address1() As String
        Get
            ' The Ins_ block (two address lines, phone, title) and the Office_ block hold the same
            ' kinds of data in different columns.
            Return m_Ins_address1
        End Get
    End Property

    '保険者住所2
    Public Shared ReadOnly Property Ins_address2() As String
        Get
            Return m_Ins_address2
        End Get
    End Property

    '保険者連絡先
    Public Shared ReadOnly Property Ins_phone() As String
        Get
            Return m_Ins_phone
        End Get
    End Property

    '保険者敬称
    Public Shared ReadOnly Property Ins_title() As String
        Get
            ' Returns "Ins_title". The office counterpart returns "Office_title".
            Return m_Ins_title
        End Get
    End Property

    '事務所住所1
    Public Shared ReadOnly Property Office_address1() As String
        Get
            Return m_Office_address1
        End Get
    End Property

    '事務所住所2
    Public Shared ReadOnly Property Office_address2() As String
        Get
            Return m_Office_address2
        End Get
    End Property

    '事務所連絡先
    Public Shared ReadOnly Property Office_phone() As String
        Get
            Return m_Office_phone
        End Get
    End Property

    '事務所敬称
    Public Shared ReadOnly Property Office_title() As String
        Get
            Return m_Office_title
        End Get
    End Property

    '保険者名カナ
    Public Shared ReadOnly Property Insurer_first_name_kana() As String
        Get
            ' Returns "Insurer_first_name_kana", which is Insurer_first_name with "_kana"
            ' appended.
            Return m_Insurer_first_name_kana
        End Get
    End Property

    '保険者関係カナ
    Public Shared ReadOnly Property Insurer_last_name_kana() As String
        Get
            ' Returns "Insurer_last_name_kana", which is Insurer_last_name with "_kana" appended.
            Return m_Insurer_last_name_kana
        End Get
    End Property

End Class
End Namespace
