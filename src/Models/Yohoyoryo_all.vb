' Holds one 用法用量マスタ record as a serializable, data-bindable model. It has sixty-three String
' values, plus Base_id, creation and update dates with their user ids, and a DataState. Each value
' lives in a private m_ field behind a read/write property, and the properties pass values through
' without conversion or checking. A fresh instance starts with Nothing strings, zero integers,
' Date.MinValue dates and DataState value 0, and values change only when a caller assigns them.
' Beyond Common.Model, the class adds only these properties and an override of PrimaryID.
Imports FENDAZA.Common
Imports FENDAZA.Common.Util
Imports FENDAZA.Common.Enums

Namespace Models

    ''' <summary>
    ''' 用法用量マスタのモデルクラス
    ''' </summary>
    <Serializable()> _
    <System.ComponentModel.DataObject()> _
    Public Class Yohoyoryo_all
        Inherits Common.Model

#Region "プロパティー"

        ''' <summary>
        ''' Every field from here through m_Yoho_yobi_flag is a String, so each value in this group
        ''' is carried as text whatever it holds, and nothing in this class parses it. Because the
        ''' class is marked Serializable, these private fields, not the properties, make up its
        ''' serialized form. Renaming or retyping one changes which previously serialized data it
        ''' can read back.
        ''' </summary>
        Private m_Yoho_YJcode As String
        Private m_Yoho_sikkan_code As String
        Private m_Yoho_ryoho_kubun As String
        Private m_Yoho_ryoho_code As String
        Private m_Yoho_nenrei_taiju_menseki_kubun As String
        Private m_Yoho_nenrei_kubun_code As String
        Private m_Yoho_taiju_keisu As String
        Private m_Yoho_taihyomenseki_keisu As String
        Private m_Yoho_taihyomenseki_tani As String
        Private m_Yoho_toyoryo_kubun As String
        Private m_Yoho_toyokaisu_kubun_kagen As String
        Private m_Yoho_toyokaisu_kubun_jogen As String
        ''' <summary>
        ''' The seven numbered fields are separate members, not a collection. Code that walks them
        ''' has to name each one, and another slot would need its own field, property and
        ''' constructor parameter.
        ''' </summary>
        Private m_Yoho_toyokeiro1 As String
        Private m_Yoho_toyokeiro2 As String
        Private m_Yoho_toyokeiro3 As String
        Private m_Yoho_toyokeiro4 As String
        Private m_Yoho_toyokeiro5 As String
        Private m_Yoho_toyokeiro6 As String
        Private m_Yoho_toyokeiro7 As String
        Private m_Yoho_toyotani As String
        Private m_Yoho_toyosaishoyoryo As String
        Private m_Yoho_toyotujoyoryo_saisho As String
        Private m_Yoho_toyotujoyoryo_saidai As String
        Private m_Yoho_toyosaidaiyoryo As String
        Private m_Yoho_toyoshokiryo_saisho As String
        Private m_Yoho_toyoshokiryo_saidai As String
        Private m_Yoho_toyoijiryo_saisho As String
        Private m_Yoho_toyoijiryo_saidai As String
        ''' <summary>
        ''' Each _sz field sits beside a field with the same stem and no suffix, such as
        ''' m_Yoho_toyotani and m_Yoho_toyotani_sz. The class keeps each pair independent and never
        ''' copies or derives one value from the other.
        ''' </summary>
        Private m_Yoho_toyotani_sz As String
        Private m_Yoho_toyosaishoyoryo_sz As String
        Private m_Yoho_toyotujoyoryo_saisho_sz As String
        Private m_Yoho_toyotujoyoryo_saidai_sz As String
        Private m_Yoho_toyosaidaiyoryo_sz As String
        Private m_Yoho_toyoshokiryo_saisho_sz As String
        Private m_Yoho_toyoshokiryo_saidai_sz As String
        Private m_Yoho_toyoijiryo_saisho_sz As String
        Private m_Yoho_toyoijiryo_saidai_sz As String
        Private m_Yoho_mujokentoyoryo_jogen_kubun As String
        Private m_Yoho_mujokentoyoryo_jogen As String
        Private m_Yoho_mujokentoyoryo_jogen_sz As String
        Private m_Yoho_mujokentoyoryo__tani_kubun As String
        Private m_Yoho_tujo_toyakunisu_jogen As String
        Private m_Yoho_tujo_toyakunisu_kagen As String
        Private m_Yoho_toyakunisu_jogen As String
        Private m_Yoho_kyuyaku_nissu_kagen As String
        Private m_Yoho_toyaku_kur_saisho As String
        Private m_Yoho_toyaku_kur_saidai As String
        Private m_Yoho_toyosokudo_kubun As String
        Private m_Yoho_toyosokudo_jikan_keisu As String
        Private m_Yoho_toyosokudo_jikan_keisu_tani As String
        Private m_Yoho_toyosokudo_taiju_keisu As String
        Private m_Yoho_toyosokudo_taiju_keisu_tani As String
        Private m_Yoho_toyosokudo_taihyomenseki_keisu As String
        Private m_Yoho_toyosokudo_taihyomenseki_keisu_tani As String
        Private m_Yoho_tazai_heiyo_kubun As String
        ''' <summary>
        ''' The three numbered codes are independent fields. Nothing here orders them, fills them in
        ''' sequence or rejects duplicates, so code1 may be empty while code2 holds a value.
        ''' </summary>
        Private m_Yoho_tazai_heiyo_code1 As String
        Private m_Yoho_tazai_heiyo_code2 As String
        Private m_Yoho_tazai_heiyo_code3 As String
        Private m_Yoho_tekigizogen_kubun As String
        Private m_Yoho_setumei As String
        Private m_Yoho_bikou As String
        Private m_Yoho_kaitonichi_flag As String
        Private m_Yoho_yobi_flag As String
        ''' <summary>
        ''' The id fields are Integer, so an unassigned id reads as 0 rather than Nothing. An unset
        ''' id cannot be told from an assigned 0 by its value alone.
        ''' </summary>
        Private m_Base_id As Integer
        ''' <summary>
        ''' An unassigned Date field holds Date.MinValue, which is what Nothing converts to for
        ''' Date, rather than a null.
        ''' </summary>
        Private m_Create_date As Date
        Private m_Create_user_id As Integer
        Private m_Update_date As Date
        Private m_Update_user_id As Integer
        ''' <summary>
        ''' The type comes from the imported Enums namespace. A fresh instance holds the enum value
        ''' 0, whichever member that is.
        ''' </summary>
        Private m_Data_state As DataState

        ''' <summary>
        ''' Every property in this region is a pass-through: the getter returns its m_ field, and
        ''' the setter stores the value exactly as given. There is no trimming, validation, length
        ''' check or change notification, so an empty string and Nothing remain distinct values.
        ''' </summary>
        Public Property Yoho_YJcode() As String
            Get
                Return m_Yoho_YJcode
            End Get
            Set(ByVal value As String)
                m_Yoho_YJcode = value
            End Set
        End Property

        Public Property Yoho_sikkan_code() As String
            Get
                Return m_Yoho_sikkan_code
            End Get
            Set(ByVal value As String)
                m_Yoho_sikkan_code = value
            End Set
        End Property

        Public Property Yoho_ryoho_kubun() As String
            Get
                Return m_Yoho_ryoho_kubun
            End Get
            Set(ByVal value As String)
                m_Yoho_ryoho_kubun = value
            End Set
        End Property

        Public Property Yoho_ryoho_code() As String
            Get
                Return m_Yoho_ryoho_code
            End Get
            Set(ByVal value As String)
                m_Yoho_ryoho_code = value
            End Set
        End Property

        Public Property Yoho_nenrei_taiju_menseki_kubun() As String
            Get
                Return m_Yoho_nenrei_taiju_menseki_kubun
            End Get
            Set(ByVal value As String)
                m_Yoho_nenrei_taiju_menseki_kubun = value
            End Set
        End Property

        Public Property Yoho_nenrei_kubun_code() As String
            Get
                Return m_Yoho_nenrei_kubun_code
            End Get
            Set(ByVal value As String)
                m_Yoho_nenrei_kubun_code = value
            End Set
        End Property

        Public Property Yoho_taiju_keisu() As String
            Get
                Return m_Yoho_taiju_keisu
            End Get
            Set(ByVal value As String)
                m_Yoho_taiju_keisu = value
            End Set
        End Property

        Public Property Yoho_taihyomenseki_keisu() As String
            Get
                Return m_Yoho_taihyomenseki_keisu
            End Get
            Set(ByVal value As String)
                m_Yoho_taihyomenseki_keisu = value
            End Set
        End Property

        Public Property Yoho_taihyomenseki_tani() As String
            Get
                Return m_Yoho_taihyomenseki_tani
            End Get
            Set(ByVal value As String)
                m_Yoho_taihyomenseki_tani = value
            End Set
        End Property

        Public Property Yoho_toyoryo_kubun() As String
            Get
                Return m_Yoho_toyoryo_kubun
            End Get
            Set(ByVal value As String)
                m_Yoho_toyoryo_kubun = value
            End Set
        End Property

        ''' <summary>
        ''' The setters of this pair and similar _kagen/_jogen pairs never compare the two values,
        ''' so any two strings, in any order, can be stored together.
        ''' </summary>
        Public Property Yoho_toyokaisu_kubun_kagen() As String
            Get
                Return m_Yoho_toyokaisu_kubun_kagen
            End Get
            Set(ByVal value As String)
                m_Yoho_toyokaisu_kubun_kagen = value
            End Set
        End Property

        Public Property Yoho_toyokaisu_kubun_jogen() As String
            Get
                Return m_Yoho_toyokaisu_kubun_jogen
            End Get
            Set(ByVal value As String)
                m_Yoho_toyokaisu_kubun_jogen = value
            End Set
        End Property

        Public Property Yoho_toyokeiro1() As String
            Get
                Return m_Yoho_toyokeiro1
            End Get
            Set(ByVal value As String)
                m_Yoho_toyokeiro1 = value
            End Set
        End Property

        Public Property Yoho_toyokeiro2() As String
            Get
                Return m_Yoho_toyokeiro2
            End Get
            Set(ByVal value As String)
                m_Yoho_toyokeiro2 = value
            End Set
        End Property

        Public Property Yoho_toyokeiro3() As String
            Get
                Return m_Yoho_toyokeiro3
            End Get
            Set(ByVal value As String)
                m_Yoho_toyokeiro3 = value
            End Set
        End Property

        Public Property Yoho_toyokeiro4() As String
            Get
                Return m_Yoho_toyokeiro4
            End Get
            Set(ByVal value As String)
                m_Yoho_toyokeiro4 = value
            End Set
        End Property

        Public Property Yoho_toyokeiro5() As String
            Get
                Return m_Yoho_toyokeiro5
            End Get
            Set(ByVal value As String)
                m_Yoho_toyokeiro5 = value
            End Set
        End Property

        Public Property Yoho_toyokeiro6() As String
            Get
                Return m_Yoho_toyokeiro6
            End Get
            Set(ByVal value As String)
                m_Yoho_toyokeiro6 = value
            End Set
        End Property

        Public Property Yoho_toyokeiro7() As String
            Get
                Return m_Yoho_toyokeiro7
            End Get
            Set(ByVal value As String)
                m_Yoho_toyokeiro7 = value
            End Set
        End Property

        Public Property Yoho_toyotani() As String
            Get
                Return m_Yoho_toyotani
            End Get
            Set(ByVal value As String)
                m_Yoho_toyotani = value
            End Set
        End Property

        Public Property Yoho_toyosaishoyoryo() As String
            Get
                Return m_Yoho_toyosaishoyoryo
            End Get
            Set(ByVal value As String)
                m_Yoho_toyosaishoyoryo = value
            End Set
        End Property

        ''' <summary>
        ''' The _saisho/_saidai properties here and below are likewise unchecked against each other.
        ''' For example, "10" and "5" can be stored without complaint, and nothing compares them as
        ''' numbers.
        ''' </summary>
        Public Property Yoho_toyotujoyoryo_saisho() As String
            Get
                Return m_Yoho_toyotujoyoryo_saisho
            End Get
            Set(ByVal value As String)
                m_Yoho_toyotujoyoryo_saisho = value
            End Set
        End Property

        Public Property Yoho_toyotujoyoryo_saidai() As String
            Get
                Return m_Yoho_toyotujoyoryo_saidai
            End Get
            Set(ByVal value As String)
                m_Yoho_toyotujoyoryo_saidai = value
            End Set
        End Property

        Public Property Yoho_toyosaidaiyoryo() As String
            Get
                Return m_Yoho_toyosaidaiyoryo
            End Get
            Set(ByVal value As String)
                m_Yoho_toyosaidaiyoryo = value
            End Set
        End Property

        Public Property Yoho_toyoshokiryo_saisho() As String
            Get
                Return m_Yoho_toyoshokiryo_saisho
            End Get
            Set(ByVal value As String)
                m_Yoho_toyoshokiryo_saisho = value
            End Set
        End Property

        Public Property Yoho_toyoshokiryo_saidai() As String
            Get
                Return m_Yoho_toyoshokiryo_saidai
            End Get
            Set(ByVal value As String)
                m_Yoho_toyoshokiryo_saidai = value
            End Set
        End Property

        Public Property Yoho_toyoijiryo_saisho() As String
            Get
                Return m_Yoho_toyoijiryo_saisho
            End Get
            Set(ByVal value As String)
                m_Yoho_toyoijiryo_saisho = value
            End Set
        End Property

        Public Property Yoho_toyoijiryo_saidai() As String
            Get
                Return m_Yoho_toyoijiryo_saidai
            End Get
            Set(ByVal value As String)
                m_Yoho_toyoijiryo_saidai = value
            End Set
        End Property

        ''' <summary>
        ''' Setting this property leaves Yoho_toyotani untouched, and the same holds for each _sz
        ''' property and its unsuffixed partner.
        ''' </summary>
        Public Property Yoho_toyotani_sz() As String
            Get
                Return m_Yoho_toyotani_sz
            End Get
            Set(ByVal value As String)
                m_Yoho_toyotani_sz = value
            End Set
        End Property

        Public Property Yoho_toyosaishoyoryo_sz() As String
            Get
                Return m_Yoho_toyosaishoyoryo_sz
            End Get
            Set(ByVal value As String)
                m_Yoho_toyosaishoyoryo_sz = value
            End Set
        End Property

        Public Property Yoho_toyotujoyoryo_saisho_sz() As String
            Get
                Return m_Yoho_toyotujoyoryo_saisho_sz
            End Get
            Set(ByVal value As String)
                m_Yoho_toyotujoyoryo_saisho_sz = value
            End Set
        End Property

        Public Property Yoho_toyotujoyoryo_saidai_sz() As String
            Get
                Return m_Yoho_toyotujoyoryo_saidai_sz
            End Get
            Set(ByVal value As String)
                m_Yoho_toyotujoyoryo_saidai_sz = value
            End Set
        End Property

        Public Property Yoho_toyosaidaiyoryo_sz() As String
            Get
                Return m_Yoho_toyosaidaiyoryo_sz
            End Get
            Set(ByVal value As String)
                m_Yoho_toyosaidaiyoryo_sz = value
            End Set
        End Property

        Public Property Yoho_toyoshokiryo_saisho_sz() As String
            Get
                Return m_Yoho_toyoshokiryo_saisho_sz
            End Get
            Set(ByVal value As String)
                m_Yoho_toyoshokiryo_saisho_sz = value
            End Set
        End Property

        Public Property Yoho_toyoshokiryo_saidai_sz() As String
            Get
                Return m_Yoho_toyoshokiryo_saidai_sz
            End Get
            Set(ByVal value As String)
                m_Yoho_toyoshokiryo_saidai_sz = value
            End Set
        End Property

        Public Property Yoho_toyoijiryo_saisho_sz() As String
            Get
                Return m_Yoho_toyoijiryo_saisho_sz
            End Get
            Set(ByVal value As String)
                m_Yoho_toyoijiryo_saisho_sz = value
            End Set
        End Property

        Public Property Yoho_toyoijiryo_saidai_sz() As String
            Get
                Return m_Yoho_toyoijiryo_saidai_sz
            End Get
            Set(ByVal value As String)
                m_Yoho_toyoijiryo_saidai_sz = value
            End Set
        End Property

        Public Property Yoho_mujokentoyoryo_jogen_kubun() As String
            Get
                Return m_Yoho_mujokentoyoryo_jogen_kubun
            End Get
            Set(ByVal value As String)
                m_Yoho_mujokentoyoryo_jogen_kubun = value
            End Set
        End Property

        Public Property Yoho_mujokentoyoryo_jogen() As String
            Get
                Return m_Yoho_mujokentoyoryo_jogen
            End Get
            Set(ByVal value As String)
                m_Yoho_mujokentoyoryo_jogen = value
            End Set
        End Property

        Public Property Yoho_mujokentoyoryo_jogen_sz() As String
            Get
                Return m_Yoho_mujokentoyoryo_jogen_sz
            End Get
            Set(ByVal value As String)
                m_Yoho_mujokentoyoryo_jogen_sz = value
            End Set
        End Property

        Public Property Yoho_mujokentoyoryo__tani_kubun() As String
            Get
                Return m_Yoho_mujokentoyoryo__tani_kubun
            End Get
            Set(ByVal value As String)
                m_Yoho_mujokentoyoryo__tani_kubun = value
            End Set
        End Property

        Public Property Yoho_tujo_toyakunisu_jogen() As String
            Get
                Return m_Yoho_tujo_toyakunisu_jogen
            End Get
            Set(ByVal value As String)
                m_Yoho_tujo_toyakunisu_jogen = value
            End Set
        End Property

        Public Property Yoho_tujo_toyakunisu_kagen() As String
            Get
                Return m_Yoho_tujo_toyakunisu_kagen
            End Get
            Set(ByVal value As String)
                m_Yoho_tujo_toyakunisu_kagen = value
            End Set
        End Property

        Public Property Yoho_toyakunisu_jogen() As String
            Get
                Return m_Yoho_toyakunisu_jogen
            End Get
            Set(ByVal value As String)
                m_Yoho_toyakunisu_jogen = value
            End Set
        End Property

        Public Property Yoho_kyuyaku_nissu_kagen() As String
            Get
                Return m_Yoho_kyuyaku_nissu_kagen
            End Get
            Set(ByVal value As String)
                m_Yoho_kyuyaku_nissu_kagen = value
            End Set
        End Property

        Public Property Yoho_toyaku_kur_saisho() As String
            Get
                Return m_Yoho_toyaku_kur_saisho
            End Get
            Set(ByVal value As String)
                m_Yoho_toyaku_kur_saisho = value
            End Set
        End Property

        Public Property Yoho_toyaku_kur_saidai() As String
            Get
                Return m_Yoho_toyaku_kur_saidai
            End Get
            Set(ByVal value As String)
                m_Yoho_toyaku_kur_saidai = value
            End Set
        End Property

        Public Property Yoho_toyosokudo_kubun() As String
            Get
                Return m_Yoho_toyosokudo_kubun
            End Get
            Set(ByVal value As String)
                m_Yoho_toyosokudo_kubun = value
            End Set
        End Property

        Public Property Yoho_toyosokudo_jikan_keisu() As String
            Get
                Return m_Yoho_toyosokudo_jikan_keisu
            End Get
            Set(ByVal value As String)
                m_Yoho_toyosokudo_jikan_keisu = value
            End Set
        End Property

        Public Property Yoho_toyosokudo_jikan_keisu_tani() As String
            Get
                Return m_Yoho_toyosokudo_jikan_keisu_tani
            End Get
            Set(ByVal value As String)
                m_Yoho_toyosokudo_jikan_keisu_tani = value
            End Set
        End Property

        Public Property Yoho_toyosokudo_taiju_keisu() As String
            Get
                Return m_Yoho_toyosokudo_taiju_keisu
            End Get
            Set(ByVal value As String)
                m_Yoho_toyosokudo_taiju_keisu = value
            End Set
        End Property

        Public Property Yoho_toyosokudo_taiju_keisu_tani() As String
            Get
                Return m_Yoho_toyosokudo_taiju_keisu_tani
            End Get
            Set(ByVal value As String)
                m_Yoho_toyosokudo_taiju_keisu_tani = value
            End Set
        End Property

        Public Property Yoho_toyosokudo_taihyomenseki_keisu() As String
            Get
                Return m_Yoho_toyosokudo_taihyomenseki_keisu
            End Get
            Set(ByVal value As String)
                m_Yoho_toyosokudo_taihyomenseki_keisu = value
            End Set
        End Property

        Public Property Yoho_toyosokudo_taihyomenseki_keisu_tani() As String
            Get
                Return m_Yoho_toyosokudo_taihyomenseki_keisu_tani
            End Get
            Set(ByVal value As String)
                m_Yoho_toyosokudo_taihyomenseki_keisu_tani = value
            End Set
        End Property

        Public Property Yoho_tazai_heiyo_kubun() As String
            Get
                Return m_Yoho_tazai_heiyo_kubun
            End Get
            Set(ByVal value As String)
                m_Yoho_tazai_heiyo_kubun = value
            End Set
        End Property

        Public Property Yoho_tazai_heiyo_code1() As String
            Get
                Return m_Yoho_tazai_heiyo_code1
            End Get
            Set(ByVal value As String)
                m_Yoho_tazai_heiyo_code1 = value
            End Set
        End Property

        Public Property Yoho_tazai_heiyo_code2() As String
            Get
                Return m_Yoho_tazai_heiyo_code2
            End Get
            Set(ByVal value As String)
                m_Yoho_tazai_heiyo_code2 = value
            End Set
        End Property

        Public Property Yoho_tazai_heiyo_code3() As String
            Get
                Return m_Yoho_tazai_heiyo_code3
            End Get
            Set(ByVal value As String)
                m_Yoho_tazai_heiyo_code3 = value
            End Set
        End Property

        Public Property Yoho_tekigizogen_kubun() As String
            Get
                Return m_Yoho_tekigizogen_kubun
            End Get
            Set(ByVal value As String)
                m_Yoho_tekigizogen_kubun = value
            End Set
        End Property

        Public Property Yoho_setumei() As String
            Get
                Return m_Yoho_setumei
            End Get
            Set(ByVal value As String)
                m_Yoho_setumei = value
            End Set
        End Property

        Public Property Yoho_bikou() As String
            Get
                Return m_Yoho_bikou
            End Get
            Set(ByVal value As String)
                m_Yoho_bikou = value
            End Set
        End Property

        ''' <summary>
        ''' Both flag properties are strings, so the class places no limit on what a flag holds. No
        ''' comparison against a flag value takes place in this class.
        ''' </summary>
        Public Property Yoho_kaitonichi_flag() As String
            Get
                Return m_Yoho_kaitonichi_flag
            End Get
            Set(ByVal value As String)
                m_Yoho_kaitonichi_flag = value
            End Set
        End Property

        Public Property Yoho_yobi_flag() As String
            Get
                Return m_Yoho_yobi_flag
            End Get
            Set(ByVal value As String)
                m_Yoho_yobi_flag = value
            End Set
        End Property

        ''' <summary>
        ''' Base_id is separate from PrimaryID. The PrimaryID override below never reads this field,
        ''' so assigning Base_id does not change what PrimaryID returns.
        ''' </summary>
        Public Property Base_id() As Integer
            Get
                Return m_Base_id
            End Get
            Set(ByVal value As Integer)
                m_Base_id = value
            End Set
        End Property

        ''' <summary>
        ''' Nothing in this class stamps Create_date or Update_date. They hold Date.MinValue until a
        ''' caller assigns them.
        ''' </summary>
        Public Property Create_date() As Date
            Get
                Return m_Create_date
            End Get
            Set(ByVal value As Date)
                m_Create_date = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return m_Create_user_id
            End Get
            Set(ByVal value As Integer)
                m_Create_user_id = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return m_Update_date
            End Get
            Set(ByVal value As Date)
                m_Update_date = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(ByVal value As Integer)
                m_Update_user_id = value
            End Set
        End Property

        ''' <summary>
        ''' No other setter touches Data_state, so it changes only through this property.
        ''' </summary>
        Public Property Data_state() As DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal value As DataState)
                m_Data_state = value
            End Set
        End Property

#End Region

#Region "コンストラクタ"

        ''' <summary>
        ''' Runs Common.Model's parameterless constructor, and every field keeps the defaults
        ''' described above.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' The parameters follow the field declarations one for one, in the same order. Visual
        ''' Basic names are case-insensitive, so each parameter, such as yoho_YJcode, hides the
        ''' property with the same spelling, Yoho_YJcode, inside this body. That property can be
        ''' reached here only as Me.Yoho_YJcode.
        ''' </summary>
        Public Sub New(ByVal yoho_YJcode As String, ByVal yoho_sikkan_code As String, ByVal yoho_ryoho_kubun As String, ByVal yoho_ryoho_code As String, ByVal yoho_nenrei_taiju_menseki_kubun As String, ByVal yoho_nenrei_kubun_code As String, ByVal yoho_taiju_keisu As String, ByVal yoho_taihyomenseki_keisu As String, ByVal yoho_taihyomenseki_tani As String, ByVal yoho_toyoryo_kubun As String, ByVal yoho_toyokaisu_kubun_kagen As String, ByVal yoho_toyokaisu_kubun_jogen As String, ByVal yoho_toyokeiro1 As String, ByVal yoho_toyokeiro2 As String, ByVal yoho_toyokeiro3 As String, ByVal yoho_toyokeiro4 As String, ByVal yoho_toyokeiro5 As String, ByVal yoho_toyokeiro6 As String, ByVal yoho_toyokeiro7 As String, ByVal yoho_toyotani As String, ByVal yoho_toyosaishoyoryo As String, ByVal yoho_toyotujoyoryo_saisho As String, ByVal yoho_toyotujoyoryo_saidai As String, ByVal yoho_toyosaidaiyoryo As String, ByVal yoho_toyoshokiryo_saisho As String, ByVal yoho_toyoshokiryo_saidai As String, ByVal yoho_toyoijiryo_saisho As String, ByVal yoho_toyoijiryo_saidai As String, ByVal yoho_toyotani_sz As String, ByVal yoho_toyosaishoyoryo_sz As String, ByVal yoho_toyotujoyoryo_saisho_sz As String, ByVal yoho_toyotujoyoryo_saidai_sz As String, ByVal yoho_toyosaidaiyoryo_sz As String, ByVal yoho_toyoshokiryo_saisho_sz As String, ByVal yoho_toyoshokiryo_saidai_sz As String, ByVal yoho_toyoijiryo_saisho_sz As String, ByVal yoho_toyoijiryo_saidai_sz As String, ByVal yoho_mujokentoyoryo_jogen_kubun As String, ByVal yoho_mujokentoyoryo_jogen As String, ByVal yoho_mujokentoyoryo_jogen_sz As String, ByVal yoho_mujokentoyoryo__tani_kubun As String, ByVal yoho_tujo_toyakunisu_jogen As String, ByVal yoho_tujo_toyakunisu_kagen As String, ByVal yoho_toyakunisu_jogen As String, ByVal yoho_kyuyaku_nissu_kagen As String, ByVal yoho_toyaku_kur_saisho As String, ByVal yoho_toyaku_kur_saidai As String, ByVal yoho_toyosokudo_kubun As String, ByVal yoho_toyosokudo_jikan_keisu As String, ByVal yoho_toyosokudo_jikan_keisu_tani As String, ByVal yoho_toyosokudo_taiju_keisu As String, ByVal yoho_toyosokudo_taiju_keisu_tani As String, ByVal yoho_toyosokudo_taihyomenseki_keisu As String, ByVal yoho_toyosokudo_taihyomenseki_keisu_tani As String, ByVal yoho_tazai_heiyo_kubun As String, ByVal yoho_tazai_heiyo_code1 As String, ByVal yoho_tazai_heiyo_code2 As String, ByVal yoho_tazai_heiyo_code3 As String, ByVal yoho_tekigizogen_kubun As String, ByVal yoho_setumei As String, ByVal yoho_bikou As String, ByVal yoho_kaitonichi_flag As String, ByVal yoho_yobi_flag As String, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As DataState)
            MyBase.New()
        End Sub

#End Region

#Region "オーバーライドプロパティー"

        ''' <summary>
        ''' This overrides the read-only PrimaryID member that Common.Model declares. Returning
        ''' Nothing from an Integer property yields 0, so every instance reports 0 as its PrimaryID
        ''' whatever its fields hold.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return Nothing
            End Get
        End Property

#End Region

    End Class

End Namespace
