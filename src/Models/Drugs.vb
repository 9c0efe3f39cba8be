' Holds one drug record: a drug code with kanji and kana names and their keta counts, a Kikaku
' code and name, current and old amounts with their kinds, several coded flag strings, three Yobi
' fields, dates kept as text, an order number, a user flag, a validity range, a hidden flag, audit
' stamps and a row state. Every property is a bare field pass-through, so nothing is checked,
' trimmed or derived from another field. The key is the pair of Drug_code and Start_date, tagged
' for designers, and PrimaryID throws because no integer id exists.
Namespace Models
''' <summary>
''' Drugsモデルクラス
''' </summary>
<System.Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Drugs
    Inherits FENDAZA.Common.Model

#Region " コンストラクタ定義 "

    Public Sub New()
    End Sub


    Public Sub New(ByVal henkou_kbn As String, ByVal master_kind As String, ByVal drug_code As String, ByVal drug_name_keta As Integer, ByVal drug_name As String, ByVal drug_kananame_keta As Integer, ByVal drug_kananame As String, ByVal kikaku_code As Integer, ByVal kikaku_name_keta As String, ByVal kikaku_name As String, ByVal amount_kind As String, ByVal amount As Decimal, ByVal yobi1 As Integer, ByVal mayakudokuyaku As String, ByVal shinkeihakai As String, ByVal seibutugaku As String, ByVal kouhatu As String, ByVal yobi2 As String, ByVal dental_drugs As String, ByVal contrast_medium As String, ByVal injection_capacity As Integer, ByVal syusai_discrimination As String, ByVal syohin_name As Integer, ByVal old_amount_kind As String, ByVal old_amount As Decimal, ByVal kanjihenkou_kbn As String, ByVal kanahenkou_kbn As String, ByVal zaikei As String, ByVal yobi3 As String, ByVal henkou_date As String, ByVal haishi_date As String, ByVal yakkakizyun_code As String, ByVal order_no As Integer, ByVal keika_date As String, ByVal base_name As String, ByVal user_flg As Integer, ByVal start_date As Date, ByVal end_date As Date, ByVal hidden_flag As Boolean, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
    End Sub

#End Region

#Region " プロパティ定義 "

    ''' <summary>
    ''' Henkou_kbn and Master_kind are strings, so codes keep any leading zeros or spaces exactly as
    ''' assigned.
    ''' </summary>
    Private m_Henkou_kbn As String
    Public Property Henkou_kbn() As String
        Get
            Return m_Henkou_kbn
        End Get
        Set(ByVal Value As String)
            m_Henkou_kbn = Value
        End Set
    End Property

    Private m_Master_kind As String
    Public Property Master_kind() As String
        Get
            Return m_Master_kind
        End Get
        Set(ByVal Value As String)
            m_Master_kind = Value
        End Set
    End Property

    Private m_Drug_code As String
    ''' <summary>
    ''' Drug_code is one half of the two-part key with Start_date; both carry the key, identity and
    ''' non-nullable flags that data-bound designers read.
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True, False)> _
    Public Property Drug_code() As String
        Get
            Return m_Drug_code
        End Get
        Set(ByVal Value As String)
            m_Drug_code = Value
        End Set
    End Property

    ''' <summary>
    ''' Drug_name_keta is stored apart from Drug_name; assigning a new 6-character name leaves a
    ''' keta of 0 at 0.
    ''' </summary>
    Private m_Drug_name_keta As Integer
    Public Property Drug_name_keta() As Integer
        Get
            Return m_Drug_name_keta
        End Get
        Set(ByVal Value As Integer)
            m_Drug_name_keta = Value
        End Set
    End Property

    Private m_Drug_name As String
    Public Property Drug_name() As String
        Get
            Return m_Drug_name
        End Get
        Set(ByVal Value As String)
            m_Drug_name = Value
        End Set
    End Property

    ''' <summary>
    ''' Drug_kananame_keta likewise does not follow Drug_kananame and must be set on its own.
    ''' </summary>
    Private m_Drug_kananame_keta As Integer
    Public Property Drug_kananame_keta() As Integer
        Get
            Return m_Drug_kananame_keta
        End Get
        Set(ByVal Value As Integer)
            m_Drug_kananame_keta = Value
        End Set
    End Property

    Private m_Drug_kananame As String
    Public Property Drug_kananame() As String
        Get
            Return m_Drug_kananame
        End Get
        Set(ByVal Value As String)
            m_Drug_kananame = Value
        End Set
    End Property

    ''' <summary>
    ''' Kikaku_code is an Integer, which holds no leading zeros, so a value written as 007 is kept
    ''' as 7.
    ''' </summary>
    Private m_Kikaku_code As Integer
    Public Property Kikaku_code() As Integer
        Get
            Return m_Kikaku_code
        End Get
        Set(ByVal Value As Integer)
            m_Kikaku_code = Value
        End Set
    End Property

    ''' <summary>
    ''' Kikaku_name_keta is a String, unlike Drug_name_keta and Drug_kananame_keta, so comparing it
    ''' with a number needs a conversion first.
    ''' </summary>
    Private m_Kikaku_name_keta As String
    Public Property Kikaku_name_keta() As String
        Get
            Return m_Kikaku_name_keta
        End Get
        Set(ByVal Value As String)
            m_Kikaku_name_keta = Value
        End Set
    End Property

    Private m_Kikaku_name As String
    Public Property Kikaku_name() As String
        Get
            Return m_Kikaku_name
        End Get
        Set(ByVal Value As String)
            m_Kikaku_name = Value
        End Set
    End Property

    ''' <summary>
    ''' Amount_kind and Amount are separate fields; nothing pairs the kind with the number.
    ''' </summary>
    Private m_Amount_kind As String
    Public Property Amount_kind() As String
        Get
            Return m_Amount_kind
        End Get
        Set(ByVal Value As String)
            m_Amount_kind = Value
        End Set
    End Property

    ''' <summary>
    ''' Amount is Decimal, so a value such as 12.5 keeps exact precision; it is 0 on a new object.
    ''' </summary>
    Private m_Amount As Decimal
    Public Property Amount() As Decimal
        Get
            Return m_Amount
        End Get
        Set(ByVal Value As Decimal)
            m_Amount = Value
        End Set
    End Property

    ''' <summary>
    ''' Yobi1 is an Integer while Yobi2 and Yobi3 are Strings; each is stored as given.
    ''' </summary>
    Private m_Yobi1 As Integer
    Public Property Yobi1() As Integer
        Get
            Return m_Yobi1
        End Get
        Set(ByVal Value As Integer)
            m_Yobi1 = Value
        End Set
    End Property

    ''' <summary>
    ''' Mayakudokuyaku, Shinkeihakai, Seibutugaku, Kouhatu, Dental_drugs and Contrast_medium are all
    ''' strings rather than Booleans, so they hold whatever codes the caller assigns, and Nothing on
    ''' a new object.
    ''' </summary>
    Private m_Mayakudokuyaku As String
    Public Property Mayakudokuyaku() As String
        Get
            Return m_Mayakudokuyaku
        End Get
        Set(ByVal Value As String)
            m_Mayakudokuyaku = Value
        End Set
    End Property

    Private m_Shinkeihakai As String
    Public Property Shinkeihakai() As String
        Get
            Return m_Shinkeihakai
        End Get
        Set(ByVal Value As String)
            m_Shinkeihakai = Value
        End Set
    End Property

    Private m_Seibutugaku As String
    Public Property Seibutugaku() As String
        Get
            Return m_Seibutugaku
        End Get
        Set(ByVal Value As String)
            m_Seibutugaku = Value
        End Set
    End Property

    Private m_Kouhatu As String
    Public Property Kouhatu() As String
        Get
            Return m_Kouhatu
        End Get
        Set(ByVal Value As String)
            m_Kouhatu = Value
        End Set
    End Property

    Private m_Yobi2 As String
    Public Property Yobi2() As String
        Get
            Return m_Yobi2
        End Get
        Set(ByVal Value As String)
            m_Yobi2 = Value
        End Set
    End Property

    Private m_Dental_drugs As String
    Public Property Dental_drugs() As String
        Get
            Return m_Dental_drugs
        End Get
        Set(ByVal Value As String)
            m_Dental_drugs = Value
        End Set
    End Property

    Private m_Contrast_medium As String
    Public Property Contrast_medium() As String
        Get
            Return m_Contrast_medium
        End Get
        Set(ByVal Value As String)
            m_Contrast_medium = Value
        End Set
    End Property

    ''' <summary>
    ''' Injection_capacity is an Integer, so it holds only whole numbers.
    ''' </summary>
    Private m_Injection_capacity As Integer
    Public Property Injection_capacity() As Integer
        Get
            Return m_Injection_capacity
        End Get
        Set(ByVal Value As Integer)
            m_Injection_capacity = Value
        End Set
    End Property

    Private m_Syusai_discrimination As String
    Public Property Syusai_discrimination() As String
        Get
            Return m_Syusai_discrimination
        End Get
        Set(ByVal Value As String)
            m_Syusai_discrimination = Value
        End Set
    End Property

    ''' <summary>
    ''' Syohin_name holds an Integer, not text.
    ''' </summary>
    Private m_Syohin_name As Integer
    Public Property Syohin_name() As Integer
        Get
            Return m_Syohin_name
        End Get
        Set(ByVal Value As Integer)
            m_Syohin_name = Value
        End Set
    End Property

    ''' <summary>
    ''' Old_amount_kind and Old_amount sit beside Amount_kind and Amount; setting the current pair
    ''' never copies anything into the old pair.
    ''' </summary>
    Private m_Old_amount_kind As String
    Public Property Old_amount_kind() As String
        Get
            Return m_Old_amount_kind
        End Get
        Set(ByVal Value As String)
            m_Old_amount_kind = Value
        End Set
    End Property

    Private m_Old_amount As Decimal
    Public Property Old_amount() As Decimal
        Get
            Return m_Old_amount
        End Get
        Set(ByVal Value As Decimal)
            m_Old_amount = Value
        End Set
    End Property

    ''' <summary>
    ''' Kanjihenkou_kbn and Kanahenkou_kbn are string codes kept exactly as assigned.
    ''' </summary>
    Private m_Kanjihenkou_kbn As String
    Public Property Kanjihenkou_kbn() As String
        Get
            Return m_Kanjihenkou_kbn
        End Get
        Set(ByVal Value As String)
            m_Kanjihenkou_kbn = Value
        End Set
    End Property

    Private m_Kanahenkou_kbn As String
    Public Property Kanahenkou_kbn() As String
        Get
            Return m_Kanahenkou_kbn
        End Get
        Set(ByVal Value As String)
            m_Kanahenkou_kbn = Value
        End Set
    End Property

    ''' <summary>
    ''' Zaikei is a string with no check; Drug_name has a field of the same name and type.
    ''' </summary>
    Private m_Zaikei As String
    Public Property Zaikei() As String
        Get
            Return m_Zaikei
        End Get
        Set(ByVal Value As String)
            m_Zaikei = Value
        End Set
    End Property

    Private m_Yobi3 As String
    Public Property Yobi3() As String
        Get
            Return m_Yobi3
        End Get
        Set(ByVal Value As String)
            m_Yobi3 = Value
        End Set
    End Property

    ''' <summary>
    ''' Henkou_date, Haishi_date and Keika_date are Strings, not Dates, so no parsing or range check
    ''' happens and their format is whatever the caller stores, unlike Start_date and End_date.
    ''' </summary>
    Private m_Henkou_date As String
    Public Property Henkou_date() As String
        Get
            Return m_Henkou_date
        End Get
        Set(ByVal Value As String)
            m_Henkou_date = Value
        End Set
    End Property

    Private m_Haishi_date As String
    Public Property Haishi_date() As String
        Get
            Return m_Haishi_date
        End Get
        Set(ByVal Value As String)
            m_Haishi_date = Value
        End Set
    End Property

    Private m_Yakkakizyun_code As String
    Public Property Yakkakizyun_code() As String
        Get
            Return m_Yakkakizyun_code
        End Get
        Set(ByVal Value As String)
            m_Yakkakizyun_code = Value
        End Set
    End Property

    ''' <summary>
    ''' Order_no is a plain integer with no uniqueness or range check.
    ''' </summary>
    Private m_Order_no As Integer
    Public Property Order_no() As Integer
        Get
            Return m_Order_no
        End Get
        Set(ByVal Value As Integer)
            m_Order_no = Value
        End Set
    End Property

    Private m_Keika_date As String
    Public Property Keika_date() As String
        Get
            Return m_Keika_date
        End Get
        Set(ByVal Value As String)
            m_Keika_date = Value
        End Set
    End Property

    Private m_Base_name As String
    Public Property Base_name() As String
        Get
            Return m_Base_name
        End Get
        Set(ByVal Value As String)
            m_Base_name = Value
        End Set
    End Property

    ''' <summary>
    ''' User_flg is an Integer, so any value beyond 0 and 1 is stored unchanged.
    ''' </summary>
    Private m_User_flg As Integer
    Public Property User_flg() As Integer
        Get
            Return m_User_flg
        End Get
        Set(ByVal Value As Integer)
            m_User_flg = Value
        End Set
    End Property

    Private m_Start_date As Date
    ''' <summary>
    ''' Start_date holds Date.MinValue until set; since it forms the key with Drug_code, every
    ''' record left unset shares the same date half of the key.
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
    ''' End_date is not checked against Start_date.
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
    ''' Hidden_flag is False on a new object.
    ''' </summary>
    Private m_Hidden_flag As Boolean
    Public Property Hidden_flag() As Boolean
        Get
            Return m_Hidden_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Hidden_flag = Value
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
    ''' Data_state starts at the zero value of the enum, whether or not that value is a named
    ''' member.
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

#End Region

#Region " メソッド定義 "

    ''' <summary>
    ''' Throws a plain Exception on every read; any code that reads PrimaryID on a Drugs object,
    ''' including helpers working through the base Model type, will fail, so records must be
    ''' identified by Drug_code and Start_date instead.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Throw New Exception("このクラスでは、このメソッドは無効です。")
        End Get
    End Property

#End Region

End Class
End Namespace
