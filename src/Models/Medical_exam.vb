' Models one row of a medical master table as a flat, serializable record whose only job is
' storage. Each column is a public read/write property over a private m_ field, and no getter or
' setter converts, trims, validates or cross-checks a value, so an instance carries whatever the
' loading code put in. Medical_code and Start_date are the two members flagged as key through
' DataObjectField, so the pair, not either one alone, identifies a row. The inherited PrimaryID is
' overridden to throw, so code that handles models through the base type must not read it for this
' class.
Imports System.Data.SqlClient
Imports System.ComponentModel

Namespace Models
''' <summary>
''' Serialization formatters such as BinaryFormatter copy the private m_ fields rather than the
''' properties. Renaming or retyping a backing field therefore changes the serialized form, and
''' previously serialized instances no longer read back into the class.
''' </summary>
<Serializable()> _
<DataObject()> _
Public Class Medical_exam
    Inherits Common.Model

#Region " デフォルトコンストラクタ "
    ''' <summary>
    ''' Leaves every field at its type default: Nothing for String, 0 for Integer and Decimal, False
    ''' for Boolean, Date.MinValue for Date and the zero value of DataState. Data-binding and
    ''' serialization tools that create an instance first and assign properties afterwards need this
    ''' public parameterless form.
    ''' </summary>
    Public Sub New()
    End Sub
#End Region

#Region " オーバーロードコンストラクタ "
    Public Sub New(ByVal henkou_kbn As String, ByVal master_kind As String, ByVal medical_code As String, ByVal medical_name_keta As Integer, ByVal medical_name As String, ByVal medical_kananame_keta As Integer, ByVal medical_kananame As String, ByVal kikaku_code As Integer, ByVal kikaku_keta As String, ByVal kikaku_name As String, ByVal tensu_discrimination As String, ByVal tensu As Decimal, ByVal nyugaitekiyo_kbn As String, ByVal oldtekiyo_kbn As String, ByVal tensuransyukei As Integer, ByVal houkatutaisyo_kensa As Integer, ByVal yobi1 As String, ByVal DPC As String, ByVal byoshintekiyo_kbn As String, ByVal image_operation_kbn As String, ByVal medical_observe_kbn As String, ByVal kango_kasan As Integer, ByVal anesthesia_kbn As String, ByVal nyuinkihon As Integer, ByVal byomeikanren_kbn As Integer, ByVal shidoukanri As Integer, ByVal zitunissu As String, ByVal zitukaisu As String, ByVal iyauhinkanren_kbn As String, ByVal kizami_discrimination As String, ByVal lower_limit As Integer, ByVal upper_limit As Integer, ByVal kizami As Integer, ByVal kizami_tensu As Decimal, ByVal err_syori As String, ByVal upper_limit_kaisu As Integer, ByVal err_syori_kbn As String, ByVal kasan_code As Integer, ByVal tuban As String, ByVal tusoku_age As String, ByVal lower_age As String, ByVal upper_age As String, ByVal timekasan_kbn As String, ByVal kizyunhutekigou_kbn As String, ByVal kizyunhutekigou_kizyun As Integer, ByVal syochi_nyuyouji_kbn As String, ByVal kyoku_tei_kbn As String, ByVal Hospitalization_kbn As String, ByVal donor_kbn As String, ByVal kensa_kbn As String, ByVal kensagroup_kbn As String, ByVal teigentaisyo_kbn As String, ByVal sekizuiyuhatu As String, ByVal keibu As String, ByVal zidouhougou As String, ByVal gairaikanrikasan_kbn As String, ByVal old_tensu_discrimination As String, ByVal old_tensu As Decimal, ByVal kanjinamehenkou_kb As String, ByVal kananamehenkou_kb As String, ByVal kentaikensa_komento As String, ByVal tusokukasantaisyogai_kb As String, ByVal houkatu_kb As Integer, ByVal tyoonpakasan_kb As String, ByVal nyuinkihon_kb As Integer, ByVal tensuransyukei_nyuin As Integer, ByVal zidou As String, ByVal kokuzi_kbn1 As String, ByVal kokuzi_kbn2 As String, ByVal area_kasan As String, ByVal sickbed_kbn As String, ByVal shisetu1 As Integer, ByVal shisetu2 As Integer, ByVal shisetu3 As Integer, ByVal shisetu4 As Integer, ByVal shisetu5 As Integer, ByVal shisetu6 As Integer, ByVal shisetu7 As Integer, ByVal shisetu8 As Integer, ByVal shisetu9 As Integer, ByVal shisetu10 As Integer, ByVal tyoonpagyokosekai As String, ByVal tankitaizai_ope As String, ByVal dental_kbn As String, ByVal code_kigou As String, ByVal kokuzi_kigou As String, ByVal henkou_date As String, ByVal haishi_date As String, ByVal order_no As Integer, ByVal code_syou As String, ByVal code_bu As Integer, ByVal kubun_bango As Integer, ByVal kubun_edaban As Integer, ByVal page_bango As Integer, ByVal kokuzi_syou As String, ByVal kokuzi_bu As Integer, ByVal kubun_bango2 As Integer, ByVal kubun_edaban2 As Integer, ByVal page_bango2 As Integer, ByVal lower_age_kasan1 As String, ByVal upper_age_kasan1 As String, ByVal agekasan_code_kasan1 As Integer, ByVal lower_age_kasan2 As String, ByVal upper_age_kasan2 As String, ByVal agekasan_code_kasan2 As Integer, ByVal lower_age_kasan3 As String, ByVal upper_age_kasan3 As String, ByVal agekasan_code_kasan3 As Integer, ByVal lower_age_kasan4 As String, ByVal upper_age_kasan4 As String, ByVal agekasan_code_kasan4 As Integer, ByVal idoukanren As Integer, ByVal medical_name_standard As String, ByVal yobi2 As String, ByVal yobi3 As String, ByVal yobi4 As String, ByVal yobi5 As String, ByVal yobi6 As String, ByVal yobi7 As String, ByVal yobi8 As Integer, ByVal yobi9 As Integer, ByVal yobi10 As Integer, ByVal start_date As Date, ByVal end_date As Date, ByVal hidden_flag As Boolean, ByVal ikou_flag As Boolean, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As Common.Enums.DataState)
    End Sub
#End Region

#Region " プロパティ "
    ''' <summary>
    ''' Every property in this region has the same shape: the getter hands back the backing field
    ''' and the setter stores the value exactly as passed. Nothing, empty strings, negative numbers
    ''' and unknown codes all pass through, so any rule about allowed values has to live in the code
    ''' that fills or saves the record.
    ''' </summary>
    Public Property Henkou_kbn() As String
        Get
            ' The getter has no side effects and does not lazily fill the field, so repeated reads
            ' return the same value until the setter runs again.
            Return Me.m_Henkou_kbn
        End Get
        Set(ByVal Value As String)
            ' The setter keeps no previous value and raises no change notification here, so bound
            ' controls are not told about assignments made in code.
            Me.m_Henkou_kbn = Value
        End Set
    End Property
    ''' <summary>
    ''' Backing fields are declared directly after their property and are private, so only the
    ''' properties and field-based serializers reach them.
    ''' </summary>
    Private m_Henkou_kbn As String

    Public Property Master_kind() As String
        Get
            Return Me.m_Master_kind
        End Get
        Set(ByVal Value As String)
            Me.m_Master_kind = Value
        End Set
    End Property
    Private m_Master_kind As String

    ''' <summary>
    ''' The arguments are primaryKey, isIdentity and isNullable in that order, marking Medical_code
    ''' as part of the key and as not nullable. This is metadata for data-bound designers: assigning
    ''' Nothing is still accepted at run time.
    ''' </summary>
    <DataObjectField(True, True, False)> _
    Public Property Medical_code() As String
        Get
            ' On a default-constructed instance this returns Nothing, so key comparisons should
            ' use a null-aware form such as the shared String.Equals rather than calling members
            ' on the result.
            Return Me.m_Medical_code
        End Get
        Set(ByVal Value As String)
            ' Changing this value alters the key the instance carries, and the old value is not
            ' kept anywhere in this class, so code that needs the original key has to hold it
            ' separately before assigning.
            Me.m_Medical_code = Value
        End Set
    End Property
    Private m_Medical_code As String

    ''' <summary>
    ''' Stored independently of Medical_name: setting the name does not update this count, and
    ''' setting this count does not pad or cut the name. For example, assigning a five-character
    ''' name to a fresh instance leaves this property at 0 until the caller sets it.
    ''' </summary>
    Public Property Medical_name_keta() As Integer
        Get
            Return Me.m_Medical_name_keta
        End Get
        Set(ByVal Value As Integer)
            Me.m_Medical_name_keta = Value
        End Set
    End Property
    Private m_Medical_name_keta As Integer

    Public Property Medical_name() As String
        Get
            Return Me.m_Medical_name
        End Get
        Set(ByVal Value As String)
            Me.m_Medical_name = Value
        End Set
    End Property
    Private m_Medical_name As String

    ''' <summary>
    ''' Same pairing as Medical_name_keta and Medical_name, for the kana name; the two values agree
    ''' only if the code that assigns them keeps them in step.
    ''' </summary>
    Public Property Medical_kananame_keta() As Integer
        Get
            Return Me.m_Medical_kananame_keta
        End Get
        Set(ByVal Value As Integer)
            Me.m_Medical_kananame_keta = Value
        End Set
    End Property
    Private m_Medical_kananame_keta As Integer

    Public Property Medical_kananame() As String
        Get
            Return Me.m_Medical_kananame
        End Get
        Set(ByVal Value As String)
            Me.m_Medical_kananame = Value
        End Set
    End Property
    Private m_Medical_kananame As String

    Public Property Kikaku_code() As Integer
        Get
            Return Me.m_Kikaku_code
        End Get
        Set(ByVal Value As Integer)
            Me.m_Kikaku_code = Value
        End Set
    End Property
    Private m_Kikaku_code As Integer

    ''' <summary>
    ''' Kikaku_keta is a String, unlike the Integer Medical_name_keta and Medical_kananame_keta
    ''' above, and it sits next to the Integer Kikaku_code. Column-mapping code must convert each
    ''' value to its own declared type rather than assume the _keta members match.
    ''' </summary>
    Public Property Kikaku_keta() As String
        Get
            Return Me.m_Kikaku_keta
        End Get
        Set(ByVal Value As String)
            Me.m_Kikaku_keta = Value
        End Set
    End Property
    Private m_Kikaku_keta As String

    Public Property Kikaku_name() As String
        Get
            Return Me.m_Kikaku_name
        End Get
        Set(ByVal Value As String)
            Me.m_Kikaku_name = Value
        End Set
    End Property
    Private m_Kikaku_name As String

    ''' <summary>
    ''' Tensu_discrimination and Tensu are separate values; nothing in this class reads the
    ''' discrimination string when Tensu is set or read.
    ''' </summary>
    Public Property Tensu_discrimination() As String
        Get
            Return Me.m_Tensu_discrimination
        End Get
        Set(ByVal Value As String)
            Me.m_Tensu_discrimination = Value
        End Set
    End Property
    Private m_Tensu_discrimination As String

    ''' <summary>
    ''' Decimal keeps fractional values exactly, so a stored 12.5 comes back as 12.5 with no binary
    ''' floating-point rounding. Converting it to Integer elsewhere would lose or round the
    ''' fraction.
    ''' </summary>
    Public Property Tensu() As Decimal
        Get
            Return Me.m_Tensu
        End Get
        Set(ByVal Value As Decimal)
            Me.m_Tensu = Value
        End Set
    End Property
    Private m_Tensu As Decimal

    Public Property Nyugaitekiyo_kbn() As String
        Get
            Return Me.m_Nyugaitekiyo_kbn
        End Get
        Set(ByVal Value As String)
            Me.m_Nyugaitekiyo_kbn = Value
        End Set
    End Property
    Private m_Nyugaitekiyo_kbn As String

    Public Property Oldtekiyo_kbn() As String
        Get
            Return Me.m_Oldtekiyo_kbn
        End Get
        Set(ByVal Value As String)
            Me.m_Oldtekiyo_kbn = Value
        End Set
    End Property
    Private m_Oldtekiyo_kbn As String

    ''' <summary>
    ''' Tensuransyukei and the later Tensuransyukei_nyuin are two independent Integer fields;
    ''' changing one leaves the other as it was.
    ''' </summary>
    Public Property Tensuransyukei() As Integer
        Get
            Return Me.m_Tensuransyukei
        End Get
        Set(ByVal Value As Integer)
            Me.m_Tensuransyukei = Value
        End Set
    End Property
    Private m_Tensuransyukei As Integer

    Public Property Houkatutaisyo_kensa() As Integer
        Get
            Return Me.m_Houkatutaisyo_kensa
        End Get
        Set(ByVal Value As Integer)
            Me.m_Houkatutaisyo_kensa = Value
        End Set
    End Property
    Private m_Houkatutaisyo_kensa As Integer

    ''' <summary>
    ''' The Yobi properties are not uniform in type: Yobi1 through Yobi7 are String and Yobi8
    ''' through Yobi10 are Integer, so a generic loop that copies them has to respect each declared
    ''' type.
    ''' </summary>
    Public Property Yobi1() As String
        Get
            Return Me.m_Yobi1
        End Get
        Set(ByVal Value As String)
            Me.m_Yobi1 = Value
        End Set
    End Property
    Private m_Yobi1 As String

    Public Property DPC() As String
        Get
            Return Me.m_DPC
        End Get
        Set(ByVal Value As String)
            Me.m_DPC = Value
        End Set
    End Property
    Private m_DPC As String

    Public Property Byoshintekiyo_kbn() As String
        Get
            Return Me.m_Byoshintekiyo_kbn
        End Get
        Set(ByVal Value As String)
            Me.m_Byoshintekiyo_kbn = Value
        End Set
    End Property
    Private m_Byoshintekiyo_kbn As String

    Public Property Image_operation_kbn() As String
        Get
            Return Me.m_Image_operation_kbn
        End Get
        Set(ByVal Value As String)
            Me.m_Image_operation_kbn = Value
        End Set
    End Property
    Private m_Image_operation_kbn As String

    Public Property Medical_observe_kbn() As String
        Get
            Return Me.m_Medical_observe_kbn
        End Get
        Set(ByVal Value As String)
            Me.m_Medical_observe_kbn = Value
        End Set
    End Property
    Private m_Medical_observe_kbn As String

    ''' <summary>
    ''' Integer members such as Kango_kasan are not Nullable, so 0 means both never assigned and
    ''' assigned 0. A NULL column cannot be carried through; the loader has to turn it into a number
    ''' before assigning.
    ''' </summary>
    Public Property Kango_kasan() As Integer
        Get
            Return Me.m_Kango_kasan
        End Get
        Set(ByVal Value As Integer)
            Me.m_Kango_kasan = Value
        End Set
    End Property
    Private m_Kango_kasan As Integer

    Public Property Anesthesia_kbn() As String
        Get
            Return Me.m_Anesthesia_kbn
        End Get
        Set(ByVal Value As String)
            Me.m_Anesthesia_kbn = Value
        End Set
    End Property
    Private m_Anesthesia_kbn As String

    ''' <summary>
    ''' Nyuinkihon and the later Nyuinkihon_kb are two separate Integer fields as far as this class
    ''' goes; neither setter touches the other.
    ''' </summary>
    Public Property Nyuinkihon() As Integer
        Get
            Return Me.m_Nyuinkihon
        End Get
        Set(ByVal Value As Integer)
            Me.m_Nyuinkihon = Value
        End Set
    End Property
    Private m_Nyuinkihon As Integer

    ''' <summary>
    ''' Byomeikanren_kbn and Shidoukanri are Integer even though most _kbn members here are String,
    ''' so assigning a text column value to them needs an explicit conversion when Option Strict is
    ''' On.
    ''' </summary>
    Public Property Byomeikanren_kbn() As Integer
        Get
            Return Me.m_Byomeikanren_kbn
        End Get
        Set(ByVal Value As Integer)
            Me.m_Byomeikanren_kbn = Value
        End Set
    End Property
    Private m_Byomeikanren_kbn As Integer

    Public Property Shidoukanri() As Integer
        Get
            Return Me.m_Shidoukanri
        End Get
        Set(ByVal Value As Integer)
            Me.m_Shidoukanri = Value
        End Set
    End Property
    Private m_Shidoukanri As Integer

    ''' <summary>
    ''' Zitunissu and Zitukaisu are held as String, so values that look numeric are neither parsed
    ''' nor range-checked here.
    ''' </summary>
    Public Property Zitunissu() As String
        Get
            Return Me.m_Zitunissu
        End Get
        Set(ByVal Value As String)
            Me.m_Zitunissu = Value
        End Set
    End Property
    Private m_Zitunissu As String

    Public Property Zitukaisu() As String
        Get
            Return Me.m_Zitukaisu
        End Get
        Set(ByVal Value As String)
            Me.m_Zitukaisu = Value
        End Set
    End Property
    Private m_Zitukaisu As String

    Public Property Iyauhinkanren_kbn() As String
        Get
            Return Me.m_Iyauhinkanren_kbn
        End Get
        Set(ByVal Value As String)
            Me.m_Iyauhinkanren_kbn = Value
        End Set
    End Property
    Private m_Iyauhinkanren_kbn As String

    Public Property Kizami_discrimination() As String
        Get
            Return Me.m_Kizami_discrimination
        End Get
        Set(ByVal Value As String)
            Me.m_Kizami_discrimination = Value
        End Set
    End Property
    Private m_Kizami_discrimination As String

    ''' <summary>
    ''' Lower_limit and Upper_limit are not checked against each other. Setting Lower_limit to 10
    ''' and Upper_limit to 5 is accepted and both getters return those numbers, so code that relies
    ''' on Lower_limit being at most Upper_limit must test it itself.
    ''' </summary>
    Public Property Lower_limit() As Integer
        Get
            Return Me.m_Lower_limit
        End Get
        Set(ByVal Value As Integer)
            Me.m_Lower_limit = Value
        End Set
    End Property
    Private m_Lower_limit As Integer

    Public Property Upper_limit() As Integer
        Get
            Return Me.m_Upper_limit
        End Get
        Set(ByVal Value As Integer)
            Me.m_Upper_limit = Value
        End Set
    End Property
    Private m_Upper_limit As Integer

    ''' <summary>
    ''' Kizami starts at 0 on a new instance and accepts 0 or negative values, so any calculation
    ''' that divides by it or steps by it has to guard against those values.
    ''' </summary>
    Public Property Kizami() As Integer
        Get
            Return Me.m_Kizami
        End Get
        Set(ByVal Value As Integer)
            Me.m_Kizami = Value
        End Set
    End Property
    Private m_Kizami As Integer

    ''' <summary>
    ''' Kizami_tensu is Decimal like Tensu, so fractional amounts survive exactly; this class does
    ''' not derive it from Tensu or Kizami.
    ''' </summary>
    Public Property Kizami_tensu() As Decimal
        Get
            Return Me.m_Kizami_tensu
        End Get
        Set(ByVal Value As Decimal)
            Me.m_Kizami_tensu = Value
        End Set
    End Property
    Private m_Kizami_tensu As Decimal

    Public Property Err_syori() As String
        Get
            Return Me.m_Err_syori
        End Get
        Set(ByVal Value As String)
            Me.m_Err_syori = Value
        End Set
    End Property
    Private m_Err_syori As String

    ''' <summary>
    ''' Upper_limit_kaisu is stored apart from Upper_limit; neither setter reads the other, so the
    ''' two can hold unrelated numbers.
    ''' </summary>
    Public Property Upper_limit_kaisu() As Integer
        Get
            Return Me.m_Upper_limit_kaisu
        End Get
        Set(ByVal Value As Integer)
            Me.m_Upper_limit_kaisu = Value
        End Set
    End Property
    Private m_Upper_limit_kaisu As Integer

    Public Property Err_syori_kbn() As String
        Get
            Return Me.m_Err_syori_kbn
        End Get
        Set(ByVal Value As String)
            Me.m_Err_syori_kbn = Value
        End Set
    End Property
    Private m_Err_syori_kbn As String

    Public Property Kasan_code() As Integer
        Get
            Return Me.m_Kasan_code
        End Get
        Set(ByVal Value As Integer)
            Me.m_Kasan_code = Value
        End Set
    End Property
    Private m_Kasan_code As Integer

    Public Property Tuban() As String
        Get
            Return Me.m_Tuban
        End Get
        Set(ByVal Value As String)
            Me.m_Tuban = Value
        End Set
    End Property
    Private m_Tuban As String

    ''' <summary>
    ''' The three age members are Strings, so comparing them directly is a text comparison: "9"
    ''' sorts after "10" because the character 9 is greater than the character 1. Convert to numbers
    ''' before testing whether an age lies between Lower_age and Upper_age.
    ''' </summary>
    Public Property Tusoku_age() As String
        Get
            Return Me.m_Tusoku_age
        End Get
        Set(ByVal Value As String)
            Me.m_Tusoku_age = Value
        End Set
    End Property
    Private m_Tusoku_age As String

    Public Property Lower_age() As String
        Get
            Return Me.m_Lower_age
        End Get
        Set(ByVal Value As String)
            Me.m_Lower_age = Value
        End Set
    End Property
    Private m_Lower_age As String

    Public Property Upper_age() As String
        Get
            Return Me.m_Upper_age
        End Get
        Set(ByVal Value As String)
            Me.m_Upper_age = Value
        End Set
    End Property
    Private m_Upper_age As String

    Public Property Timekasan_kbn() As String
        Get
            Return Me.m_Timekasan_kbn
        End Get
        Set(ByVal Value As String)
            Me.m_Timekasan_kbn = Value
        End Set
    End Property
    Private m_Timekasan_kbn As String

    Public Property Kizyunhutekigou_kbn() As String
        Get
            Return Me.m_Kizyunhutekigou_kbn
        End Get
        Set(ByVal Value As String)
            Me.m_Kizyunhutekigou_kbn = Value
        End Set
    End Property
    Private m_Kizyunhutekigou_kbn As String

    Public Property Kizyunhutekigou_kizyun() As Integer
        Get
            Return Me.m_Kizyunhutekigou_kizyun
        End Get
        Set(ByVal Value As Integer)
            Me.m_Kizyunhutekigou_kizyun = Value
        End Set
    End Property
    Private m_Kizyunhutekigou_kizyun As Integer

    Public Property Syochi_nyuyouji_kbn() As String
        Get
            Return Me.m_Syochi_nyuyouji_kbn
        End Get
        Set(ByVal Value As String)
            Me.m_Syochi_nyuyouji_kbn = Value
        End Set
    End Property
    Private m_Syochi_nyuyouji_kbn As String

    Public Property Kyoku_tei_kbn() As String
        Get
            Return Me.m_Kyoku_tei_kbn
        End Get
        Set(ByVal Value As String)
            Me.m_Kyoku_tei_kbn = Value
        End Set
    End Property
    Private m_Kyoku_tei_kbn As String

    Public Property Hospitalization_kbn() As String
        Get
            Return Me.m_Hospitalization_kbn
        End Get
        Set(ByVal Value As String)
            Me.m_Hospitalization_kbn = Value
        End Set
    End Property
    Private m_Hospitalization_kbn As String

    Public Property Donor_kbn() As String
        Get
            Return Me.m_Donor_kbn
        End Get
        Set(ByVal Value As String)
            Me.m_Donor_kbn = Value
        End Set
    End Property
    Private m_Donor_kbn As String

    Public Property Kensa_kbn() As String
        Get
            Return Me.m_Kensa_kbn
        End Get
        Set(ByVal Value As String)
            Me.m_Kensa_kbn = Value
        End Set
    End Property
    Private m_Kensa_kbn As String

    Public Property Kensagroup_kbn() As String
        Get
            Return Me.m_Kensagroup_kbn
        End Get
        Set(ByVal Value As String)
            Me.m_Kensagroup_kbn = Value
        End Set
    End Property
    Private m_Kensagroup_kbn As String

    Public Property Teigentaisyo_kbn() As String
        Get
            Return Me.m_Teigentaisyo_kbn
        End Get
        Set(ByVal Value As String)
            Me.m_Teigentaisyo_kbn = Value
        End Set
    End Property
    Private m_Teigentaisyo_kbn As String

    Public Property Sekizuiyuhatu() As String
        Get
            Return Me.m_Sekizuiyuhatu
        End Get
        Set(ByVal Value As String)
            Me.m_Sekizuiyuhatu = Value
        End Set
    End Property
    Private m_Sekizuiyuhatu As String

    Public Property Keibu() As String
        Get
            Return Me.m_Keibu
        End Get
        Set(ByVal Value As String)
            Me.m_Keibu = Value
        End Set
    End Property
    Private m_Keibu As String

    Public Property Zidouhougou() As String
        Get
            Return Me.m_Zidouhougou
        End Get
        Set(ByVal Value As String)
            Me.m_Zidouhougou = Value
        End Set
    End Property
    Private m_Zidouhougou As String

    Public Property Gairaikanrikasan_kbn() As String
        Get
            Return Me.m_Gairaikanrikasan_kbn
        End Get
        Set(ByVal Value As String)
            Me.m_Gairaikanrikasan_kbn = Value
        End Set
    End Property
    Private m_Gairaikanrikasan_kbn As String

    ''' <summary>
    ''' Old_tensu_discrimination and Old_tensu mirror Tensu_discrimination and Tensu but are
    ''' separate fields. Assigning the current pair never copies the earlier values into these, so
    ''' any copying between the two pairs is up to the caller.
    ''' </summary>
    Public Property Old_tensu_discrimination() As String
        Get
            Return Me.m_Old_tensu_discrimination
        End Get
        Set(ByVal Value As String)
            Me.m_Old_tensu_discrimination = Value
        End Set
    End Property
    Private m_Old_tensu_discrimination As String

    Public Property Old_tensu() As Decimal
        Get
            Return Me.m_Old_tensu
        End Get
        Set(ByVal Value As Decimal)
            Me.m_Old_tensu = Value
        End Set
    End Property
    Private m_Old_tensu As Decimal

    ''' <summary>
    ''' Kanjinamehenkou_kb and Kananamehenkou_kb are stored apart from Medical_name and
    ''' Medical_kananame. Changing a name does not set them, and setting them does not change a
    ''' name.
    ''' </summary>
    Public Property Kanjinamehenkou_kb() As String
        Get
            Return Me.m_Kanjinamehenkou_kb
        End Get
        Set(ByVal Value As String)
            Me.m_Kanjinamehenkou_kb = Value
        End Set
    End Property
    Private m_Kanjinamehenkou_kb As String

    Public Property Kananamehenkou_kb() As String
        Get
            Return Me.m_Kananamehenkou_kb
        End Get
        Set(ByVal Value As String)
            Me.m_Kananamehenkou_kb = Value
        End Set
    End Property
    Private m_Kananamehenkou_kb As String

    Public Property Kentaikensa_komento() As String
        Get
            Return Me.m_Kentaikensa_komento
        End Get
        Set(ByVal Value As String)
            Me.m_Kentaikensa_komento = Value
        End Set
    End Property
    Private m_Kentaikensa_komento As String

    Public Property Tusokukasantaisyogai_kb() As String
        Get
            Return Me.m_Tusokukasantaisyogai_kb
        End Get
        Set(ByVal Value As String)
            Me.m_Tusokukasantaisyogai_kb = Value
        End Set
    End Property
    Private m_Tusokukasantaisyogai_kb As String

    Public Property Houkatu_kb() As Integer
        Get
            Return Me.m_Houkatu_kb
        End Get
        Set(ByVal Value As Integer)
            Me.m_Houkatu_kb = Value
        End Set
    End Property
    Private m_Houkatu_kb As Integer

    Public Property Tyoonpakasan_kb() As String
        Get
            Return Me.m_Tyoonpakasan_kb
        End Get
        Set(ByVal Value As String)
            Me.m_Tyoonpakasan_kb = Value
        End Set
    End Property
    Private m_Tyoonpakasan_kb As String

    Public Property Nyuinkihon_kb() As Integer
        Get
            Return Me.m_Nyuinkihon_kb
        End Get
        Set(ByVal Value As Integer)
            Me.m_Nyuinkihon_kb = Value
        End Set
    End Property
    Private m_Nyuinkihon_kb As Integer

    Public Property Tensuransyukei_nyuin() As Integer
        Get
            Return Me.m_Tensuransyukei_nyuin
        End Get
        Set(ByVal Value As Integer)
            Me.m_Tensuransyukei_nyuin = Value
        End Set
    End Property
    Private m_Tensuransyukei_nyuin As Integer

    Public Property Zidou() As String
        Get
            Return Me.m_Zidou
        End Get
        Set(ByVal Value As String)
            Me.m_Zidou = Value
        End Set
    End Property
    Private m_Zidou As String

    ''' <summary>
    ''' Kokuzi_kbn1 and Kokuzi_kbn2 are two separate String slots rather than a collection, so code
    ''' that needs both must read each one by name.
    ''' </summary>
    Public Property Kokuzi_kbn1() As String
        Get
            Return Me.m_Kokuzi_kbn1
        End Get
        Set(ByVal Value As String)
            Me.m_Kokuzi_kbn1 = Value
        End Set
    End Property
    Private m_Kokuzi_kbn1 As String

    Public Property Kokuzi_kbn2() As String
        Get
            Return Me.m_Kokuzi_kbn2
        End Get
        Set(ByVal Value As String)
            Me.m_Kokuzi_kbn2 = Value
        End Set
    End Property
    Private m_Kokuzi_kbn2 As String

    Public Property Area_kasan() As String
        Get
            Return Me.m_Area_kasan
        End Get
        Set(ByVal Value As String)
            Me.m_Area_kasan = Value
        End Set
    End Property
    Private m_Area_kasan As String

    Public Property Sickbed_kbn() As String
        Get
            Return Me.m_Sickbed_kbn
        End Get
        Set(ByVal Value As String)
            Me.m_Sickbed_kbn = Value
        End Set
    End Property
    Private m_Sickbed_kbn As String

    ''' <summary>
    ''' Shisetu1 through Shisetu10 are ten separate Integer properties, not an array, so code that
    ''' scans them has to name each one or use reflection; each defaults to 0.
    ''' </summary>
    Public Property Shisetu1() As Integer
        Get
            Return Me.m_Shisetu1
        End Get
        Set(ByVal Value As Integer)
            Me.m_Shisetu1 = Value
        End Set
    End Property
    Private m_Shisetu1 As Integer

    Public Property Shisetu2() As Integer
        Get
            Return Me.m_Shisetu2
        End Get
        Set(ByVal Value As Integer)
            Me.m_Shisetu2 = Value
        End Set
    End Property
    Private m_Shisetu2 As Integer

    Public Property Shisetu3() As Integer
        Get
            Return Me.m_Shisetu3
        End Get
        Set(ByVal Value As Integer)
            Me.m_Shisetu3 = Value
        End Set
    End Property
    Private m_Shisetu3 As Integer

    Public Property Shisetu4() As Integer
        Get
            Return Me.m_Shisetu4
        End Get
        Set(ByVal Value As Integer)
            Me.m_Shisetu4 = Value
        End Set
    End Property
    Private m_Shisetu4 As Integer

    Public Property Shisetu5() As Integer
        Get
            Return Me.m_Shisetu5
        End Get
        Set(ByVal Value As Integer)
            Me.m_Shisetu5 = Value
        End Set
    End Property
    Private m_Shisetu5 As Integer

    Public Property Shisetu6() As Integer
        Get
            Return Me.m_Shisetu6
        End Get
        Set(ByVal Value As Integer)
            Me.m_Shisetu6 = Value
        End Set
    End Property
    Private m_Shisetu6 As Integer

    Public Property Shisetu7() As Integer
        Get
            Return Me.m_Shisetu7
        End Get
        Set(ByVal Value As Integer)
            Me.m_Shisetu7 = Value
        End Set
    End Property
    Private m_Shisetu7 As Integer

    Public Property Shisetu8() As Integer
        Get
            Return Me.m_Shisetu8
        End Get
        Set(ByVal Value As Integer)
            Me.m_Shisetu8 = Value
        End Set
    End Property
    Private m_Shisetu8 As Integer

    Public Property Shisetu9() As Integer
        Get
            Return Me.m_Shisetu9
        End Get
        Set(ByVal Value As Integer)
            Me.m_Shisetu9 = Value
        End Set
    End Property
    Private m_Shisetu9 As Integer

    Public Property Shisetu10() As Integer
        Get
            Return Me.m_Shisetu10
        End Get
        Set(ByVal Value As Integer)
            Me.m_Shisetu10 = Value
        End Set
    End Property
    Private m_Shisetu10 As Integer

    Public Property Tyoonpagyokosekai() As String
        Get
            Return Me.m_Tyoonpagyokosekai
        End Get
        Set(ByVal Value As String)
            Me.m_Tyoonpagyokosekai = Value
        End Set
    End Property
    Private m_Tyoonpagyokosekai As String

    Public Property Tankitaizai_ope() As String
        Get
            Return Me.m_Tankitaizai_ope
        End Get
        Set(ByVal Value As String)
            Me.m_Tankitaizai_ope = Value
        End Set
    End Property
    Private m_Tankitaizai_ope As String

    Public Property Dental_kbn() As String
        Get
            Return Me.m_Dental_kbn
        End Get
        Set(ByVal Value As String)
            Me.m_Dental_kbn = Value
        End Set
    End Property
    Private m_Dental_kbn As String

    ''' <summary>
    ''' Code_kigou and Kokuzi_kigou are independent Strings; this class does not derive either from
    ''' the numeric Code_ or Kokuzi_ groups further down.
    ''' </summary>
    Public Property Code_kigou() As String
        Get
            Return Me.m_Code_kigou
        End Get
        Set(ByVal Value As String)
            Me.m_Code_kigou = Value
        End Set
    End Property
    Private m_Code_kigou As String

    Public Property Kokuzi_kigou() As String
        Get
            Return Me.m_Kokuzi_kigou
        End Get
        Set(ByVal Value As String)
            Me.m_Kokuzi_kigou = Value
        End Set
    End Property
    Private m_Kokuzi_kigou As String

    ''' <summary>
    ''' Henkou_date and Haishi_date are Strings, unlike the Date-typed Start_date and End_date. No
    ''' parsing or format check happens here, so comparing them as dates requires converting them
    ''' first.
    ''' </summary>
    Public Property Henkou_date() As String
        Get
            Return Me.m_Henkou_date
        End Get
        Set(ByVal Value As String)
            Me.m_Henkou_date = Value
        End Set
    End Property
    Private m_Henkou_date As String

    Public Property Haishi_date() As String
        Get
            Return Me.m_Haishi_date
        End Get
        Set(ByVal Value As String)
            Me.m_Haishi_date = Value
        End Set
    End Property
    Private m_Haishi_date As String

    ''' <summary>
    ''' Order_no is a plain Integer with no uniqueness or sequence rule enforced in this class.
    ''' </summary>
    Public Property Order_no() As Integer
        Get
            Return Me.m_Order_no
        End Get
        Set(ByVal Value As Integer)
            Me.m_Order_no = Value
        End Set
    End Property
    Private m_Order_no As Integer

    ''' <summary>
    ''' Code_syou, Code_bu, Kubun_bango, Kubun_edaban and Page_bango form one group: a String
    ''' followed by four Integers. Kokuzi_syou through Page_bango2 repeat that shape, and the two
    ''' groups are never synchronized.
    ''' </summary>
    Public Property Code_syou() As String
        Get
            Return Me.m_Code_syou
        End Get
        Set(ByVal Value As String)
            Me.m_Code_syou = Value
        End Set
    End Property
    Private m_Code_syou As String

    Public Property Code_bu() As Integer
        Get
            Return Me.m_Code_bu
        End Get
        Set(ByVal Value As Integer)
            Me.m_Code_bu = Value
        End Set
    End Property
    Private m_Code_bu As Integer

    Public Property Kubun_bango() As Integer
        Get
            Return Me.m_Kubun_bango
        End Get
        Set(ByVal Value As Integer)
            Me.m_Kubun_bango = Value
        End Set
    End Property
    Private m_Kubun_bango As Integer

    Public Property Kubun_edaban() As Integer
        Get
            Return Me.m_Kubun_edaban
        End Get
        Set(ByVal Value As Integer)
            Me.m_Kubun_edaban = Value
        End Set
    End Property
    Private m_Kubun_edaban As Integer

    Public Property Page_bango() As Integer
        Get
            Return Me.m_Page_bango
        End Get
        Set(ByVal Value As Integer)
            Me.m_Page_bango = Value
        End Set
    End Property
    Private m_Page_bango As Integer

    ''' <summary>
    ''' Start of the second group. A value set in Kubun_bango is not seen by Kubun_bango2, and the
    ''' reverse holds for every pair across the two groups.
    ''' </summary>
    Public Property Kokuzi_syou() As String
        Get
            Return Me.m_Kokuzi_syou
        End Get
        Set(ByVal Value As String)
            Me.m_Kokuzi_syou = Value
        End Set
    End Property
    Private m_Kokuzi_syou As String

    Public Property Kokuzi_bu() As Integer
        Get
            Return Me.m_Kokuzi_bu
        End Get
        Set(ByVal Value As Integer)
            Me.m_Kokuzi_bu = Value
        End Set
    End Property
    Private m_Kokuzi_bu As Integer

    Public Property Kubun_bango2() As Integer
        Get
            Return Me.m_Kubun_bango2
        End Get
        Set(ByVal Value As Integer)
            Me.m_Kubun_bango2 = Value
        End Set
    End Property
    Private m_Kubun_bango2 As Integer

    Public Property Kubun_edaban2() As Integer
        Get
            Return Me.m_Kubun_edaban2
        End Get
        Set(ByVal Value As Integer)
            Me.m_Kubun_edaban2 = Value
        End Set
    End Property
    Private m_Kubun_edaban2 As Integer

    Public Property Page_bango2() As Integer
        Get
            Return Me.m_Page_bango2
        End Get
        Set(ByVal Value As Integer)
            Me.m_Page_bango2 = Value
        End Set
    End Property
    Private m_Page_bango2 As Integer

    ''' <summary>
    ''' Four numbered groups follow, each holding a String lower age, a String upper age and an
    ''' Integer code. The groups are independent: nothing stops group 2's range from overlapping
    ''' group 1's, and an unused group stays Nothing, Nothing and 0.
    ''' </summary>
    Public Property Lower_age_kasan1() As String
        Get
            Return Me.m_Lower_age_kasan1
        End Get
        Set(ByVal Value As String)
            Me.m_Lower_age_kasan1 = Value
        End Set
    End Property
    Private m_Lower_age_kasan1 As String

    Public Property Upper_age_kasan1() As String
        Get
            Return Me.m_Upper_age_kasan1
        End Get
        Set(ByVal Value As String)
            Me.m_Upper_age_kasan1 = Value
        End Set
    End Property
    Private m_Upper_age_kasan1 As String

    Public Property Agekasan_code_kasan1() As Integer
        Get
            Return Me.m_Agekasan_code_kasan1
        End Get
        Set(ByVal Value As Integer)
            Me.m_Agekasan_code_kasan1 = Value
        End Set
    End Property
    Private m_Agekasan_code_kasan1 As Integer

    Public Property Lower_age_kasan2() As String
        Get
            Return Me.m_Lower_age_kasan2
        End Get
        Set(ByVal Value As String)
            Me.m_Lower_age_kasan2 = Value
        End Set
    End Property
    Private m_Lower_age_kasan2 As String

    Public Property Upper_age_kasan2() As String
        Get
            Return Me.m_Upper_age_kasan2
        End Get
        Set(ByVal Value As String)
            Me.m_Upper_age_kasan2 = Value
        End Set
    End Property
    Private m_Upper_age_kasan2 As String

    Public Property Agekasan_code_kasan2() As Integer
        Get
            Return Me.m_Agekasan_code_kasan2
        End Get
        Set(ByVal Value As Integer)
            Me.m_Agekasan_code_kasan2 = Value
        End Set
    End Property
    Private m_Agekasan_code_kasan2 As Integer

    Public Property Lower_age_kasan3() As String
        Get
            Return Me.m_Lower_age_kasan3
        End Get
        Set(ByVal Value As String)
            Me.m_Lower_age_kasan3 = Value
        End Set
    End Property
    Private m_Lower_age_kasan3 As String

    Public Property Upper_age_kasan3() As String
        Get
            Return Me.m_Upper_age_kasan3
        End Get
        Set(ByVal Value As String)
            Me.m_Upper_age_kasan3 = Value
        End Set
    End Property
    Private m_Upper_age_kasan3 As String

    Public Property Agekasan_code_kasan3() As Integer
        Get
            Return Me.m_Agekasan_code_kasan3
        End Get
        Set(ByVal Value As Integer)
            Me.m_Agekasan_code_kasan3 = Value
        End Set
    End Property
    Private m_Agekasan_code_kasan3 As Integer

    Public Property Lower_age_kasan4() As String
        Get
            Return Me.m_Lower_age_kasan4
        End Get
        Set(ByVal Value As String)
            Me.m_Lower_age_kasan4 = Value
        End Set
    End Property
    Private m_Lower_age_kasan4 As String

    Public Property Upper_age_kasan4() As String
        Get
            Return Me.m_Upper_age_kasan4
        End Get
        Set(ByVal Value As String)
            Me.m_Upper_age_kasan4 = Value
        End Set
    End Property
    Private m_Upper_age_kasan4 As String

    Public Property Agekasan_code_kasan4() As Integer
        Get
            Return Me.m_Agekasan_code_kasan4
        End Get
        Set(ByVal Value As Integer)
            Me.m_Agekasan_code_kasan4 = Value
        End Set
    End Property
    Private m_Agekasan_code_kasan4 As Integer

    ''' <summary>
    ''' Idoukanren defaults to 0 and, not being Nullable, cannot show whether that 0 came from data
    ''' or from construction.
    ''' </summary>
    Public Property Idoukanren() As Integer
        Get
            Return Me.m_Idoukanren
        End Get
        Set(ByVal Value As Integer)
            Me.m_Idoukanren = Value
        End Set
    End Property
    Private m_Idoukanren As Integer

    ''' <summary>
    ''' Medical_name_standard is a third name field alongside Medical_name and Medical_kananame. It
    ''' has no length companion, and this class does not link it to them.
    ''' </summary>
    Public Property Medical_name_standard() As String
        Get
            Return Me.m_Medical_name_standard
        End Get
        Set(ByVal Value As String)
            Me.m_Medical_name_standard = Value
        End Set
    End Property
    Private m_Medical_name_standard As String

    Public Property Yobi2() As String
        Get
            Return Me.m_Yobi2
        End Get
        Set(ByVal Value As String)
            Me.m_Yobi2 = Value
        End Set
    End Property
    Private m_Yobi2 As String

    Public Property Yobi3() As String
        Get
            Return Me.m_Yobi3
        End Get
        Set(ByVal Value As String)
            Me.m_Yobi3 = Value
        End Set
    End Property
    Private m_Yobi3 As String

    Public Property Yobi4() As String
        Get
            Return Me.m_Yobi4
        End Get
        Set(ByVal Value As String)
            Me.m_Yobi4 = Value
        End Set
    End Property
    Private m_Yobi4 As String

    Public Property Yobi5() As String
        Get
            Return Me.m_Yobi5
        End Get
        Set(ByVal Value As String)
            Me.m_Yobi5 = Value
        End Set
    End Property
    Private m_Yobi5 As String

    Public Property Yobi6() As String
        Get
            Return Me.m_Yobi6
        End Get
        Set(ByVal Value As String)
            Me.m_Yobi6 = Value
        End Set
    End Property
    Private m_Yobi6 As String

    Public Property Yobi7() As String
        Get
            Return Me.m_Yobi7
        End Get
        Set(ByVal Value As String)
            Me.m_Yobi7 = Value
        End Set
    End Property
    Private m_Yobi7 As String

    ''' <summary>
    ''' The Integer Yobi slots default to 0 while the String slots above default to Nothing, so a
    ''' has-a-value check differs by slot.
    ''' </summary>
    Public Property Yobi8() As Integer
        Get
            Return Me.m_Yobi8
        End Get
        Set(ByVal Value As Integer)
            Me.m_Yobi8 = Value
        End Set
    End Property
    Private m_Yobi8 As Integer

    Public Property Yobi9() As Integer
        Get
            Return Me.m_Yobi9
        End Get
        Set(ByVal Value As Integer)
            Me.m_Yobi9 = Value
        End Set
    End Property
    Private m_Yobi9 As Integer

    Public Property Yobi10() As Integer
        Get
            Return Me.m_Yobi10
        End Get
        Set(ByVal Value As Integer)
            Me.m_Yobi10 = Value
        End Set
    End Property
    Private m_Yobi10 As Integer

    ''' <summary>
    ''' Start_date is the second member flagged as key and not nullable. Date is a value type, so
    ''' assigning Nothing stores Date.MinValue, and a fresh instance reports that same value; a NULL
    ''' and Date.MinValue cannot be told apart here.
    ''' </summary>
    <DataObjectField(True, True, False)> _
    Public Property Start_date() As Date
        Get
            Return Me.m_Start_date
        End Get
        Set(ByVal Value As Date)
            Me.m_Start_date = Value
        End Set
    End Property
    Private m_Start_date As Date

    ''' <summary>
    ''' End_date is not checked against Start_date, so an end earlier than the start is stored as
    ''' given.
    ''' </summary>
    Public Property End_date() As Date
        Get
            Return Me.m_End_date
        End Get
        Set(ByVal Value As Date)
            Me.m_End_date = Value
        End Set
    End Property
    Private m_End_date As Date

    ''' <summary>
    ''' Hidden_flag and Ikou_flag default to False and, being Boolean, cannot record an unknown
    ''' state.
    ''' </summary>
    Public Property Hidden_flag() As Boolean
        Get
            Return Me.m_Hidden_flag
        End Get
        Set(ByVal Value As Boolean)
            Me.m_Hidden_flag = Value
        End Set
    End Property
    Private m_Hidden_flag As Boolean

    Public Property Ikou_flag() As Boolean
        Get
            Return Me.m_Ikou_flag
        End Get
        Set(ByVal Value As Boolean)
            Me.m_Ikou_flag = Value
        End Set
    End Property
    Private m_Ikou_flag As Boolean

    ''' <summary>
    ''' The Create_ and Update_ members are filled only by callers. No setter in this class stamps
    ''' the current time or user, so a new instance reports Date.MinValue and 0 until someone
    ''' assigns them.
    ''' </summary>
    Public Property Create_date() As Date
        Get
            Return Me.m_Create_date
        End Get
        Set(ByVal Value As Date)
            Me.m_Create_date = Value
        End Set
    End Property
    Private m_Create_date As Date

    Public Property Create_user_id() As Integer
        Get
            Return Me.m_Create_user_id
        End Get
        Set(ByVal Value As Integer)
            Me.m_Create_user_id = Value
        End Set
    End Property
    Private m_Create_user_id As Integer

    Public Property Update_date() As Date
        Get
            Return Me.m_Update_date
        End Get
        Set(ByVal Value As Date)
            Me.m_Update_date = Value
        End Set
    End Property
    Private m_Update_date As Date

    Public Property Update_user_id() As Integer
        Get
            Return Me.m_Update_user_id
        End Get
        Set(ByVal Value As Integer)
            Me.m_Update_user_id = Value
        End Set
    End Property
    Private m_Update_user_id As Integer

    ''' <summary>
    ''' Data_state is never changed by the other setters, so editing any column leaves it as it was;
    ''' code that tracks edits through this value must set it explicitly. A new instance holds the
    ''' enum's zero value.
    ''' </summary>
    Public Property Data_state() As Common.Enums.DataState
        Get
            Return Me.m_Data_state
        End Get
        Set(ByVal Value As Common.Enums.DataState)
            ' Enum setters do not check membership, so an Integer cast to DataState that matches
            ' no defined member is stored without complaint.
            Me.m_Data_state = Value
        End Set
    End Property
    Private m_Data_state As Common.Enums.DataState
#End Region

    ''' <summary>
    ''' Overrides the base model's Integer key, which this class cannot supply because its key is
    ''' the Medical_code and Start_date pair. Reading it throws a plain Exception whose message says
    ''' the member is not valid for this class.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            ' The throw runs on every read. Code that reflects over all readable public properties
            ' and reads their values, such as automatically generated grid columns, can hit this
            ' exception on the first instance, so PrimaryID has to be excluded there.
            Throw New Exception("このクラスでは、このメソッドは無効です。")
        End Get
    End Property

End Class
End Namespace
