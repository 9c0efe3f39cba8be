' Holds one inspection-item master record for the BML laboratory as a flat set of values: each
' private field has a read/write property that stores or returns it unchanged, with no validation,
' trimming or conversion. Most values, even numeric-looking ones such as points, unit price,
' decimal places and reference bounds, are kept as String, so callers must do any parsing and
' range checks. Bml_inspection_item_id is the single property marked as a key, and PrimaryID
' returns that same field. Dates, the hidden flag and audit ids keep their language defaults until
' assigned.
Imports System.ComponentModel
Imports FENDAZA.Common

Namespace Models
    ''' <summary>
    ''' BML検査項目マスタ
    ''' </summary>
    <Serializable(), System.ComponentModel.DataObject()> _
    Public Class Bml_inspection_item : Inherits Common.Model

#Region " フィールド "
        ''' <summary>BML検査項目ID</summary>
        Private m_Bml_inspection_item_id As Integer
        ''' <summary>ランク</summary>
        Private m_Lank As String
        ''' <summary>指導管理ページ</summary>
        Private m_Guide_page As String
        ''' <summary>親項目コード</summary>
        Private m_Parent_item_code As String
        ''' <summary>項目コード</summary>
        Private m_Item_code As String
        ''' <summary>子RRN</summary>
        Private m_Child_rrn As String
        ''' <summary>項目名</summary>
        Private m_Item_name As String
        ''' <summary>項目名（半角）</summary>
        Private m_Item_name_half As String
        ''' <summary>項目名（全角）</summary>
        Private m_Item_name_full As String
        ''' <summary>項目名（漢字）</summary>
        Private m_Item_name_kanji As String
        ''' <summary>指導管理用項目名称</summary>
        Private m_Guide_name As String
        ''' <summary>不可区分</summary>
        Private m_Fuka_kbn As String
        ''' <summary>項目カテゴリー</summary>
        Private m_Item_category As String
        ''' <summary>項目カテゴリー名</summary>
        Private m_Item_category_name As String
        ''' <summary>部門コード</summary>
        Private m_Bumon_code As String
        ''' <summary>部門名</summary>
        Private m_Bumon_name As String
        ''' <summary>学会コード</summary>
        Private m_Gakkai_code As String
        ''' <summary>必要検体量</summary>
        Private m_Requirement As String
        ''' <summary>採取容器</summary>
        Private m_Extract_container As String
        ''' <summary>提出容器</summary>
        Private m_Submit_container As String
        ''' <summary>保存</summary>
        Private m_Save As String
        ''' <summary>絶対凍結</summary>
        Private m_Zettai_touketsu As String
        ''' <summary>別紙項目</summary>
        Private m_Besshi_item As String
        ''' <summary>請求点数</summary>
        Private m_Receipt_tensu As String
        ''' <summary>測定法</summary>
        Private m_Sokuteihou As String
        ''' <summary>少数点以下桁数</summary>
        Private m_Number_of_decimals As String
        ''' <summary>MTC－MTC</summary>
        Private m_Material_code As String
        ''' <summary>MTC－項目名</summary>
        Private m_Material_name As String
        ''' <summary>MTC－単位</summary>
        Private m_Tani As String
        ''' <summary>MTC－単位（漢字）</summary>
        Private m_Tani_kanji As String
        ''' <summary>MTC－男性基準値下限</summary>
        Private m_Man_standard_lower As String
        ''' <summary>MTC－男性基準値上限</summary>
        Private m_Man_standard_high As String
        ''' <summary>MTC－男性表示形式</summary>
        Private m_Man_standard_range As String
        ''' <summary>MTC－男性表示形式（漢字）</summary>
        Private m_Man_standard_range_kanji As String
        ''' <summary>MTC－女性基準値下限</summary>
        Private m_Woman_standard_lower As String
        ''' <summary>MTC－女性基準値上限</summary>
        Private m_Woman_standard_high As String
        ''' <summary>MTC－女性表示形式</summary>
        Private m_Woman_standard_range As String
        ''' <summary>MTC－女性表示形式（漢字）</summary>
        Private m_Woman_standard_range_kanji As String
        ''' <summary>MTC－MTC2</summary>
        Private m_Material_code2 As String
        ''' <summary>MTC－項目名2</summary>
        Private m_Material_name2 As String
        ''' <summary>MTC－単位2</summary>
        Private m_Tani2 As String
        ''' <summary>MTC－単位2（漢字）</summary>
        Private m_Tani_kanji2 As String
        ''' <summary>MTC－男性基準値下限2</summary>
        Private m_Man_standard_lower2 As String
        ''' <summary>MTC－男性基準値上限2</summary>
        Private m_Man_standard_high2 As String
        ''' <summary>MTC－男性表示形式2</summary>
        Private m_Man_standard_range2 As String
        ''' <summary>MTC－男性表示形式（漢字）2</summary>
        Private m_Man_standard_range_kanji2 As String
        ''' <summary>MTC－女性基準値下限2</summary>
        Private m_Woman_standard_lower2 As String
        ''' <summary>MTC－女性基準値上限2</summary>
        Private m_Woman_standard_high2 As String
        ''' <summary>MTC－女性表示形式2</summary>
        Private m_Woman_standard_range2 As String
        ''' <summary>MTC－女性表示形式（漢字）2</summary>
        Private m_Woman_standard_range_kanji2 As String
        ''' <summary>グループ形態区分</summary>
        Private m_Group_type_kbn As String
        ''' <summary>単価</summary>
        Private m_Tanka As String
        ''' <summary>判断区分</summary>
        Private m_Handan_flag As String
        ''' <summary>新価対応</summary>
        Private m_New_price_kbn As String
        ''' <summary>費用区分</summary>
        Private m_Price_kbn As String
        ''' <summary>診療行為コード１</summary>
        Private m_Medical_code1 As String
        ''' <summary>診療行為名称１</summary>
        Private m_Receipt_name1 As String
        ''' <summary>診療行為区分１</summary>
        Private m_Receipt_kbn1 As String
        ''' <summary>請求点数１</summary>
        Private m_Receipt_tensu1 As String
        ''' <summary>加算情報</summary>
        Private m_Kasan As String
        ''' <summary>診療行為コード２</summary>
        Private m_Medical_code2 As String
        ''' <summary>診療行為名称２</summary>
        Private m_Receipt_name2 As String
        ''' <summary>診療行為区分２</summary>
        Private m_Receipt_kbn2 As String
        ''' <summary>請求点数２</summary>
        Private m_Receipt_tensu2 As String
        ''' <summary>報告日数</summary>
        Private m_Report_days As String
        ''' <summary>規格</summary>
        Private m_Standard As String
        ''' <summary>単位案内</summary>
        Private m_Tani_annai As String
        ''' <summary>キット等</summary>
        Private m_Kit As String
        ''' <summary>キットメーカー</summary>
        Private m_Kit_maker As String
        ''' <summary>キット・医療用具認証番号</summary>
        Private m_Kit_approval_no As String
        ''' <summary>測定機器名称</summary>
        Private m_Sokuteikiki_name As String
        ''' <summary>測定機器型式</summary>
        Private m_Sokuteikiki_katashiki As String
        ''' <summary>測定機器メーカー</summary>
        Private m_Sokuteikiki_maker As String
        ''' <summary>報告レンジ</summary>
        Private m_Report_range As String
        ''' <summary>必要下限値</summary>
        Private m_Minimum_requirement As String
        ''' <summary>外注提携制</summary>
        Private m_Subcontracting As String
        ''' <summary>改正価格実施日</summary>
        Private m_Start_date As Date
        ''' <summary>廃止日</summary>
        Private m_End_date As Date
        ''' <summary>非表示フラグ</summary>
        Private m_Hidden_flag As Boolean
        ''' <summary>拠点ID</summary>
        Private m_Base_id As Integer
        ''' <summary>登録日</summary>
        Private m_Create_date As Date
        ''' <summary>登録者</summary>
        Private m_Create_user_id As Integer
        ''' <summary>更新日</summary>
        Private m_Update_date As Date
        ''' <summary>更新者</summary>
        Private m_Update_user_id As Integer
        ''' <summary>データ状態</summary>
        Private m_Data_state As FENDAZA.Common.Enums.DataState
