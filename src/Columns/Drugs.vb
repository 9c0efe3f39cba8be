' Collects fixed name strings for Drugs as shared read-only properties, each getter returning a
' private shared field initialized to text identical to the property name, so
' Columns.Drugs.Drug_code returns "Drug_code". Several keys share text with other classes:
' Drug_code and Drug_name with Drugallergy_yakutbl_view, Yakkakizyun_code, Henkou_date and
' Keika_date with Drugs_generic, and Zaikei with Drug_name. It has no Base_id key, unlike
' Drugs_generic, though it keeps the Create_date to Data_state audit keys. Because a property
' named Drug_name is declared here, an unqualified Drug_name inside this class means that
' property.
Namespace Columns
Public NotInheritable Class Drugs
    ''' <summary>
    ''' Henkou_kbn is distinct from Kanjihenkou_kbn and Kanahenkou_kbn; the three strings share the
    ''' henkou_kbn fragment but compare unequal, so exact matching tells them apart.
    ''' </summary>
    Public Shared ReadOnly Property Henkou_kbn As String
        Get
            Return m_Henkou_kbn
        End Get
    End Property
    Private Shared m_Henkou_kbn As String = "Henkou_kbn" '変更区分
    
    Public Shared ReadOnly Property Master_kind As String
        Get
            Return m_Master_kind
        End Get
    End Property
    Private Shared m_Master_kind As String = "Master_kind" 'マスタ種類
    
    Public Shared ReadOnly Property Drug_code As String
        Get
            Return m_Drug_code
        End Get
    End Property
    Private Shared m_Drug_code As String = "Drug_code" '薬品コード
    
    ''' <summary>
    ''' Drug_name_keta, Drug_kananame_keta and Kikaku_name_keta each sit just before the key they
    ''' are named after, but the code gives no link between them; each is an independent string.
    ''' </summary>
    Public Shared ReadOnly Property Drug_name_keta As String
        Get
            Return m_Drug_name_keta
        End Get
    End Property
    Private Shared m_Drug_name_keta As String = "Drug_name_keta" '薬品名称漢字桁
    
    ''' <summary>
    ''' Matches Drugallergy_yakutbl_view.Drug_name by text; Drug_name.Drug_name_name is a different
    ''' key.
    ''' </summary>
    Public Shared ReadOnly Property Drug_name As String
        Get
            Return m_Drug_name
        End Get
    End Property
    ''' <summary>
    ''' The getter reads this field, so changing the initializer text changes the key every caller
    ''' of Drugs.Drug_name receives, with no compile error.
    ''' </summary>
    Private Shared m_Drug_name As String = "Drug_name" '薬品名称漢字
    
    Public Shared ReadOnly Property Drug_kananame_keta As String
        Get
            Return m_Drug_kananame_keta
        End Get
    End Property
    Private Shared m_Drug_kananame_keta As String = "Drug_kananame_keta" '薬品名称カナ桁
    
    Public Shared ReadOnly Property Drug_kananame As String
        Get
            Return m_Drug_kananame
        End Get
    End Property
    Private Shared m_Drug_kananame As String = "Drug_kananame" '薬品名称カナ
    
    Public Shared ReadOnly Property Kikaku_code As String
        Get
            Return m_Kikaku_code
        End Get
    End Property
    Private Shared m_Kikaku_code As String = "Kikaku_code" '規格コード
    
    Public Shared ReadOnly Property Kikaku_name_keta As String
        Get
            Return m_Kikaku_name_keta
        End Get
    End Property
    Private Shared m_Kikaku_name_keta As String = "Kikaku_name_keta" '規格名称桁
    
    Public Shared ReadOnly Property Kikaku_name As String
        Get
            Return m_Kikaku_name
        End Get
    End Property
    Private Shared m_Kikaku_name As String = "Kikaku_name" '規格名称
    
    ''' <summary>
    ''' Amount_kind and Amount pair by name with Old_amount_kind and Old_amount further down; all
    ''' four strings differ, so a lookup by Amount cannot return a value stored under Old_amount.
    ''' </summary>
    Public Shared ReadOnly Property Amount_kind As String
        Get
            Return m_Amount_kind
        End Get
    End Property
    Private Shared m_Amount_kind As String = "Amount_kind" '金額種方
    
    Public Shared ReadOnly Property Amount As String
        Get
            Return m_Amount
        End Get
    End Property
    Private Shared m_Amount As String = "Amount" '金額
    
    ''' <summary>
    ''' Yobi1, Yobi2 and Yobi3 are spread between other keys rather than grouped; each returns its
    ''' own text, numbered 1 to 3.
    ''' </summary>
    Public Shared ReadOnly Property Yobi1 As String
        Get
            Return m_Yobi1
        End Get
    End Property
    Private Shared m_Yobi1 As String = "Yobi1" '予備１
    
    ''' <summary>
    ''' Mayakudokuyaku, Shinkeihakai, Seibutugaku and Kouhatu form a run of keys with no same-named
    ''' counterpart in this namespace.
    ''' </summary>
    Public Shared ReadOnly Property Mayakudokuyaku As String
        Get
            Return m_Mayakudokuyaku
        End Get
    End Property
    Private Shared m_Mayakudokuyaku As String = "Mayakudokuyaku" '麻薬・毒薬・覚醒剤原料
    
    Public Shared ReadOnly Property Shinkeihakai As String
        Get
            Return m_Shinkeihakai
        End Get
    End Property
    Private Shared m_Shinkeihakai As String = "Shinkeihakai" '神経破壊剤
    
    Public Shared ReadOnly Property Seibutugaku As String
        Get
            Return m_Seibutugaku
        End Get
    End Property
    Private Shared m_Seibutugaku As String = "Seibutugaku" '生物学的製剤
    
    Public Shared ReadOnly Property Kouhatu As String
        Get
            Return m_Kouhatu
        End Get
    End Property
    Private Shared m_Kouhatu As String = "Kouhatu" '向精神薬区
    
    Public Shared ReadOnly Property Yobi2 As String
        Get
            Return m_Yobi2
        End Get
    End Property
    Private Shared m_Yobi2 As String = "Yobi2" '予備２
    
    Public Shared ReadOnly Property Dental_drugs As String
        Get
            Return m_Dental_drugs
        End Get
    End Property
    Private Shared m_Dental_drugs As String = "Dental_drugs" '歯科用医薬品
    
    Public Shared ReadOnly Property Contrast_medium As String
        Get
            Return m_Contrast_medium
        End Get
    End Property
    Private Shared m_Contrast_medium As String = "Contrast_medium" '単回使用造影剤
    
    Public Shared ReadOnly Property Injection_capacity As String
        Get
            Return m_Injection_capacity
        End Get
    End Property
    Private Shared m_Injection_capacity As String = "Injection_capacity" '注射液製剤量単位コード
    
    ''' <summary>
    ''' Syusai_discrimination and Syohin_name are independent keys; "Syohin_name" also differs from
    ''' Drug_name.Drug_name_name.
    ''' </summary>
    Public Shared ReadOnly Property Syusai_discrimination As String
        Get
            Return m_Syusai_discrimination
        End Get
    End Property
    Private Shared m_Syusai_discrimination As String = "Syusai_discrimination" '収載区分
    
    Public Shared ReadOnly Property Syohin_name As String
        Get
            Return m_Syohin_name
        End Get
    End Property
    Private Shared m_Syohin_name As String = "Syohin_name" '商品名点数表記切り替え
    
    Public Shared ReadOnly Property Old_amount_kind As String
        Get
            Return m_Old_amount_kind
        End Get
    End Property
    Private Shared m_Old_amount_kind As String = "Old_amount_kind" '旧金額種別
    
    Public Shared ReadOnly Property Old_amount As String
        Get
            Return m_Old_amount
        End Get
    End Property
    Private Shared m_Old_amount As String = "Old_amount" '旧金額
    
    Public Shared ReadOnly Property Kanjihenkou_kbn As String
        Get
            Return m_Kanjihenkou_kbn
        End Get
    End Property
    Private Shared m_Kanjihenkou_kbn As String = "Kanjihenkou_kbn" '漢字変更区分
    
    Public Shared ReadOnly Property Kanahenkou_kbn As String
        Get
            Return m_Kanahenkou_kbn
        End Get
    End Property
    Private Shared m_Kanahenkou_kbn As String = "Kanahenkou_kbn" 'カナ変更区分
    
    ''' <summary>
    ''' Zaikei returns the same "Zaikei" text as Drug_name.Zaikei, so the key can be shared between
    ''' the two.
    ''' </summary>
    Public Shared ReadOnly Property Zaikei As String
        Get
            Return m_Zaikei
        End Get
    End Property
    Private Shared m_Zaikei As String = "Zaikei" '剤形
    
    Public Shared ReadOnly Property Yobi3 As String
        Get
            Return m_Yobi3
        End Get
    End Property
    Private Shared m_Yobi3 As String = "Yobi3" '予備３
    
    ''' <summary>
    ''' Henkou_date, Haishi_date and Keika_date are separate date keys; Henkou_date and Keika_date
    ''' match Drugs_generic by text, while Haishi_date does not appear there.
    ''' </summary>
    Public Shared ReadOnly Property Henkou_date As String
        Get
            Return m_Henkou_date
        End Get
    End Property
    Private Shared m_Henkou_date As String = "Henkou_date" '変更年月日
    
    Public Shared ReadOnly Property Haishi_date As String
        Get
            Return m_Haishi_date
        End Get
    End Property
    Private Shared m_Haishi_date As String = "Haishi_date" '廃止年月日
    
    ''' <summary>
    ''' Yakkakizyun_code yields the same "Yakkakizyun_code" as Drugs_generic.Yakkakizyun_code, the
    ''' one code key the two classes have in common.
    ''' </summary>
    Public Shared ReadOnly Property Yakkakizyun_code As String
        Get
            Return m_Yakkakizyun_code
        End Get
    End Property
    Private Shared m_Yakkakizyun_code As String = "Yakkakizyun_code" '薬価基準コード
    
    Public Shared ReadOnly Property Order_no As String
        Get
            Return m_Order_no
        End Get
    End Property
    Private Shared m_Order_no As String = "Order_no" '告示番号
    
    Public Shared ReadOnly Property Keika_date As String
        Get
            Return m_Keika_date
        End Get
    End Property
    Private Shared m_Keika_date As String = "Keika_date" '経過措置
    
    ''' <summary>
    ''' Base_name is not Base_id: the strings differ, so a Base_id lookup used with other classes
    ''' does not match this key.
    ''' </summary>
    Public Shared ReadOnly Property Base_name As String
        Get
            Return m_Base_name
        End Get
    End Property
    Private Shared m_Base_name As String = "Base_name" '構成薬品名
    
    ''' <summary>
    ''' User_flg ends in flg while Hidden_flag below ends in flag; the spellings are kept exactly as
    ''' given, and callers must use the matching property.
    ''' </summary>
    Public Shared ReadOnly Property User_flg As String
        Get
            Return m_User_flg
        End Get
    End Property
    Private Shared m_User_flg As String = "User_flg" 'ユーザー登録フラグ
    
    ''' <summary>
    ''' Start_date, End_date and Hidden_flag use the same text as in Dosage and Dosage_view.
    ''' </summary>
    Public Shared ReadOnly Property Start_date As String
        Get
            Return m_Start_date
        End Get
    End Property
    Private Shared m_Start_date As String = "Start_date" '適用開始日
    
    Public Shared ReadOnly Property End_date As String
        Get
            Return m_End_date
        End Get
    End Property
    Private Shared m_End_date As String = "End_date" '終了日
    
    Public Shared ReadOnly Property Hidden_flag As String
        Get
            Return m_Hidden_flag
        End Get
    End Property
    Private Shared m_Hidden_flag As String = "Hidden_flag" '非表示フラグ
    
    ''' <summary>
    ''' Create_date through Data_state are audit keys present in every class of this namespace
    ''' except Dosage_kaisu_view and Drugallergy_yakutbl_view.
    ''' </summary>
    Public Shared ReadOnly Property Create_date As String
        Get
            Return m_Create_date
        End Get
    End Property
    Private Shared m_Create_date As String = "Create_date" '作成日時
    
    Public Shared ReadOnly Property Create_user_id As String
        Get
            Return m_Create_user_id
        End Get
    End Property
    Private Shared m_Create_user_id As String = "Create_user_id" '作成者ID
    
    Public Shared ReadOnly Property Update_date As String
        Get
            Return m_Update_date
        End Get
    End Property
    Private Shared m_Update_date As String = "Update_date" '更新日時
    
    Public Shared ReadOnly Property Update_user_id As String
        Get
            Return m_Update_user_id
        End Get
    End Property
    Private Shared m_Update_user_id As String = "Update_user_id" '更新者ID
    
    Public Shared ReadOnly Property Data_state As String
        Get
            Return m_Data_state
        End Get
    End Property
    Private Shared m_Data_state As String = "Data_state" 'データステータス
    
    ''' <summary>
    ''' Private; outside code cannot instantiate this shared-only type.
    ''' </summary>
    Private Sub New()
    End Sub
End Class
End Namespace