#End Region

#Region " プロパティ "

        ''' <summary>BML検査項目ID</summary>
        <DataObjectField(True, True, False)> _
        Public Property Bml_inspection_item_id() As Integer
            Get
                ' DataObjectField(True, True, False) marks this property as primary key, identity
                ' and non-nullable, so data-binding tools treat it as generated by the store. An
                ' instance built with New() holds 0 here until a value is loaded or assigned.
                Return m_Bml_inspection_item_id
            End Get
            Set(ByVal Value As Integer)
                ' No check is made on the value, so negative or duplicate ids are accepted.
                ' Because PrimaryID reads this same field, assigning it here also changes what
                ' PrimaryID reports.
                m_Bml_inspection_item_id = Value
            End Set
        End Property

        ''' <summary>ランク</summary>
        Public Property Lank() As String
            Get
                ' Rank is free text; whatever string was assigned, or Nothing on a fresh instance,
                ' is returned as stored.
                Return m_Lank
            End Get
            Set(ByVal Value As String)
                m_Lank = Value
            End Set
        End Property

        ''' <summary>指導管理ページ</summary>
        Public Property Guide_page() As String
            Get
                ' The guidance page is kept as text, so even a purely numeric page value is
                ' neither validated nor converted here.
                Return m_Guide_page
            End Get
            Set(ByVal Value As String)
                m_Guide_page = Value
            End Set
        End Property

        ''' <summary>親項目コード</summary>
        Public Property Parent_item_code() As String
            Get
                ' The parent code is plain text with no lookup; nothing in this class checks that
                ' another item carrying this Item_code exists.
                Return m_Parent_item_code
            End Get
            Set(ByVal Value As String)
                m_Parent_item_code = Value
            End Set
        End Property

        ''' <summary>項目コード</summary>
        Public Property Item_code() As String
            Get
                ' Item code is not the key of this class, so two instances may carry the same code
                ' while holding different Bml_inspection_item_id values.
                Return m_Item_code
            End Get
            Set(ByVal Value As String)
                m_Item_code = Value
            End Set
        End Property

        ''' <summary>子RRN</summary>
        Public Property Child_rrn() As String
            Get
                ' Child_rrn is held verbatim as text and is not derived from Item_code or
                ' Parent_item_code.
                Return m_Child_rrn
            End Get
            Set(ByVal Value As String)
                m_Child_rrn = Value
            End Set
        End Property

        ''' <summary>項目名</summary>
        Public Property Item_name() As String
            Get
                ' The plain name and its half-width, full-width and kanji variants below are four
                ' separate fields. Setting one never updates the others, so a caller that renames
                ' an item must set every variant it relies on.
                Return m_Item_name
            End Get
            Set(ByVal Value As String)
                m_Item_name = Value
            End Set
        End Property

        ''' <summary>項目名（半角）</summary>
        Public Property Item_name_half() As String
            Get
                ' No width conversion is done from the other name forms; this stays Nothing unless
                ' it is assigned explicitly.
                Return m_Item_name_half
            End Get
            Set(ByVal Value As String)
                m_Item_name_half = Value
            End Set
        End Property

        ''' <summary>項目名（全角）</summary>
        Public Property Item_name_full() As String
            Get
                ' The full-width form is likewise stored as given and is not produced from
                ' Item_name_half.
                Return m_Item_name_full
            End Get
            Set(ByVal Value As String)
                m_Item_name_full = Value
            End Set
        End Property

        ''' <summary>項目名（漢字）</summary>
        Public Property Item_name_kanji() As String
            Get
                ' The kanji form is independent of the three other names and may legitimately
                ' differ from them in wording.
                Return m_Item_name_kanji
            End Get
            Set(ByVal Value As String)
                m_Item_name_kanji = Value
            End Set
        End Property

        ''' <summary>指導管理用項目名称</summary>
        Public Property Guide_name() As String
            Get
                ' The guidance name is separate from Item_name and returns Nothing when it was
                ' never assigned, even if Item_name is set.
                Return m_Guide_name
            End Get
            Set(ByVal Value As String)
                m_Guide_name = Value
            End Set
        End Property

        ''' <summary>不可区分</summary>
        Public Property Fuka_kbn() As String
            Get
                ' This division is held as a String code, so compare it as text and not as a
                ' number: a stored "01" is not equal to "1" under ordinal string comparison.
                Return m_Fuka_kbn
            End Get
            Set(ByVal Value As String)
                m_Fuka_kbn = Value
            End Set
        End Property

        ''' <summary>項目カテゴリー</summary>
        Public Property Item_category() As String
            Get
                ' The category code and Item_category_name are stored separately; changing the
                ' code here does not refresh the name.
                Return m_Item_category
            End Get
            Set(ByVal Value As String)
                m_Item_category = Value
            End Set
        End Property

        ''' <summary>項目カテゴリー名</summary>
        Public Property Item_category_name() As String
            Get
                ' The name is returned as assigned and is not looked up from Item_category.
                Return m_Item_category_name
            End Get
            Set(ByVal Value As String)
                m_Item_category_name = Value
            End Set
        End Property

        ''' <summary>部門コード</summary>
        Public Property Bumon_code() As String
            Get
                ' The department code follows the same pattern as the category, with Bumon_name
                ' held in its own field rather than derived from this code.
                Return m_Bumon_code
            End Get
            Set(ByVal Value As String)
                m_Bumon_code = Value
            End Set
        End Property

        ''' <summary>部門名</summary>
        Public Property Bumon_name() As String
            Get
                ' The department name can fall out of step with Bumon_code if only one of them is
                ' changed.
                Return m_Bumon_name
            End Get
            Set(ByVal Value As String)
                m_Bumon_name = Value
            End Set
        End Property

        ''' <summary>学会コード</summary>
        Public Property Gakkai_code() As String
            Get
                ' The society code is text, so leading zeros in the source value are preserved.
                Return m_Gakkai_code
            End Get
            Set(ByVal Value As String)
                m_Gakkai_code = Value
            End Set
        End Property

        ''' <summary>必要検体量</summary>
        Public Property Requirement() As String
            Get
                ' Required specimen amount is free text; whatever is supplied, with or without
                ' units, is stored as given and never parsed.
                Return m_Requirement
            End Get
            Set(ByVal Value As String)
                m_Requirement = Value
            End Set
        End Property

        ''' <summary>採取容器</summary>
        Public Property Extract_container() As String
            Get
                ' The collection container and the submission container below are independent text
                ' values.
                Return m_Extract_container
            End Get
            Set(ByVal Value As String)
                m_Extract_container = Value
            End Set
        End Property

        ''' <summary>提出容器</summary>
        Public Property Submit_container() As String
            Get
                ' The submission container is returned as stored; nothing links it to
                ' Extract_container.
                Return m_Submit_container
            End Get
            Set(ByVal Value As String)
                m_Submit_container = Value
            End Set
        End Property

        ''' <summary>保存</summary>
        Public Property Save() As String
            Get
                ' Despite its name, this is a data property and not a persistence call: reading it
                ' only returns the stored text, and assigning it writes nothing to a store.
                Return m_Save
            End Get
            Set(ByVal Value As String)
                m_Save = Value
            End Set
        End Property

        ''' <summary>絶対凍結</summary>
        Public Property Zettai_touketsu() As String
            Get
                ' This is held as text rather than Boolean, so any marker string the source uses
                ' is kept unchanged.
                Return m_Zettai_touketsu
            End Get
            Set(ByVal Value As String)
                m_Zettai_touketsu = Value
            End Set
        End Property

        ''' <summary>別紙項目</summary>
        Public Property Besshi_item() As String
            Get
                ' The separate-sheet item is stored as plain text.
                Return m_Besshi_item
            End Get
            Set(ByVal Value As String)
                m_Besshi_item = Value
            End Set
        End Property

        ''' <summary>請求点数</summary>
        Public Property Receipt_tensu() As String
            Get
                ' Billing points are text, so a caller doing arithmetic must parse first:
                ' Integer.Parse("150") gives 150, while Nothing or an empty string throws.
                ' Integer.TryParse avoids that exception.
                Return m_Receipt_tensu
            End Get
            Set(ByVal Value As String)
                m_Receipt_tensu = Value
            End Set
        End Property

        ''' <summary>測定法</summary>
        Public Property Sokuteihou() As String
            Get
                ' The measurement method is descriptive text and is not validated.
                Return m_Sokuteihou
            End Get
            Set(ByVal Value As String)
                m_Sokuteihou = Value
            End Set
        End Property

        ''' <summary>少数点以下桁数</summary>
        Public Property Number_of_decimals() As String
            Get
                ' The decimal-place count is stored as text. Under Option Strict On, the string
                ' "2" cannot be used directly where an Integer digit count is expected, so convert
                ' it before formatting values.
                Return m_Number_of_decimals
            End Get
            Set(ByVal Value As String)
                m_Number_of_decimals = Value
            End Set
        End Property

        ''' <summary>MTC－MTC</summary>
        Public Property Material_code() As String
            Get
                ' The first MTC group starts here. This code, its name, units and the male and
                ' female reference values that follow belong together, but nothing in the class
                ' keeps them consistent.
                Return m_Material_code
            End Get
            Set(ByVal Value As String)
                m_Material_code = Value
            End Set
        End Property

        ''' <summary>MTC－項目名</summary>
        Public Property Material_name() As String
            Get
                ' The MTC item name is distinct from Item_name and the other item-name variants.
                Return m_Material_name
            End Get
            Set(ByVal Value As String)
                m_Material_name = Value
            End Set
        End Property

        ''' <summary>MTC－単位</summary>
        Public Property Tani() As String
            Get
                ' Units are text, as is their kanji form in the next property; the two are not
                ' converted into each other.
                Return m_Tani
            End Get
            Set(ByVal Value As String)
                m_Tani = Value
            End Set
        End Property

        ''' <summary>MTC－単位（漢字）</summary>
        Public Property Tani_kanji() As String
            Get
                ' Returned as stored; a fresh instance gives Nothing.
                Return m_Tani_kanji
            End Get
            Set(ByVal Value As String)
                m_Tani_kanji = Value
            End Set
        End Property

        ''' <summary>MTC－男性基準値下限</summary>
        Public Property Man_standard_lower() As String
            Get
                ' Reference bounds are strings, so comparing them as text orders them lexically:
                ' "10" sorts before "9". Convert both the bound and the measured value to numbers
                ' before any range check.
                Return m_Man_standard_lower
            End Get
            Set(ByVal Value As String)
                m_Man_standard_lower = Value
            End Set
        End Property

        ''' <summary>MTC－男性基準値上限</summary>
        Public Property Man_standard_high() As String
            Get
                ' The upper bound follows the same text rules, and nothing checks that it is at
                ' least Man_standard_lower.
                Return m_Man_standard_high
            End Get
            Set(ByVal Value As String)
                m_Man_standard_high = Value
            End Set
        End Property

        ''' <summary>MTC－男性表示形式</summary>
        Public Property Man_standard_range() As String
            Get
                ' The display form is stored independently of the two bounds and is not rebuilt
                ' when they change.
                Return m_Man_standard_range
            End Get
            Set(ByVal Value As String)
                m_Man_standard_range = Value
            End Set
        End Property

        ''' <summary>MTC－男性表示形式（漢字）</summary>
        Public Property Man_standard_range_kanji() As String
            Get
                ' The kanji display form is kept separately from Man_standard_range; updating one
                ' leaves the other as it was.
                Return m_Man_standard_range_kanji
            End Get
            Set(ByVal Value As String)
                m_Man_standard_range_kanji = Value
            End Set
        End Property

        ''' <summary>MTC－女性基準値下限</summary>
        Public Property Woman_standard_lower() As String
            Get
                ' The female lower bound is text as well; an empty or Nothing value gives no
                ' numeric lower limit until the caller decides how to treat it.
                Return m_Woman_standard_lower
            End Get
            Set(ByVal Value As String)
                m_Woman_standard_lower = Value
            End Set
        End Property

        ''' <summary>MTC－女性基準値上限</summary>
        Public Property Woman_standard_high() As String
            Get
                ' The female upper bound is not validated against Woman_standard_lower.
                Return m_Woman_standard_high
            End Get
            Set(ByVal Value As String)
                m_Woman_standard_high = Value
            End Set
        End Property

        ''' <summary>MTC－女性表示形式</summary>
        Public Property Woman_standard_range() As String
            Get
                ' The female display form is independent of the female bounds.
                Return m_Woman_standard_range
            End Get
            Set(ByVal Value As String)
                m_Woman_standard_range = Value
            End Set
        End Property

        ''' <summary>MTC－女性表示形式（漢字）</summary>
        Public Property Woman_standard_range_kanji() As String
            Get
                ' Returned exactly as assigned.
                Return m_Woman_standard_range_kanji
            End Get
            Set(ByVal Value As String)
                m_Woman_standard_range_kanji = Value
            End Set
        End Property

        ''' <summary>MTC－MTC2</summary>
        Public Property Material_code2() As String
            Get
                ' The second MTC group mirrors the first field for field. The two groups are
                ' independent, and any or all of the second group may be left Nothing.
                Return m_Material_code2
            End Get
            Set(ByVal Value As String)
                m_Material_code2 = Value
            End Set
        End Property

        ''' <summary>MTC－項目名2</summary>
        Public Property Material_name2() As String
            Get
                ' This second name is not copied from Material_name.
                Return m_Material_name2
            End Get
            Set(ByVal Value As String)
                m_Material_name2 = Value
            End Set
        End Property

        ''' <summary>MTC－単位2</summary>
        Public Property Tani2() As String
            Get
                ' The second unit has the same text-only handling as Tani.
                Return m_Tani2
            End Get
            Set(ByVal Value As String)
                m_Tani2 = Value
            End Set
        End Property

        ''' <summary>MTC－単位2（漢字）</summary>
        Public Property Tani_kanji2() As String
            Get
                Return m_Tani_kanji2
            End Get
            Set(ByVal Value As String)
                m_Tani_kanji2 = Value
            End Set
        End Property

        ''' <summary>MTC－男性基準値下限2</summary>
        Public Property Man_standard_lower2() As String
            Get
                ' The lower bound of the second group compares lexically just like
                ' Man_standard_lower, so parse it before using it as a number.
                Return m_Man_standard_lower2
            End Get
            Set(ByVal Value As String)
                m_Man_standard_lower2 = Value
            End Set
        End Property

        ''' <summary>MTC－男性基準値上限2</summary>
        Public Property Man_standard_high2() As String
            Get
                ' The upper bound of the second group is not checked against Man_standard_lower2.
                Return m_Man_standard_high2
            End Get
            Set(ByVal Value As String)
                m_Man_standard_high2 = Value
            End Set
        End Property

        ''' <summary>MTC－男性表示形式2</summary>
        Public Property Man_standard_range2() As String
            Get
                Return m_Man_standard_range2
            End Get
            Set(ByVal Value As String)
                m_Man_standard_range2 = Value
            End Set
        End Property

        ''' <summary>MTC－男性表示形式（漢字）2</summary>
        Public Property Man_standard_range_kanji2() As String
            Get
                Return m_Man_standard_range_kanji2
            End Get
            Set(ByVal Value As String)
                m_Man_standard_range_kanji2 = Value
            End Set
        End Property

        ''' <summary>MTC－女性基準値下限2</summary>
        Public Property Woman_standard_lower2() As String
            Get
                ' The female lower bound of the second group follows the same text rules.
                Return m_Woman_standard_lower2
            End Get
            Set(ByVal Value As String)
                m_Woman_standard_lower2 = Value
            End Set
        End Property

        ''' <summary>MTC－女性基準値上限2</summary>
        Public Property Woman_standard_high2() As String
            Get
                Return m_Woman_standard_high2
            End Get
            Set(ByVal Value As String)
                m_Woman_standard_high2 = Value
            End Set
        End Property

        ''' <summary>MTC－女性表示形式2</summary>
        Public Property Woman_standard_range2() As String
            Get
                ' The display form of the second group is independent of its bounds.
                Return m_Woman_standard_range2
            End Get
            Set(ByVal Value As String)
                m_Woman_standard_range2 = Value
            End Set
        End Property

        ''' <summary>MTC－女性表示形式（漢字）2</summary>
        Public Property Woman_standard_range_kanji2() As String
            Get
                Return m_Woman_standard_range_kanji2
            End Get
            Set(ByVal Value As String)
                m_Woman_standard_range_kanji2 = Value
            End Set
        End Property

        ''' <summary>グループ形態区分</summary>
        Public Property Group_type_kbn() As String
            Get
                ' The group-type division is a text code; no allowed set of values is enforced
                ' here.
                Return m_Group_type_kbn
            End Get
            Set(ByVal Value As String)
                m_Group_type_kbn = Value
            End Set
        End Property

        ''' <summary>単価</summary>
        Public Property Tanka() As String
            Get
                ' Unit price is text. Decimal.Parse("1200") gives 1200, but parsing a value with
                ' separators depends on the culture passed to or assumed by the parse call.
                Return m_Tanka
            End Get
            Set(ByVal Value As String)
                m_Tanka = Value
            End Set
        End Property

        ''' <summary>判断区分</summary>
        Public Property Handan_flag() As String
            Get
                ' Despite the flag name, this is a String, so it carries whatever code the source
                ' provides rather than True or False.
                Return m_Handan_flag
            End Get
            Set(ByVal Value As String)
                m_Handan_flag = Value
            End Set
        End Property

        ''' <summary>新価対応</summary>
        Public Property New_price_kbn() As String
            Get
                ' The new-price division is a text code that is stored and returned as is.
                Return m_New_price_kbn
            End Get
            Set(ByVal Value As String)
                m_New_price_kbn = Value
            End Set
        End Property

        ''' <summary>費用区分</summary>
        Public Property Price_kbn() As String
            Get
                ' The cost division is text and is not related to Tanka by any logic in this
                ' class.
                Return m_Price_kbn
            End Get
            Set(ByVal Value As String)
                m_Price_kbn = Value
            End Set
        End Property

        ''' <summary>診療行為コード１</summary>
        Public Property Medical_code1() As String
            Get
                ' First medical-action slot: this code, its name, division and points form one
                ' group, and the second slot repeats the same four fields.
                Return m_Medical_code1
            End Get
            Set(ByVal Value As String)
                m_Medical_code1 = Value
            End Set
        End Property

        ''' <summary>診療行為名称１</summary>
        Public Property Receipt_name1() As String
            Get
                ' The name for slot 1 is not looked up from Medical_code1.
                Return m_Receipt_name1
            End Get
            Set(ByVal Value As String)
                m_Receipt_name1 = Value
            End Set
        End Property

        ''' <summary>診療行為区分１</summary>
        Public Property Receipt_kbn1() As String
            Get
                ' The division code for slot 1 is stored as text.
                Return m_Receipt_kbn1
            End Get
            Set(ByVal Value As String)
                m_Receipt_kbn1 = Value
            End Set
        End Property

        ''' <summary>請求点数１</summary>
        Public Property Receipt_tensu1() As String
            Get
                ' Points for slot 1 are text and separate from Receipt_tensu; neither value is
                ' derived from the other.
                Return m_Receipt_tensu1
            End Get
            Set(ByVal Value As String)
                m_Receipt_tensu1 = Value
            End Set
        End Property

        ''' <summary>加算情報</summary>
        Public Property Kasan() As String
            Get
                ' Addition information is free text and is not parsed.
                Return m_Kasan
            End Get
            Set(ByVal Value As String)
                m_Kasan = Value
            End Set
        End Property

        ''' <summary>診療行為コード２</summary>
        Public Property Medical_code2() As String
            Get
                ' The second slot may stay Nothing for an item with one action; nothing here
                ' requires slot 1 to be filled before slot 2.
                Return m_Medical_code2
            End Get
            Set(ByVal Value As String)
                m_Medical_code2 = Value
            End Set
        End Property

        ''' <summary>診療行為名称２</summary>
        Public Property Receipt_name2() As String
            Get
                ' The name for slot 2 is independent of Receipt_name1.
                Return m_Receipt_name2
            End Get
            Set(ByVal Value As String)
                m_Receipt_name2 = Value
            End Set
        End Property

        ''' <summary>診療行為区分２</summary>
        Public Property Receipt_kbn2() As String
            Get
                Return m_Receipt_kbn2
            End Get
            Set(ByVal Value As String)
                m_Receipt_kbn2 = Value
            End Set
        End Property

        ''' <summary>請求点数２</summary>
        Public Property Receipt_tensu2() As String
            Get
                ' Points for slot 2 must be parsed like Receipt_tensu1 before any arithmetic.
                Return m_Receipt_tensu2
            End Get
            Set(ByVal Value As String)
                m_Receipt_tensu2 = Value
            End Set
        End Property

        ''' <summary>報告日数</summary>
        Public Property Report_days() As String
            Get
                ' Reporting days are text, so a value arrives as "3", not 3, and needs conversion
                ' before date arithmetic.
                Return m_Report_days
            End Get
            Set(ByVal Value As String)
                m_Report_days = Value
            End Set
        End Property

        ''' <summary>規格</summary>
        Public Property Standard() As String
            Get
                ' The standard is stored as text and is not validated.
                Return m_Standard
            End Get
            Set(ByVal Value As String)
                m_Standard = Value
            End Set
        End Property

        ''' <summary>単位案内</summary>
        Public Property Tani_annai() As String
            Get
                ' The unit guidance is separate from Tani and Tani_kanji.
                Return m_Tani_annai
            End Get
            Set(ByVal Value As String)
                m_Tani_annai = Value
            End Set
        End Property

        ''' <summary>キット等</summary>
        Public Property Kit() As String
            Get
                ' Kit, kit maker and kit approval number form a related group but are set
                ' independently.
                Return m_Kit
            End Get
            Set(ByVal Value As String)
                m_Kit = Value
            End Set
        End Property

        ''' <summary>キットメーカー</summary>
        Public Property Kit_maker() As String
            Get
                Return m_Kit_maker
            End Get
            Set(ByVal Value As String)
                m_Kit_maker = Value
            End Set
        End Property

        ''' <summary>キット・医療用具認証番号</summary>
        Public Property Kit_approval_no() As String
            Get
                ' The approval number is text, so leading zeros and embedded symbols are kept.
                Return m_Kit_approval_no
            End Get
            Set(ByVal Value As String)
                m_Kit_approval_no = Value
            End Set
        End Property

        ''' <summary>測定機器名称</summary>
        Public Property Sokuteikiki_name() As String
            Get
                ' Instrument name, model and maker form another group of independent text values.
                Return m_Sokuteikiki_name
            End Get
            Set(ByVal Value As String)
                m_Sokuteikiki_name = Value
            End Set
        End Property

        ''' <summary>測定機器型式</summary>
        Public Property Sokuteikiki_katashiki() As String
            Get
                Return m_Sokuteikiki_katashiki
            End Get
            Set(ByVal Value As String)
                m_Sokuteikiki_katashiki = Value
            End Set
        End Property

        ''' <summary>測定機器メーカー</summary>
        Public Property Sokuteikiki_maker() As String
            Get
                Return m_Sokuteikiki_maker
            End Get
            Set(ByVal Value As String)
                m_Sokuteikiki_maker = Value
            End Set
        End Property

        ''' <summary>報告レンジ</summary>
        Public Property Report_range() As String
            Get
                ' The reporting range is text and is not compared with the reference bounds.
                Return m_Report_range
            End Get
            Set(ByVal Value As String)
                m_Report_range = Value
            End Set
        End Property

        ''' <summary>必要下限値</summary>
        Public Property Minimum_requirement() As String
            Get
                ' The minimum requirement is text even though it names a lower limit.
                Return m_Minimum_requirement
            End Get
            Set(ByVal Value As String)
                m_Minimum_requirement = Value
            End Set
        End Property

        ''' <summary>外注提携制</summary>
        Public Property Subcontracting() As String
            Get
                ' Stored as a text code, not as Boolean.
                Return m_Subcontracting
            End Get
            Set(ByVal Value As String)
                m_Subcontracting = Value
            End Set
        End Property

        ''' <summary>改正価格実施日</summary>
        Public Property Start_date() As Date
            Get
                ' Date is a value type, so an unassigned instance returns Date.MinValue rather
                ' than Nothing.
                Return m_Start_date
            End Get
            Set(ByVal Value As Date)
                m_Start_date = Value
            End Set
        End Property

        ''' <summary>廃止日</summary>
        Public Property End_date() As Date
            Get
                ' When unset, this holds Date.MinValue, which precedes every real Start_date, so a
                ' check such as End_date >= Today treats an unset end as already past. Test for
                ' Date.MinValue first.
                Return m_End_date
            End Get
            Set(ByVal Value As Date)
                m_End_date = Value
            End Set
        End Property

        ''' <summary>非表示フラグ</summary>
        Public Property Hidden_flag() As Boolean
            Get
                ' Boolean defaults to False, so a new instance is not flagged hidden unless a
                ' caller sets this.
                Return m_Hidden_flag
            End Get
            Set(ByVal Value As Boolean)
                m_Hidden_flag = Value
            End Set
        End Property

        ''' <summary>拠点ID</summary>
        Public Property Base_id() As Integer
            Get
                ' The base id is an Integer that reads as 0 when unassigned.
                Return m_Base_id
            End Get
            Set(ByVal Value As Integer)
                m_Base_id = Value
            End Set
        End Property

        ''' <summary>登録日</summary>
        Public Property Create_date() As Date
            Get
                ' The creation and update audit values below are plain stored values; this class
                ' never stamps them with the current time or user.
                Return m_Create_date
            End Get
            Set(ByVal Value As Date)
                m_Create_date = Value
            End Set
        End Property

        ''' <summary>登録者</summary>
        Public Property Create_user_id() As Integer
            Get
                Return m_Create_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Create_user_id = Value
            End Set
        End Property

        ''' <summary>更新日</summary>
        Public Property Update_date() As Date
            Get
                ' The update date is not refreshed automatically when other properties change.
                Return m_Update_date
            End Get
            Set(ByVal Value As Date)
                m_Update_date = Value
            End Set
        End Property

        ''' <summary>更新者</summary>
        Public Property Update_user_id() As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Update_user_id = Value
            End Set
        End Property

        ''' <summary>データ状態</summary>
        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                ' An unassigned state holds the enum member whose underlying value is 0.
                Return m_Data_state
            End Get
            Set(ByVal Value As FENDAZA.Common.Enums.DataState)
                m_Data_state = Value
            End Set
        End Property

        ''' <summary> 
        ''' シリアル番号(Primary Keyが複数の場合は例外として0を返す)
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' This returns the same field as Bml_inspection_item_id, so the single-key item
                ' never falls back to 0 here unless the id itself is 0.
                Return m_Bml_inspection_item_id
            End Get
        End Property

#End Region

#Region " コンストラクタ "

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        Public Sub New()
        End Sub
        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="bml_inspection_item_id">BML検査項目ID </param>
        ''' <param name="lank">ランク </param>
        ''' <param name="guide_page">指導管理ページ </param>
        ''' <param name="parent_item_code">親項目コード </param>
        ''' <param name="item_code">項目コード </param>
        ''' <param name="child_rrn">子RRN </param>
        ''' <param name="item_name">項目名 </param>
        ''' <param name="item_name_half">項目名（半角） </param>
        ''' <param name="item_name_full">項目名（全角） </param>
        ''' <param name="item_name_kanji">項目名（漢字） </param>
        ''' <param name="guide_name">指導管理用項目名称 </param>
        ''' <param name="fuka_kbn">不可区分 </param>
        ''' <param name="item_category">項目カテゴリー </param>
        ''' <param name="item_category_name">項目カテゴリー名 </param>
        ''' <param name="bumon_code">部門コード </param>
        ''' <param name="bumon_name">部門名 </param>
        ''' <param name="gakkai_code">学会コード </param>
        ''' <param name="requirement">必要検体量 </param>
        ''' <param name="extract_container">採取容器 </param>
        ''' <param name="submit_container">提出容器 </param>
        ''' <param name="save">保存 </param>
        ''' <param name="zettai_touketsu">絶対凍結 </param>
        ''' <param name="besshi_item">別紙項目 </param>
        ''' <param name="receipt_tensu">請求点数 </param>
        ''' <param name="sokuteihou">測定法 </param>
        ''' <param name="number_of_decimals">少数点以下桁数 </param>
        ''' <param name="material_code">MTC－MTC </param>
        ''' <param name="material_name">MTC－項目名 </param>
        ''' <param name="tani">MTC－単位 </param>
        ''' <param name="tani_kanji">MTC－単位（漢字） </param>
        ''' <param name="man_standard_lower">MTC－男性基準値下限 </param>
        ''' <param name="man_standard_high">MTC－男性基準値上限 </param>
        ''' <param name="man_standard_range">MTC－男性表示形式 </param>
        ''' <param name="man_standard_range_kanji">MTC－男性表示形式（漢字 </param>
        ''' <param name="woman_standard_lower">MTC－女性基準値下限 </param>
        ''' <param name="woman_standard_high">MTC－女性基準値上限 </param>
        ''' <param name="woman_standard_range">MTC－女性表示形式 </param>
        ''' <param name="woman_standard_range_kanji">MTC－女性表示形式（漢字 </param>
        ''' <param name="material_code2">MTC－MTC2 </param>
        ''' <param name="material_name2">MTC－項目名2 </param>
        ''' <param name="tani2">MTC－単位2 </param>
        ''' <param name="tani_kanji2">MTC－単位2（漢字 </param>
        ''' <param name="man_standard_lower2">MTC－男性基準値下限2 </param>
        ''' <param name="man_standard_high2">MTC－男性基準値上限2 </param>
        ''' <param name="man_standard_range2">MTC－男性表示形式2 </param>
        ''' <param name="man_standard_range_kanji2">MTC－男性表示形式（漢字）2 </param>
        ''' <param name="woman_standard_lower2">MTC－女性基準値下限2 </param>
        ''' <param name="woman_standard_high2">MTC－女性基準値上限2 </param>
        ''' <param name="woman_standard_range2">MTC－女性表示形式2 </param>
        ''' <param name="woman_standard_range_kanji2">MTC－女性表示形式（漢字）2 </param>
        ''' <param name="group_type_kbn">グループ形態区分 </param>
        ''' <param name="tanka">単価 </param>
        ''' <param name="handan_flag">判断区分 </param>
        ''' <param name="new_price_kbn">新価対応 </param>
        ''' <param name="price_kbn">費用区分 </param>
        ''' <param name="medical_code1">診療行為コード１ </param>
        ''' <param name="receipt_name1">診療行為名称１ </param>
        ''' <param name="receipt_kbn1">診療行為区分１ </param>
        ''' <param name="receipt_tensu1">請求点数１ </param>
        ''' <param name="kasan">加算情報 </param>
        ''' <param name="medical_code2">診療行為コード２ </param>
        ''' <param name="receipt_name2">診療行為名称２ </param>
        ''' <param name="receipt_kbn2">診療行為区分２ </param>
        ''' <param name="receipt_tensu2">請求点数２ </param>
        ''' <param name="report_days">報告日数 </param>
        ''' <param name="standard">規格 </param>
        ''' <param name="tani_annai">単位案内 </param>
        ''' <param name="kit">キット等 </param>
        ''' <param name="kit_maker">キットメーカー </param>
        ''' <param name="kit_approval_no">キット・医療用具認証番号 </param>
        ''' <param name="sokuteikiki_name">測定機器名称 </param>
        ''' <param name="sokuteikiki_katashiki">測定機器型式 </param>
        ''' <param name="sokuteikiki_maker">測定機器メーカー </param>
        ''' <param name="report_range">報告レンジ </param>
        ''' <param name="minimum_requirement">必要下限値 </param>
        ''' <param name="subcontracting">外注提携制 </param>
        ''' <param name="start_date">改正価格実施日 </param>
        ''' <param name="end_date">廃止日 </param>
        ''' <param name="hidden_flag">非表示フラグ </param>
        ''' <param name="base_id">拠点ID </param>
        ''' <param name="create_date">登録日 </param>
        ''' <param name="create_user_id">登録者 </param>
        ''' <param name="update_date">更新日 </param>
        ''' <param name="update_user_id">更新者 </param>
        ''' <param name="data_state">データ状態 </param>
        Public Sub New(ByVal bml_inspection_item_id As Integer, _
                       ByVal lank As String, _
                       ByVal guide_page As String, _
                       ByVal parent_item_code As String, _
                       ByVal item_code As String, _
                       ByVal child_rrn As String, _
                       ByVal item_name As String, _
                       ByVal item_name_half As String, _
                       ByVal item_name_full As String, _
                       ByVal item_name_kanji As String, _
                       ByVal guide_name As String, _
                       ByVal fuka_kbn As String, _
                       ByVal item_category As String, _
                       ByVal item_category_name As String, _
                       ByVal bumon_code As String, _
                       ByVal bumon_name As String, _
                       ByVal gakkai_code As String, _
                       ByVal requirement As String, _
                       ByVal extract_container As String, _
                       ByVal submit_container As String, _
                       ByVal save As String, _
                       ByVal zettai_touketsu As String, _
                       ByVal besshi_item As String, _
                       ByVal receipt_tensu As String, _
                       ByVal sokuteihou As String, _
                       ByVal number_of_decimals As String, _
                       ByVal material_code As String, _
                       ByVal material_name As String, _
                       ByVal tani As String, _
                       ByVal tani_kanji As String, _
                       ByVal man_standard_lower As String, _
                       ByVal man_standard_high As String, _
                       ByVal man_standard_range As String, _
                       ByVal man_standard_range_kanji As String, _
                       ByVal woman_standard_lower As String, _
                       ByVal woman_standard_high As String, _
                       ByVal woman_standard_range As String, _
                       ByVal woman_standard_range_kanji As String, _
                       ByVal material_code2 As String, _
                       ByVal material_name2 As String, _
                       ByVal tani2 As String, _
                       ByVal tani_kanji2 As String, _
                       ByVal man_standard_lower2 As String, _
                       ByVal man_standard_high2 As String, _
                       ByVal man_standard_range2 As String, _
                       ByVal man_standard_range_kanji2 As String, _
                       ByVal woman_standard_lower2 As String, _
                       ByVal woman_standard_high2 As String, _
                       ByVal woman_standard_range2 As String, _
                       ByVal woman_standard_range_kanji2 As String, _
                       ByVal group_type_kbn As String, _
                       ByVal tanka As String, _
                       ByVal handan_flag As String, _
                       ByVal new_price_kbn As String, _
                       ByVal price_kbn As String, _
                       ByVal medical_code1 As String, _
                       ByVal receipt_name1 As String, _
                       ByVal receipt_kbn1 As String, _
                       ByVal receipt_tensu1 As String, _
                       ByVal kasan As String, _
                       ByVal medical_code2 As String, _
                       ByVal receipt_name2 As String, _
                       ByVal receipt_kbn2 As String, _
                       ByVal receipt_tensu2 As String, _
                       ByVal report_days As String, _
                       ByVal standard As String, _
                       ByVal tani_annai As String, _
                       ByVal kit As String, _
                       ByVal kit_maker As String, _
                       ByVal kit_approval_no As String, _
                       ByVal sokuteikiki_name As String, _
                       ByVal sokuteikiki_katashiki As String, _
                       ByVal sokuteikiki_maker As String, _
                       ByVal report_range As String, _
                       ByVal minimum_requirement As String, _
                       ByVal subcontracting As String, _
                       ByVal start_date As Date, _
                       ByVal end_date As Date, _
                       ByVal hidden_flag As Boolean, _
                       ByVal base_id As Integer, _
                       ByVal create_date As Date, _
                       ByVal create_user_id As Integer, _
                       ByVal update_date As Date, _
                       ByVal update_user_id As Integer, _
                       ByVal data_state As FENDAZA.Common.Enums.DataState)

        End Sub
#End Region

    End Class
End Namespace
