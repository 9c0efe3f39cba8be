Namespace Schema
''' <summary>
''' The attribute applies to the class declared on the next line. DebuggerStepThrough makes the
''' debugger step over this class's members when stepping in from calling code, so the many one-line
''' column accessors and the long initializers below do not interrupt a step-through session. The
''' class is a typed DataTable whose column set is fixed by InitClass.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Medical_examTable
    Inherits DataTable

    ''' <summary>
    ''' Each m_…Column field caches the DataColumn object for one column, so callers reach it
    ''' without a name lookup on every access. InitClass fills these fields when the table is
    ''' constructed, and InitVars refills them by name after Clone. A field's ordinal in the table
    ''' is its position in this list: Henkou_kbn is 0, and Master_kind and Medical_code, the next
    ''' two String columns, are 1 and 2.
    ''' </summary>
    Private m_Henkou_kbnColumn As DataColumn
    Private m_Master_kindColumn As DataColumn
    Private m_Medical_codeColumn As DataColumn
    ''' <summary>
    ''' Medical_name_keta and Medical_kananame_keta are Integer columns, while Medical_name and
    ''' Medical_kananame beside them are String. Each name column therefore sits next to an Integer
    ''' companion, at ordinals 3 to 6.
    ''' </summary>
    Private m_Medical_name_ketaColumn As DataColumn
    Private m_Medical_nameColumn As DataColumn
    Private m_Medical_kananame_ketaColumn As DataColumn
    Private m_Medical_kananameColumn As DataColumn
    ''' <summary>
    ''' Kikaku_code is created as Integer, but Kikaku_keta and Kikaku_name are created as String.
    ''' Code that copies between these fields must convert. Assigning a non-numeric string to
    ''' Kikaku_code fails with an ArgumentException when the row stores it.
    ''' </summary>
    Private m_Kikaku_codeColumn As DataColumn
    Private m_Kikaku_ketaColumn As DataColumn
    Private m_Kikaku_nameColumn As DataColumn
    ''' <summary>
    ''' Tensu_discrimination is String and Tensu is Decimal. Decimal keeps fractional values exact
    ''' instead of rounding them the way a floating type would. Tensu sits at ordinal 11.
    ''' </summary>
    Private m_Tensu_discriminationColumn As DataColumn
    Private m_TensuColumn As DataColumn
    ''' <summary>
    ''' Nyugaitekiyo_kbn and Oldtekiyo_kbn are String columns. Tensuransyukei and
    ''' Houkatutaisyo_kensa after them are Integer.
    ''' </summary>
    Private m_Nyugaitekiyo_kbnColumn As DataColumn
    Private m_Oldtekiyo_kbnColumn As DataColumn
    Private m_TensuransyukeiColumn As DataColumn
    Private m_Houkatutaisyo_kensaColumn As DataColumn
    ''' <summary>
    ''' Yobi1 is a String column declared in the middle of the schema, away from Yobi2 to Yobi10
    ''' near the end. Its ordinal is therefore 16, not one next to the others in that series.
    ''' </summary>
    Private m_Yobi1Column As DataColumn
    ''' <summary>
    ''' DPC, Byoshintekiyo_kbn, Image_operation_kbn and Medical_observe_kbn are String columns, at
    ''' ordinals 17 to 20.
    ''' </summary>
    Private m_DPCColumn As DataColumn
    Private m_Byoshintekiyo_kbnColumn As DataColumn
    Private m_Image_operation_kbnColumn As DataColumn
    Private m_Medical_observe_kbnColumn As DataColumn
    ''' <summary>
    ''' Kango_kasan, Nyuinkihon, Byomeikanren_kbn and Shidoukanri are Integer. Anesthesia_kbn is the
    ''' only String column in this run.
    ''' </summary>
    Private m_Kango_kasanColumn As DataColumn
    Private m_Anesthesia_kbnColumn As DataColumn
    Private m_NyuinkihonColumn As DataColumn
    Private m_Byomeikanren_kbnColumn As DataColumn
    Private m_ShidoukanriColumn As DataColumn
    ''' <summary>
    ''' Zitunissu and Zitukaisu are String, not Integer. A comparison on them in a filter expression
    ''' is therefore textual: '10' sorts before '9' because the first characters, '1' and '9',
    ''' decide the order.
    ''' </summary>
    Private m_ZitunissuColumn As DataColumn
    Private m_ZitukaisuColumn As DataColumn
    Private m_Iyauhinkanren_kbnColumn As DataColumn
    ''' <summary>
    ''' Kizami_discrimination is String. Lower_limit, Upper_limit and Kizami are Integer, and
    ''' Kizami_tensu is Decimal like Tensu.
    ''' </summary>
    Private m_Kizami_discriminationColumn As DataColumn
    Private m_Lower_limitColumn As DataColumn
    Private m_Upper_limitColumn As DataColumn
    Private m_KizamiColumn As DataColumn
    Private m_Kizami_tensuColumn As DataColumn
    ''' <summary>
    ''' Err_syori and Err_syori_kbn are String columns, with the Integer column Upper_limit_kaisu
    ''' declared between them. Kasan_code, which follows, is Integer.
    ''' </summary>
    Private m_Err_syoriColumn As DataColumn
    Private m_Upper_limit_kaisuColumn As DataColumn
    Private m_Err_syori_kbnColumn As DataColumn
    Private m_Kasan_codeColumn As DataColumn
    ''' <summary>
    ''' Tuban, Tusoku_age, Lower_age and Upper_age are String columns, unlike the Integer
    ''' Lower_limit and Upper_limit above. Age bounds are therefore held as text and must be parsed
    ''' before any arithmetic.
    ''' </summary>
    Private m_TubanColumn As DataColumn
    Private m_Tusoku_ageColumn As DataColumn
    Private m_Lower_ageColumn As DataColumn
    Private m_Upper_ageColumn As DataColumn
    ''' <summary>
    ''' Timekasan_kbn and Kizyunhutekigou_kbn are String, while Kizyunhutekigou_kizyun is Integer.
    ''' </summary>
    Private m_Timekasan_kbnColumn As DataColumn
    Private m_Kizyunhutekigou_kbnColumn As DataColumn
    Private m_Kizyunhutekigou_kizyunColumn As DataColumn
    ''' <summary>
    ''' Syochi_nyuyouji_kbn through Gairaikanrikasan_kbn form a run of eleven String columns, at
    ''' ordinals 45 to 55, with no numeric type among them.
    ''' </summary>
    Private m_Syochi_nyuyouji_kbnColumn As DataColumn
    Private m_Kyoku_tei_kbnColumn As DataColumn
    Private m_Hospitalization_kbnColumn As DataColumn
    Private m_Donor_kbnColumn As DataColumn
    Private m_Kensa_kbnColumn As DataColumn
    Private m_Kensagroup_kbnColumn As DataColumn
    Private m_Teigentaisyo_kbnColumn As DataColumn
    Private m_SekizuiyuhatuColumn As DataColumn
    Private m_KeibuColumn As DataColumn
    Private m_ZidouhougouColumn As DataColumn
    Private m_Gairaikanrikasan_kbnColumn As DataColumn
    ''' <summary>
    ''' Old_tensu_discrimination and Old_tensu have the same types as Tensu_discrimination and
    ''' Tensu: String, then Decimal.
    ''' </summary>
    Private m_Old_tensu_discriminationColumn As DataColumn
    Private m_Old_tensuColumn As DataColumn
    ''' <summary>
    ''' Kanjinamehenkou_kb, Kananamehenkou_kb, Kentaikensa_komento and Tusokukasantaisyogai_kb are
    ''' String. Houkatu_kb, which follows, is Integer.
    ''' </summary>
    Private m_Kanjinamehenkou_kbColumn As DataColumn
    Private m_Kananamehenkou_kbColumn As DataColumn
    Private m_Kentaikensa_komentoColumn As DataColumn
    Private m_Tusokukasantaisyogai_kbColumn As DataColumn
    Private m_Houkatu_kbColumn As DataColumn
    ''' <summary>
    ''' Tyoonpakasan_kb is String, Nyuinkihon_kb and Tensuransyukei_nyuin are Integer, and Zidou is
    ''' String again.
    ''' </summary>
    Private m_Tyoonpakasan_kbColumn As DataColumn
    Private m_Nyuinkihon_kbColumn As DataColumn
    Private m_Tensuransyukei_nyuinColumn As DataColumn
    Private m_ZidouColumn As DataColumn
    ''' <summary>
    ''' Kokuzi_kbn1, Kokuzi_kbn2, Area_kasan and Sickbed_kbn are String columns, at ordinals 67 to
    ''' 70.
    ''' </summary>
    Private m_Kokuzi_kbn1Column As DataColumn
    Private m_Kokuzi_kbn2Column As DataColumn
    Private m_Area_kasanColumn As DataColumn
    Private m_Sickbed_kbnColumn As DataColumn
    ''' <summary>
    ''' Shisetu1 to Shisetu10 are ten Integer columns at ordinals 71 to 80. They are separate
    ''' columns rather than a collection, so code that handles all of them must name each one or
    ''' step through the ordinals.
    ''' </summary>
    Private m_Shisetu1Column As DataColumn
    Private m_Shisetu2Column As DataColumn
    Private m_Shisetu3Column As DataColumn
    Private m_Shisetu4Column As DataColumn
    Private m_Shisetu5Column As DataColumn
    Private m_Shisetu6Column As DataColumn
    Private m_Shisetu7Column As DataColumn
    Private m_Shisetu8Column As DataColumn
    Private m_Shisetu9Column As DataColumn
    Private m_Shisetu10Column As DataColumn
    ''' <summary>
    ''' Tyoonpagyokosekai, Tankitaizai_ope, Dental_kbn, Code_kigou and Kokuzi_kigou are all String
    ''' columns.
    ''' </summary>
    Private m_TyoonpagyokosekaiColumn As DataColumn
    Private m_Tankitaizai_opeColumn As DataColumn
    Private m_Dental_kbnColumn As DataColumn
    Private m_Code_kigouColumn As DataColumn
    Private m_Kokuzi_kigouColumn As DataColumn
    ''' <summary>
    ''' Henkou_date and Haishi_date are String columns, not Date columns like Start_date and
    ''' End_date. The table does not check that their values are dates, and sorting on them orders
    ''' the text.
    ''' </summary>
    Private m_Henkou_dateColumn As DataColumn
    Private m_Haishi_dateColumn As DataColumn
    ''' <summary>
    ''' Order_no is Integer. Code_syou is String and Code_bu is Integer, and the Kubun_bango,
    ''' Kubun_edaban and Page_bango columns after them are Integer.
    ''' </summary>
    Private m_Order_noColumn As DataColumn
    Private m_Code_syouColumn As DataColumn
    Private m_Code_buColumn As DataColumn
    Private m_Kubun_bangoColumn As DataColumn
    Private m_Kubun_edabanColumn As DataColumn
    Private m_Page_bangoColumn As DataColumn
    ''' <summary>
    ''' Kokuzi_syou and Kokuzi_bu repeat the Code_syou and Code_bu typing, String then Integer.
    ''' Kubun_bango2, Kubun_edaban2 and Page_bango2 repeat the Integer trio above with a 2 suffix.
    ''' </summary>
    Private m_Kokuzi_syouColumn As DataColumn
    Private m_Kokuzi_buColumn As DataColumn
    Private m_Kubun_bango2Column As DataColumn
    Private m_Kubun_edaban2Column As DataColumn
    Private m_Page_bango2Column As DataColumn
    ''' <summary>
    ''' Four groups of three columns, numbered kasan1 to kasan4, each hold a String lower age, a
    ''' String upper age and an Integer Agekasan_code. A row can carry at most four such groups.
    ''' Adding a fifth means adding a field, a property, an InitVars line and an InitClass pair for
    ''' each new column.
    ''' </summary>
    Private m_Lower_age_kasan1Column As DataColumn
    Private m_Upper_age_kasan1Column As DataColumn
    Private m_Agekasan_code_kasan1Column As DataColumn
    Private m_Lower_age_kasan2Column As DataColumn
    Private m_Upper_age_kasan2Column As DataColumn
    Private m_Agekasan_code_kasan2Column As DataColumn
    Private m_Lower_age_kasan3Column As DataColumn
    Private m_Upper_age_kasan3Column As DataColumn
    Private m_Agekasan_code_kasan3Column As DataColumn
    Private m_Lower_age_kasan4Column As DataColumn
    Private m_Upper_age_kasan4Column As DataColumn
    Private m_Agekasan_code_kasan4Column As DataColumn
    ''' <summary>
    ''' Idoukanren is Integer and Medical_name_standard is String.
    ''' </summary>
    Private m_IdoukanrenColumn As DataColumn
    Private m_Medical_name_standardColumn As DataColumn
    ''' <summary>
    ''' Yobi2 to Yobi7 are String columns, while Yobi8 to Yobi10 are Integer. The Yobi columns do
    ''' not share one type even though they are numbered as a series.
    ''' </summary>
    Private m_Yobi2Column As DataColumn
    Private m_Yobi3Column As DataColumn
    Private m_Yobi4Column As DataColumn
    Private m_Yobi5Column As DataColumn
    Private m_Yobi6Column As DataColumn
    Private m_Yobi7Column As DataColumn
    Private m_Yobi8Column As DataColumn
    Private m_Yobi9Column As DataColumn
    Private m_Yobi10Column As DataColumn
    ''' <summary>
    ''' Start_date and End_date are Date columns. Assigning a string that cannot convert to a date
    ''' fails when the row stores it.
    ''' </summary>
    Private m_Start_dateColumn As DataColumn
    Private m_End_dateColumn As DataColumn
    ''' <summary>
    ''' Hidden_flag and Ikou_flag are Boolean. Like every column here they keep the default
    ''' AllowDBNull of True, so a cell can hold DBNull and be neither True nor False until it is
    ''' set.
    ''' </summary>
    Private m_Hidden_flagColumn As DataColumn
    Private m_Ikou_flagColumn As DataColumn
    ''' <summary>
    ''' Create_date and Update_date are Date columns, and Create_user_id and Update_user_id are
    ''' Integer. Together they give each row a creation pair and an update pair.
    ''' </summary>
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    ''' <summary>
    ''' Data_state is typed with the DataState enumeration from Common.Enums rather than a primitive
    ''' type. It is the last column, at ordinal 130, so a row's ItemArray has 131 entries.
    ''' </summary>
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' The constructor is Friend, so only code in the same assembly, CreateInstance below included,
    ''' can create this table. The base constructor sets TableName before InitClass adds any column.
    ''' </summary>
    Friend Sub New()
        ' This name becomes TableName. A DataSet's Tables collection keys tables by name and
        ' namespace, so adding two instances with this name and the same namespace to one DataSet
        ' raises DuplicateNameException.
        MyBase.New("Medical_examTable")
        ' InitClass must run exactly once per instance. Its Columns.Add calls raise
        ' DuplicateNameException if columns with those names already exist, so it cannot be
        ' repeated on a table that already has them.
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Each …Column property returns the cached field with no lookup. It yields Nothing if InitVars
    ''' ran on a table lacking a column of that name. The properties are Friend, so code outside the
    ''' assembly can reach these columns only by name or ordinal.
    ''' </summary>
    Friend ReadOnly Property Henkou_kbnColumn() As DataColumn
        Get
            ' Henkou_kbn is ordinal 0. Columns(0) and this property refer to the same object as
            ' long as InitClass keeps its order.
            Return Me.m_Henkou_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Master_kindColumn() As DataColumn
        Get
            Return Me.m_Master_kindColumn
        End Get
    End Property

    ''' <summary>
    ''' Medical_code is stored as String, so leading zeros survive. A filter on it needs the value
    ''' quoted, as in Select("Medical_code = '0123'"); an unquoted 0123 would be parsed as a number.
    ''' </summary>
    Friend ReadOnly Property Medical_codeColumn() As DataColumn
        Get
            Return Me.m_Medical_codeColumn
        End Get
    End Property

    ''' <summary>
    ''' Medical_name_keta holds Integer values. Reading it from a row where the value was never set
    ''' yields DBNull, not zero, so callers must test for DBNull before converting.
    ''' </summary>
    Friend ReadOnly Property Medical_name_ketaColumn() As DataColumn
        Get
            Return Me.m_Medical_name_ketaColumn
        End Get
    End Property

    Friend ReadOnly Property Medical_nameColumn() As DataColumn
        Get
            Return Me.m_Medical_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Medical_kananame_ketaColumn() As DataColumn
        Get
            Return Me.m_Medical_kananame_ketaColumn
        End Get
    End Property

    Friend ReadOnly Property Medical_kananameColumn() As DataColumn
        Get
            Return Me.m_Medical_kananameColumn
        End Get
    End Property

    ''' <summary>
    ''' Kikaku_code is Integer, so a filter expression compares it as a number. Kikaku_code &gt; 9
    ''' matches a row holding 10, whereas a String column would not.
    ''' </summary>
    Friend ReadOnly Property Kikaku_codeColumn() As DataColumn
        Get
            Return Me.m_Kikaku_codeColumn
        End Get
    End Property

    ''' <summary>
    ''' Kikaku_keta is String even though it sits next to the Integer Kikaku_code. Any numeric work
    ''' on it needs an explicit conversion.
    ''' </summary>
    Friend ReadOnly Property Kikaku_ketaColumn() As DataColumn
        Get
            Return Me.m_Kikaku_ketaColumn
        End Get
    End Property

    Friend ReadOnly Property Kikaku_nameColumn() As DataColumn
        Get
            Return Me.m_Kikaku_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Tensu_discriminationColumn() As DataColumn
        Get
            Return Me.m_Tensu_discriminationColumn
        End Get
    End Property

    ''' <summary>
    ''' Tensu values are Decimal. Compute("Sum(Tensu)", filter) adds them as Decimal, and aggregate
    ''' functions skip rows whose cell holds DBNull.
    ''' </summary>
    Friend ReadOnly Property TensuColumn() As DataColumn
        Get
            Return Me.m_TensuColumn
        End Get
    End Property

    Friend ReadOnly Property Nyugaitekiyo_kbnColumn() As DataColumn
        Get
            Return Me.m_Nyugaitekiyo_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Oldtekiyo_kbnColumn() As DataColumn
        Get
            Return Me.m_Oldtekiyo_kbnColumn
        End Get
    End Property

    ''' <summary>
    ''' Tensuransyukei is Integer. Assigning a fractional Decimal to it makes the column convert the
    ''' value to Integer when it is stored.
    ''' </summary>
    Friend ReadOnly Property TensuransyukeiColumn() As DataColumn
        Get
            Return Me.m_TensuransyukeiColumn
        End Get
    End Property

    Friend ReadOnly Property Houkatutaisyo_kensaColumn() As DataColumn
        Get
            Return Me.m_Houkatutaisyo_kensaColumn
        End Get
    End Property

    ''' <summary>
    ''' Yobi1 is String, even though Yobi8 to Yobi10 are Integer. The number in the name says
    ''' nothing about the type.
    ''' </summary>
    Friend ReadOnly Property Yobi1Column() As DataColumn
        Get
            Return Me.m_Yobi1Column
        End Get
    End Property

    Friend ReadOnly Property DPCColumn() As DataColumn
        Get
            Return Me.m_DPCColumn
        End Get
    End Property

    Friend ReadOnly Property Byoshintekiyo_kbnColumn() As DataColumn
        Get
            Return Me.m_Byoshintekiyo_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Image_operation_kbnColumn() As DataColumn
        Get
            Return Me.m_Image_operation_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Medical_observe_kbnColumn() As DataColumn
        Get
            Return Me.m_Medical_observe_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Kango_kasanColumn() As DataColumn
        Get
            Return Me.m_Kango_kasanColumn
        End Get
    End Property

    Friend ReadOnly Property Anesthesia_kbnColumn() As DataColumn
        Get
            Return Me.m_Anesthesia_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property NyuinkihonColumn() As DataColumn
        Get
            Return Me.m_NyuinkihonColumn
        End Get
    End Property

    Friend ReadOnly Property Byomeikanren_kbnColumn() As DataColumn
        Get
            Return Me.m_Byomeikanren_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property ShidoukanriColumn() As DataColumn
        Get
            Return Me.m_ShidoukanriColumn
        End Get
    End Property

    ''' <summary>
    ''' Zitunissu is String. Sorting a DataView on it orders the text, so "2" comes after "10".
    ''' </summary>
    Friend ReadOnly Property ZitunissuColumn() As DataColumn
        Get
            Return Me.m_ZitunissuColumn
        End Get
    End Property

    Friend ReadOnly Property ZitukaisuColumn() As DataColumn
        Get
            Return Me.m_ZitukaisuColumn
        End Get
    End Property

    Friend ReadOnly Property Iyauhinkanren_kbnColumn() As DataColumn
        Get
            Return Me.m_Iyauhinkanren_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Kizami_discriminationColumn() As DataColumn
        Get
            Return Me.m_Kizami_discriminationColumn
        End Get
    End Property

    ''' <summary>
    ''' Lower_limit and Upper_limit are Integer, so a range filter compares numbers. With
    ''' Lower_limit 1 and Upper_limit 10, "Lower_limit &lt;= 5 AND Upper_limit &gt;= 5" matches the
    ''' row.
    ''' </summary>
    Friend ReadOnly Property Lower_limitColumn() As DataColumn
        Get
            Return Me.m_Lower_limitColumn
        End Get
    End Property

    Friend ReadOnly Property Upper_limitColumn() As DataColumn
        Get
            Return Me.m_Upper_limitColumn
        End Get
    End Property

    Friend ReadOnly Property KizamiColumn() As DataColumn
        Get
            Return Me.m_KizamiColumn
        End Get
    End Property

    ''' <summary>
    ''' Kizami_tensu is Decimal, the same type as Tensu, so arithmetic mixing the two needs no
    ''' conversion.
    ''' </summary>
    Friend ReadOnly Property Kizami_tensuColumn() As DataColumn
        Get
            Return Me.m_Kizami_tensuColumn
        End Get
    End Property

    Friend ReadOnly Property Err_syoriColumn() As DataColumn
        Get
            Return Me.m_Err_syoriColumn
        End Get
    End Property

    Friend ReadOnly Property Upper_limit_kaisuColumn() As DataColumn
        Get
            Return Me.m_Upper_limit_kaisuColumn
        End Get
    End Property

    Friend ReadOnly Property Err_syori_kbnColumn() As DataColumn
        Get
            Return Me.m_Err_syori_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Kasan_codeColumn() As DataColumn
        Get
            Return Me.m_Kasan_codeColumn
        End Get
    End Property

    Friend ReadOnly Property TubanColumn() As DataColumn
        Get
            Return Me.m_TubanColumn
        End Get
    End Property

    Friend ReadOnly Property Tusoku_ageColumn() As DataColumn
        Get
            Return Me.m_Tusoku_ageColumn
        End Get
    End Property

    ''' <summary>
    ''' Lower_age is String, so "Lower_age &gt;= '3'" compares text. A row holding "12" fails that
    ''' test because '1' sorts before '3'.
    ''' </summary>
    Friend ReadOnly Property Lower_ageColumn() As DataColumn
        Get
            Return Me.m_Lower_ageColumn
        End Get
    End Property

    Friend ReadOnly Property Upper_ageColumn() As DataColumn
        Get
            Return Me.m_Upper_ageColumn
        End Get
    End Property

    Friend ReadOnly Property Timekasan_kbnColumn() As DataColumn
        Get
            Return Me.m_Timekasan_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Kizyunhutekigou_kbnColumn() As DataColumn
        Get
            Return Me.m_Kizyunhutekigou_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Kizyunhutekigou_kizyunColumn() As DataColumn
        Get
            Return Me.m_Kizyunhutekigou_kizyunColumn
        End Get
    End Property

    Friend ReadOnly Property Syochi_nyuyouji_kbnColumn() As DataColumn
        Get
            Return Me.m_Syochi_nyuyouji_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Kyoku_tei_kbnColumn() As DataColumn
        Get
            Return Me.m_Kyoku_tei_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Hospitalization_kbnColumn() As DataColumn
        Get
            Return Me.m_Hospitalization_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Donor_kbnColumn() As DataColumn
        Get
            Return Me.m_Donor_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Kensa_kbnColumn() As DataColumn
        Get
            Return Me.m_Kensa_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Kensagroup_kbnColumn() As DataColumn
        Get
            Return Me.m_Kensagroup_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Teigentaisyo_kbnColumn() As DataColumn
        Get
            Return Me.m_Teigentaisyo_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property SekizuiyuhatuColumn() As DataColumn
        Get
            Return Me.m_SekizuiyuhatuColumn
        End Get
    End Property

    Friend ReadOnly Property KeibuColumn() As DataColumn
        Get
            Return Me.m_KeibuColumn
        End Get
    End Property

    Friend ReadOnly Property ZidouhougouColumn() As DataColumn
        Get
            Return Me.m_ZidouhougouColumn
        End Get
    End Property

    Friend ReadOnly Property Gairaikanrikasan_kbnColumn() As DataColumn
        Get
            Return Me.m_Gairaikanrikasan_kbnColumn
        End Get
    End Property

    ''' <summary>
    ''' Old_tensu_discrimination is String and pairs with the Decimal Old_tensu in the next
    ''' property.
    ''' </summary>
    Friend ReadOnly Property Old_tensu_discriminationColumn() As DataColumn
        Get
            Return Me.m_Old_tensu_discriminationColumn
        End Get
    End Property

    ''' <summary>
    ''' Old_tensu is Decimal, the same type as Tensu, so the two can be compared or subtracted
    ''' directly.
    ''' </summary>
    Friend ReadOnly Property Old_tensuColumn() As DataColumn
        Get
            Return Me.m_Old_tensuColumn
        End Get
    End Property

    Friend ReadOnly Property Kanjinamehenkou_kbColumn() As DataColumn
        Get
            Return Me.m_Kanjinamehenkou_kbColumn
        End Get
    End Property

    Friend ReadOnly Property Kananamehenkou_kbColumn() As DataColumn
        Get
            Return Me.m_Kananamehenkou_kbColumn
        End Get
    End Property

    Friend ReadOnly Property Kentaikensa_komentoColumn() As DataColumn
        Get
            Return Me.m_Kentaikensa_komentoColumn
        End Get
    End Property

    Friend ReadOnly Property Tusokukasantaisyogai_kbColumn() As DataColumn
        Get
            Return Me.m_Tusokukasantaisyogai_kbColumn
        End Get
    End Property

    Friend ReadOnly Property Houkatu_kbColumn() As DataColumn
        Get
            Return Me.m_Houkatu_kbColumn
        End Get
    End Property

    Friend ReadOnly Property Tyoonpakasan_kbColumn() As DataColumn
        Get
            Return Me.m_Tyoonpakasan_kbColumn
        End Get
    End Property

    Friend ReadOnly Property Nyuinkihon_kbColumn() As DataColumn
        Get
            Return Me.m_Nyuinkihon_kbColumn
        End Get
    End Property

    Friend ReadOnly Property Tensuransyukei_nyuinColumn() As DataColumn
        Get
            Return Me.m_Tensuransyukei_nyuinColumn
        End Get
    End Property

    Friend ReadOnly Property ZidouColumn() As DataColumn
        Get
            Return Me.m_ZidouColumn
        End Get
    End Property

    Friend ReadOnly Property Kokuzi_kbn1Column() As DataColumn
        Get
            Return Me.m_Kokuzi_kbn1Column
        End Get
    End Property

    Friend ReadOnly Property Kokuzi_kbn2Column() As DataColumn
        Get
            Return Me.m_Kokuzi_kbn2Column
        End Get
    End Property

    Friend ReadOnly Property Area_kasanColumn() As DataColumn
        Get
            Return Me.m_Area_kasanColumn
        End Get
    End Property

    Friend ReadOnly Property Sickbed_kbnColumn() As DataColumn
        Get
            Return Me.m_Sickbed_kbnColumn
        End Get
    End Property

    ''' <summary>
    ''' Shisetu1 is Integer at ordinal 71. The ten Shisetu columns occupy consecutive ordinals, so
    ''' Columns(71 + n) for n from 0 to 9 reaches them in order.
    ''' </summary>
    Friend ReadOnly Property Shisetu1Column() As DataColumn
        Get
            Return Me.m_Shisetu1Column
        End Get
    End Property

    Friend ReadOnly Property Shisetu2Column() As DataColumn
        Get
            Return Me.m_Shisetu2Column
        End Get
    End Property

    Friend ReadOnly Property Shisetu3Column() As DataColumn
        Get
            Return Me.m_Shisetu3Column
        End Get
    End Property

    Friend ReadOnly Property Shisetu4Column() As DataColumn
        Get
            Return Me.m_Shisetu4Column
        End Get
    End Property

    Friend ReadOnly Property Shisetu5Column() As DataColumn
        Get
            Return Me.m_Shisetu5Column
        End Get
    End Property

    Friend ReadOnly Property Shisetu6Column() As DataColumn
        Get
            Return Me.m_Shisetu6Column
        End Get
    End Property

    Friend ReadOnly Property Shisetu7Column() As DataColumn
        Get
            Return Me.m_Shisetu7Column
        End Get
    End Property

    Friend ReadOnly Property Shisetu8Column() As DataColumn
        Get
            Return Me.m_Shisetu8Column
        End Get
    End Property

    Friend ReadOnly Property Shisetu9Column() As DataColumn
        Get
            Return Me.m_Shisetu9Column
        End Get
    End Property

    ''' <summary>
    ''' Shisetu10 is the last of the ten consecutive Integer Shisetu columns, at ordinal 80.
    ''' </summary>
    Friend ReadOnly Property Shisetu10Column() As DataColumn
        Get
            Return Me.m_Shisetu10Column
        End Get
    End Property

    Friend ReadOnly Property TyoonpagyokosekaiColumn() As DataColumn
        Get
            Return Me.m_TyoonpagyokosekaiColumn
        End Get
    End Property

    Friend ReadOnly Property Tankitaizai_opeColumn() As DataColumn
        Get
            Return Me.m_Tankitaizai_opeColumn
        End Get
    End Property

    Friend ReadOnly Property Dental_kbnColumn() As DataColumn
        Get
            Return Me.m_Dental_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Code_kigouColumn() As DataColumn
        Get
            Return Me.m_Code_kigouColumn
        End Get
    End Property

    Friend ReadOnly Property Kokuzi_kigouColumn() As DataColumn
        Get
            Return Me.m_Kokuzi_kigouColumn
        End Get
    End Property

    ''' <summary>
    ''' Henkou_date is String. Unlike Start_date, the column accepts any text.
    ''' </summary>
    Friend ReadOnly Property Henkou_dateColumn() As DataColumn
        Get
            Return Me.m_Henkou_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Haishi_dateColumn() As DataColumn
        Get
            Return Me.m_Haishi_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Order_noColumn() As DataColumn
        Get
            Return Me.m_Order_noColumn
        End Get
    End Property

    Friend ReadOnly Property Code_syouColumn() As DataColumn
        Get
            Return Me.m_Code_syouColumn
        End Get
    End Property

    Friend ReadOnly Property Code_buColumn() As DataColumn
        Get
            Return Me.m_Code_buColumn
        End Get
    End Property

    Friend ReadOnly Property Kubun_bangoColumn() As DataColumn
        Get
            Return Me.m_Kubun_bangoColumn
        End Get
    End Property

    Friend ReadOnly Property Kubun_edabanColumn() As DataColumn
        Get
            Return Me.m_Kubun_edabanColumn
        End Get
    End Property

    Friend ReadOnly Property Page_bangoColumn() As DataColumn
        Get
            Return Me.m_Page_bangoColumn
        End Get
    End Property

    Friend ReadOnly Property Kokuzi_syouColumn() As DataColumn
        Get
            Return Me.m_Kokuzi_syouColumn
        End Get
    End Property

    Friend ReadOnly Property Kokuzi_buColumn() As DataColumn
        Get
            Return Me.m_Kokuzi_buColumn
        End Get
    End Property

    Friend ReadOnly Property Kubun_bango2Column() As DataColumn
        Get
            Return Me.m_Kubun_bango2Column
        End Get
    End Property

    Friend ReadOnly Property Kubun_edaban2Column() As DataColumn
        Get
            Return Me.m_Kubun_edaban2Column
        End Get
    End Property

    Friend ReadOnly Property Page_bango2Column() As DataColumn
        Get
            Return Me.m_Page_bango2Column
        End Get
    End Property

    ''' <summary>
    ''' Lower_age_kasan1 is String, like Lower_age, and opens the first of the four age groups.
    ''' </summary>
    Friend ReadOnly Property Lower_age_kasan1Column() As DataColumn
        Get
            Return Me.m_Lower_age_kasan1Column
        End Get
    End Property

    Friend ReadOnly Property Upper_age_kasan1Column() As DataColumn
        Get
            Return Me.m_Upper_age_kasan1Column
        End Get
    End Property

    ''' <summary>
    ''' Agekasan_code_kasan1 is Integer, while the two age bounds in its group are String.
    ''' </summary>
    Friend ReadOnly Property Agekasan_code_kasan1Column() As DataColumn
        Get
            Return Me.m_Agekasan_code_kasan1Column
        End Get
    End Property

    Friend ReadOnly Property Lower_age_kasan2Column() As DataColumn
        Get
            Return Me.m_Lower_age_kasan2Column
        End Get
    End Property

    Friend ReadOnly Property Upper_age_kasan2Column() As DataColumn
        Get
            Return Me.m_Upper_age_kasan2Column
        End Get
    End Property

    Friend ReadOnly Property Agekasan_code_kasan2Column() As DataColumn
        Get
            Return Me.m_Agekasan_code_kasan2Column
        End Get
    End Property

    Friend ReadOnly Property Lower_age_kasan3Column() As DataColumn
        Get
            Return Me.m_Lower_age_kasan3Column
        End Get
    End Property

    Friend ReadOnly Property Upper_age_kasan3Column() As DataColumn
        Get
            Return Me.m_Upper_age_kasan3Column
        End Get
    End Property

    Friend ReadOnly Property Agekasan_code_kasan3Column() As DataColumn
        Get
            Return Me.m_Agekasan_code_kasan3Column
        End Get
    End Property

    Friend ReadOnly Property Lower_age_kasan4Column() As DataColumn
        Get
            Return Me.m_Lower_age_kasan4Column
        End Get
    End Property

    Friend ReadOnly Property Upper_age_kasan4Column() As DataColumn
        Get
            Return Me.m_Upper_age_kasan4Column
        End Get
    End Property

    ''' <summary>
    ''' Agekasan_code_kasan4 is the code column of the fourth and last age group.
    ''' </summary>
    Friend ReadOnly Property Agekasan_code_kasan4Column() As DataColumn
        Get
            Return Me.m_Agekasan_code_kasan4Column
        End Get
    End Property

    Friend ReadOnly Property IdoukanrenColumn() As DataColumn
        Get
            Return Me.m_IdoukanrenColumn
        End Get
    End Property

    Friend ReadOnly Property Medical_name_standardColumn() As DataColumn
        Get
            Return Me.m_Medical_name_standardColumn
        End Get
    End Property

    Friend ReadOnly Property Yobi2Column() As DataColumn
        Get
            Return Me.m_Yobi2Column
        End Get
    End Property

    Friend ReadOnly Property Yobi3Column() As DataColumn
        Get
            Return Me.m_Yobi3Column
        End Get
    End Property

    Friend ReadOnly Property Yobi4Column() As DataColumn
        Get
            Return Me.m_Yobi4Column
        End Get
    End Property

    Friend ReadOnly Property Yobi5Column() As DataColumn
        Get
            Return Me.m_Yobi5Column
        End Get
    End Property

    Friend ReadOnly Property Yobi6Column() As DataColumn
        Get
            Return Me.m_Yobi6Column
        End Get
    End Property

    Friend ReadOnly Property Yobi7Column() As DataColumn
        Get
            Return Me.m_Yobi7Column
        End Get
    End Property

    Friend ReadOnly Property Yobi8Column() As DataColumn
        Get
            Return Me.m_Yobi8Column
        End Get
    End Property

    Friend ReadOnly Property Yobi9Column() As DataColumn
        Get
            Return Me.m_Yobi9Column
        End Get
    End Property

    Friend ReadOnly Property Yobi10Column() As DataColumn
        Get
            Return Me.m_Yobi10Column
        End Get
    End Property

    ''' <summary>
    ''' Start_date is a Date column. Filter literals for it use the # delimiter, and the comparison
    ''' is by date, not by text.
    ''' </summary>
    Friend ReadOnly Property Start_dateColumn() As DataColumn
        Get
            Return Me.m_Start_dateColumn
        End Get
    End Property

    Friend ReadOnly Property End_dateColumn() As DataColumn
        Get
            Return Me.m_End_dateColumn
        End Get
    End Property

    ''' <summary>
    ''' Hidden_flag is Boolean. A filter on it such as "Hidden_flag = True" excludes rows whose cell
    ''' holds DBNull as well as those holding False.
    ''' </summary>
    Friend ReadOnly Property Hidden_flagColumn() As DataColumn
        Get
            Return Me.m_Hidden_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Ikou_flagColumn() As DataColumn
        Get
            Return Me.m_Ikou_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Create_dateColumn() As DataColumn
        Get
            Return Me.m_Create_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Create_user_idColumn() As DataColumn
        Get
            Return Me.m_Create_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Update_dateColumn() As DataColumn
        Get
            Return Me.m_Update_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Update_user_idColumn() As DataColumn
        Get
            Return Me.m_Update_user_idColumn
        End Get
    End Property

    ''' <summary>
    ''' Data_state holds DataState values. Assigning a value of an unrelated type fails when the row
    ''' stores it.
    ''' </summary>
    Friend ReadOnly Property Data_stateColumn() As DataColumn
        Get
            Return Me.m_Data_stateColumn
        End Get
    End Property

    ''' <summary>
    ''' Attaches a row, typically one from NewMedical_examRow, and raises the table's RowChanging
    ''' and RowChanged events. Rows.Add raises an exception if the row already belongs to this table
    ''' or to another one. Until this call the row is detached and not counted in Rows.
    ''' </summary>
    Public Sub AddMedical_examRow(ByVal row As Medical_examRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' Returns an empty copy of the schema. DataTable.Clone copies columns and table settings but
    ''' no rows.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        ' The base Clone obtains the new object through CreateInstance, which returns a
        ' Medical_examTable, so this cast holds.
        Dim cln As Medical_examTable = CType(MyBase.Clone, Medical_examTable)
        ' The copy's columns are whatever the base Clone left in its Columns collection, which
        ' need not be the objects its constructor stored in the fields. InitVars rebinds every
        ' field by name, so the copy's properties return the copy's own columns.
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Base operations that need a new table of the same kind, Clone among them, call this. The
    ''' table returned has already run InitClass in its constructor.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Medical_examTable()
    End Function

    ''' <summary>
    ''' Reassigns each of the 131 fields by looking its column up by name, in the same order
    ''' InitClass creates them. It adds nothing, so repeated calls only reassign references. Being
    ''' Friend, it can also be called from elsewhere in the assembly after the column set changes.
    ''' </summary>
    Friend Sub InitVars()
        ' The string indexer returns Nothing for an absent name instead of throwing. The lookup
        ' ignores case when only one column matches. If a name here drifts from InitClass, that
        ' field becomes Nothing and its property returns Nothing.
        Me.m_Henkou_kbnColumn = Me.Columns("Henkou_kbn")
        Me.m_Master_kindColumn = Me.Columns("Master_kind")
        Me.m_Medical_codeColumn = Me.Columns("Medical_code")
        Me.m_Medical_name_ketaColumn = Me.Columns("Medical_name_keta")
        Me.m_Medical_nameColumn = Me.Columns("Medical_name")
        Me.m_Medical_kananame_ketaColumn = Me.Columns("Medical_kananame_keta")
        Me.m_Medical_kananameColumn = Me.Columns("Medical_kananame")
        Me.m_Kikaku_codeColumn = Me.Columns("Kikaku_code")
        Me.m_Kikaku_ketaColumn = Me.Columns("Kikaku_keta")
        Me.m_Kikaku_nameColumn = Me.Columns("Kikaku_name")
        Me.m_Tensu_discriminationColumn = Me.Columns("Tensu_discrimination")
        Me.m_TensuColumn = Me.Columns("Tensu")
        Me.m_Nyugaitekiyo_kbnColumn = Me.Columns("Nyugaitekiyo_kbn")
        Me.m_Oldtekiyo_kbnColumn = Me.Columns("Oldtekiyo_kbn")
        Me.m_TensuransyukeiColumn = Me.Columns("Tensuransyukei")
        Me.m_Houkatutaisyo_kensaColumn = Me.Columns("Houkatutaisyo_kensa")
        Me.m_Yobi1Column = Me.Columns("Yobi1")
        Me.m_DPCColumn = Me.Columns("DPC")
        Me.m_Byoshintekiyo_kbnColumn = Me.Columns("Byoshintekiyo_kbn")
        Me.m_Image_operation_kbnColumn = Me.Columns("Image_operation_kbn")
        Me.m_Medical_observe_kbnColumn = Me.Columns("Medical_observe_kbn")
        Me.m_Kango_kasanColumn = Me.Columns("Kango_kasan")
        Me.m_Anesthesia_kbnColumn = Me.Columns("Anesthesia_kbn")
        Me.m_NyuinkihonColumn = Me.Columns("Nyuinkihon")
        Me.m_Byomeikanren_kbnColumn = Me.Columns("Byomeikanren_kbn")
        Me.m_ShidoukanriColumn = Me.Columns("Shidoukanri")
        Me.m_ZitunissuColumn = Me.Columns("Zitunissu")
        Me.m_ZitukaisuColumn = Me.Columns("Zitukaisu")
        Me.m_Iyauhinkanren_kbnColumn = Me.Columns("Iyauhinkanren_kbn")
        Me.m_Kizami_discriminationColumn = Me.Columns("Kizami_discrimination")
        Me.m_Lower_limitColumn = Me.Columns("Lower_limit")
        Me.m_Upper_limitColumn = Me.Columns("Upper_limit")
        Me.m_KizamiColumn = Me.Columns("Kizami")
        Me.m_Kizami_tensuColumn = Me.Columns("Kizami_tensu")
        Me.m_Err_syoriColumn = Me.Columns("Err_syori")
        Me.m_Upper_limit_kaisuColumn = Me.Columns("Upper_limit_kaisu")
        Me.m_Err_syori_kbnColumn = Me.Columns("Err_syori_kbn")
        Me.m_Kasan_codeColumn = Me.Columns("Kasan_code")
        Me.m_TubanColumn = Me.Columns("Tuban")
        Me.m_Tusoku_ageColumn = Me.Columns("Tusoku_age")
        Me.m_Lower_ageColumn = Me.Columns("Lower_age")
        Me.m_Upper_ageColumn = Me.Columns("Upper_age")
        Me.m_Timekasan_kbnColumn = Me.Columns("Timekasan_kbn")
        Me.m_Kizyunhutekigou_kbnColumn = Me.Columns("Kizyunhutekigou_kbn")
        Me.m_Kizyunhutekigou_kizyunColumn = Me.Columns("Kizyunhutekigou_kizyun")
        Me.m_Syochi_nyuyouji_kbnColumn = Me.Columns("Syochi_nyuyouji_kbn")
        Me.m_Kyoku_tei_kbnColumn = Me.Columns("Kyoku_tei_kbn")
        Me.m_Hospitalization_kbnColumn = Me.Columns("Hospitalization_kbn")
        Me.m_Donor_kbnColumn = Me.Columns("Donor_kbn")
        Me.m_Kensa_kbnColumn = Me.Columns("Kensa_kbn")
        Me.m_Kensagroup_kbnColumn = Me.Columns("Kensagroup_kbn")
        Me.m_Teigentaisyo_kbnColumn = Me.Columns("Teigentaisyo_kbn")
        Me.m_SekizuiyuhatuColumn = Me.Columns("Sekizuiyuhatu")
        Me.m_KeibuColumn = Me.Columns("Keibu")
        Me.m_ZidouhougouColumn = Me.Columns("Zidouhougou")
        Me.m_Gairaikanrikasan_kbnColumn = Me.Columns("Gairaikanrikasan_kbn")
        Me.m_Old_tensu_discriminationColumn = Me.Columns("Old_tensu_discrimination")
        Me.m_Old_tensuColumn = Me.Columns("Old_tensu")
        Me.m_Kanjinamehenkou_kbColumn = Me.Columns("Kanjinamehenkou_kb")
        Me.m_Kananamehenkou_kbColumn = Me.Columns("Kananamehenkou_kb")
        Me.m_Kentaikensa_komentoColumn = Me.Columns("Kentaikensa_komento")
        Me.m_Tusokukasantaisyogai_kbColumn = Me.Columns("Tusokukasantaisyogai_kb")
        Me.m_Houkatu_kbColumn = Me.Columns("Houkatu_kb")
        Me.m_Tyoonpakasan_kbColumn = Me.Columns("Tyoonpakasan_kb")
        Me.m_Nyuinkihon_kbColumn = Me.Columns("Nyuinkihon_kb")
        Me.m_Tensuransyukei_nyuinColumn = Me.Columns("Tensuransyukei_nyuin")
        Me.m_ZidouColumn = Me.Columns("Zidou")
        Me.m_Kokuzi_kbn1Column = Me.Columns("Kokuzi_kbn1")
        Me.m_Kokuzi_kbn2Column = Me.Columns("Kokuzi_kbn2")
        Me.m_Area_kasanColumn = Me.Columns("Area_kasan")
        Me.m_Sickbed_kbnColumn = Me.Columns("Sickbed_kbn")
        ' The ten Shisetu lookups follow the same order as the fields, so InitVars and InitClass
        ' stay aligned line for line.
        Me.m_Shisetu1Column = Me.Columns("Shisetu1")
        Me.m_Shisetu2Column = Me.Columns("Shisetu2")
        Me.m_Shisetu3Column = Me.Columns("Shisetu3")
        Me.m_Shisetu4Column = Me.Columns("Shisetu4")
        Me.m_Shisetu5Column = Me.Columns("Shisetu5")
        Me.m_Shisetu6Column = Me.Columns("Shisetu6")
        Me.m_Shisetu7Column = Me.Columns("Shisetu7")
        Me.m_Shisetu8Column = Me.Columns("Shisetu8")
        Me.m_Shisetu9Column = Me.Columns("Shisetu9")
        Me.m_Shisetu10Column = Me.Columns("Shisetu10")
        Me.m_TyoonpagyokosekaiColumn = Me.Columns("Tyoonpagyokosekai")
        Me.m_Tankitaizai_opeColumn = Me.Columns("Tankitaizai_ope")
        Me.m_Dental_kbnColumn = Me.Columns("Dental_kbn")
        Me.m_Code_kigouColumn = Me.Columns("Code_kigou")
        Me.m_Kokuzi_kigouColumn = Me.Columns("Kokuzi_kigou")
        Me.m_Henkou_dateColumn = Me.Columns("Henkou_date")
        Me.m_Haishi_dateColumn = Me.Columns("Haishi_date")
        Me.m_Order_noColumn = Me.Columns("Order_no")
        Me.m_Code_syouColumn = Me.Columns("Code_syou")
        Me.m_Code_buColumn = Me.Columns("Code_bu")
        Me.m_Kubun_bangoColumn = Me.Columns("Kubun_bango")
        Me.m_Kubun_edabanColumn = Me.Columns("Kubun_edaban")
        Me.m_Page_bangoColumn = Me.Columns("Page_bango")
        Me.m_Kokuzi_syouColumn = Me.Columns("Kokuzi_syou")
        Me.m_Kokuzi_buColumn = Me.Columns("Kokuzi_bu")
        Me.m_Kubun_bango2Column = Me.Columns("Kubun_bango2")
        Me.m_Kubun_edaban2Column = Me.Columns("Kubun_edaban2")
        Me.m_Page_bango2Column = Me.Columns("Page_bango2")
        ' Each of the four age groups is looked up as lower age, upper age, then code, matching
        ' the field declarations.
        Me.m_Lower_age_kasan1Column = Me.Columns("Lower_age_kasan1")
        Me.m_Upper_age_kasan1Column = Me.Columns("Upper_age_kasan1")
        Me.m_Agekasan_code_kasan1Column = Me.Columns("Agekasan_code_kasan1")
        Me.m_Lower_age_kasan2Column = Me.Columns("Lower_age_kasan2")
        Me.m_Upper_age_kasan2Column = Me.Columns("Upper_age_kasan2")
        Me.m_Agekasan_code_kasan2Column = Me.Columns("Agekasan_code_kasan2")
        Me.m_Lower_age_kasan3Column = Me.Columns("Lower_age_kasan3")
        Me.m_Upper_age_kasan3Column = Me.Columns("Upper_age_kasan3")
        Me.m_Agekasan_code_kasan3Column = Me.Columns("Agekasan_code_kasan3")
        Me.m_Lower_age_kasan4Column = Me.Columns("Lower_age_kasan4")
        Me.m_Upper_age_kasan4Column = Me.Columns("Upper_age_kasan4")
        Me.m_Agekasan_code_kasan4Column = Me.Columns("Agekasan_code_kasan4")
        Me.m_IdoukanrenColumn = Me.Columns("Idoukanren")
        Me.m_Medical_name_standardColumn = Me.Columns("Medical_name_standard")
        Me.m_Yobi2Column = Me.Columns("Yobi2")
        Me.m_Yobi3Column = Me.Columns("Yobi3")
        Me.m_Yobi4Column = Me.Columns("Yobi4")
        Me.m_Yobi5Column = Me.Columns("Yobi5")
        Me.m_Yobi6Column = Me.Columns("Yobi6")
        Me.m_Yobi7Column = Me.Columns("Yobi7")
        Me.m_Yobi8Column = Me.Columns("Yobi8")
        Me.m_Yobi9Column = Me.Columns("Yobi9")
        Me.m_Yobi10Column = Me.Columns("Yobi10")
        Me.m_Start_dateColumn = Me.Columns("Start_date")
        Me.m_End_dateColumn = Me.Columns("End_date")
        Me.m_Hidden_flagColumn = Me.Columns("Hidden_flag")
        Me.m_Ikou_flagColumn = Me.Columns("Ikou_flag")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        ' Data_state is the last lookup. After this line every field refers to a column in this
        ' table's own Columns collection, or is Nothing where no name matched.
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Builds the schema. For each column it constructs a DataColumn with a name, a data type, no
    ''' expression and Element mapping, stores it in the field, then adds it. The order of the Add
    ''' calls fixes the ordinals, from Henkou_kbn at 0 to Data_state at 130.
    ''' </summary>
    Friend Sub InitClass()
        ' Passing Nothing as the expression makes the column hold stored values rather than
        ' compute them. MappingType.Element makes WriteXml write the value as a child element
        ' named after the column.
        Me.m_Henkou_kbnColumn = New DataColumn("Henkou_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        ' The field is stored before Add, so the field and the collection hold the same object.
        ' After Add the column's Table is this table, and adding that same column object to
        ' another table raises ArgumentException.
        Me.Columns.Add(Me.m_Henkou_kbnColumn)
        Me.m_Master_kindColumn = New DataColumn("Master_kind", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Master_kindColumn)
        Me.m_Medical_codeColumn = New DataColumn("Medical_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Medical_codeColumn)
        ' Integer columns store 32-bit values. A number outside that range, or text that is not a
        ' number, fails when the row stores it.
        Me.m_Medical_name_ketaColumn = New DataColumn("Medical_name_keta", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Medical_name_ketaColumn)
        Me.m_Medical_nameColumn = New DataColumn("Medical_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Medical_nameColumn)
        Me.m_Medical_kananame_ketaColumn = New DataColumn("Medical_kananame_keta", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Medical_kananame_ketaColumn)
        Me.m_Medical_kananameColumn = New DataColumn("Medical_kananame", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Medical_kananameColumn)
        ' Kikaku_code is created as Integer, although the Kikaku_keta column added next is created
        ' as String.
        Me.m_Kikaku_codeColumn = New DataColumn("Kikaku_code", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Kikaku_codeColumn)
        Me.m_Kikaku_ketaColumn = New DataColumn("Kikaku_keta", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Kikaku_ketaColumn)
        Me.m_Kikaku_nameColumn = New DataColumn("Kikaku_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Kikaku_nameColumn)
        Me.m_Tensu_discriminationColumn = New DataColumn("Tensu_discrimination", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tensu_discriminationColumn)
        ' Decimal for Tensu keeps point values exact. Kizami_tensu and Old_tensu below use the
        ' same type.
        Me.m_TensuColumn = New DataColumn("Tensu", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_TensuColumn)
        Me.m_Nyugaitekiyo_kbnColumn = New DataColumn("Nyugaitekiyo_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Nyugaitekiyo_kbnColumn)
        Me.m_Oldtekiyo_kbnColumn = New DataColumn("Oldtekiyo_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Oldtekiyo_kbnColumn)
        Me.m_TensuransyukeiColumn = New DataColumn("Tensuransyukei", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_TensuransyukeiColumn)
        Me.m_Houkatutaisyo_kensaColumn = New DataColumn("Houkatutaisyo_kensa", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Houkatutaisyo_kensaColumn)
        Me.m_Yobi1Column = New DataColumn("Yobi1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Yobi1Column)
        Me.m_DPCColumn = New DataColumn("DPC", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_DPCColumn)
        Me.m_Byoshintekiyo_kbnColumn = New DataColumn("Byoshintekiyo_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Byoshintekiyo_kbnColumn)
        Me.m_Image_operation_kbnColumn = New DataColumn("Image_operation_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Image_operation_kbnColumn)
        Me.m_Medical_observe_kbnColumn = New DataColumn("Medical_observe_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Medical_observe_kbnColumn)
        Me.m_Kango_kasanColumn = New DataColumn("Kango_kasan", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Kango_kasanColumn)
        Me.m_Anesthesia_kbnColumn = New DataColumn("Anesthesia_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Anesthesia_kbnColumn)
        Me.m_NyuinkihonColumn = New DataColumn("Nyuinkihon", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_NyuinkihonColumn)
        Me.m_Byomeikanren_kbnColumn = New DataColumn("Byomeikanren_kbn", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Byomeikanren_kbnColumn)
        Me.m_ShidoukanriColumn = New DataColumn("Shidoukanri", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_ShidoukanriColumn)
        Me.m_ZitunissuColumn = New DataColumn("Zitunissu", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_ZitunissuColumn)
        Me.m_ZitukaisuColumn = New DataColumn("Zitukaisu", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_ZitukaisuColumn)
        Me.m_Iyauhinkanren_kbnColumn = New DataColumn("Iyauhinkanren_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Iyauhinkanren_kbnColumn)
        Me.m_Kizami_discriminationColumn = New DataColumn("Kizami_discrimination", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Kizami_discriminationColumn)
        Me.m_Lower_limitColumn = New DataColumn("Lower_limit", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Lower_limitColumn)
        Me.m_Upper_limitColumn = New DataColumn("Upper_limit", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Upper_limitColumn)
        Me.m_KizamiColumn = New DataColumn("Kizami", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_KizamiColumn)
        Me.m_Kizami_tensuColumn = New DataColumn("Kizami_tensu", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Kizami_tensuColumn)
        Me.m_Err_syoriColumn = New DataColumn("Err_syori", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Err_syoriColumn)
        Me.m_Upper_limit_kaisuColumn = New DataColumn("Upper_limit_kaisu", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Upper_limit_kaisuColumn)
        Me.m_Err_syori_kbnColumn = New DataColumn("Err_syori_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Err_syori_kbnColumn)
        Me.m_Kasan_codeColumn = New DataColumn("Kasan_code", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Kasan_codeColumn)
        Me.m_TubanColumn = New DataColumn("Tuban", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_TubanColumn)
        Me.m_Tusoku_ageColumn = New DataColumn("Tusoku_age", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tusoku_ageColumn)
        ' Lower_age and Upper_age are created as String, so no numeric check happens when they are
        ' set.
        Me.m_Lower_ageColumn = New DataColumn("Lower_age", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Lower_ageColumn)
        Me.m_Upper_ageColumn = New DataColumn("Upper_age", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Upper_ageColumn)
        Me.m_Timekasan_kbnColumn = New DataColumn("Timekasan_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Timekasan_kbnColumn)
        Me.m_Kizyunhutekigou_kbnColumn = New DataColumn("Kizyunhutekigou_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Kizyunhutekigou_kbnColumn)
        Me.m_Kizyunhutekigou_kizyunColumn = New DataColumn("Kizyunhutekigou_kizyun", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Kizyunhutekigou_kizyunColumn)
        Me.m_Syochi_nyuyouji_kbnColumn = New DataColumn("Syochi_nyuyouji_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Syochi_nyuyouji_kbnColumn)
        Me.m_Kyoku_tei_kbnColumn = New DataColumn("Kyoku_tei_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Kyoku_tei_kbnColumn)
        Me.m_Hospitalization_kbnColumn = New DataColumn("Hospitalization_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Hospitalization_kbnColumn)
        Me.m_Donor_kbnColumn = New DataColumn("Donor_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Donor_kbnColumn)
        Me.m_Kensa_kbnColumn = New DataColumn("Kensa_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Kensa_kbnColumn)
        Me.m_Kensagroup_kbnColumn = New DataColumn("Kensagroup_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Kensagroup_kbnColumn)
        Me.m_Teigentaisyo_kbnColumn = New DataColumn("Teigentaisyo_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Teigentaisyo_kbnColumn)
        Me.m_SekizuiyuhatuColumn = New DataColumn("Sekizuiyuhatu", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_SekizuiyuhatuColumn)
        Me.m_KeibuColumn = New DataColumn("Keibu", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_KeibuColumn)
        Me.m_ZidouhougouColumn = New DataColumn("Zidouhougou", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_ZidouhougouColumn)
        Me.m_Gairaikanrikasan_kbnColumn = New DataColumn("Gairaikanrikasan_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Gairaikanrikasan_kbnColumn)
        Me.m_Old_tensu_discriminationColumn = New DataColumn("Old_tensu_discrimination", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Old_tensu_discriminationColumn)
        Me.m_Old_tensuColumn = New DataColumn("Old_tensu", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Old_tensuColumn)
        Me.m_Kanjinamehenkou_kbColumn = New DataColumn("Kanjinamehenkou_kb", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Kanjinamehenkou_kbColumn)
        Me.m_Kananamehenkou_kbColumn = New DataColumn("Kananamehenkou_kb", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Kananamehenkou_kbColumn)
        Me.m_Kentaikensa_komentoColumn = New DataColumn("Kentaikensa_komento", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Kentaikensa_komentoColumn)
        Me.m_Tusokukasantaisyogai_kbColumn = New DataColumn("Tusokukasantaisyogai_kb", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tusokukasantaisyogai_kbColumn)
        Me.m_Houkatu_kbColumn = New DataColumn("Houkatu_kb", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Houkatu_kbColumn)
        Me.m_Tyoonpakasan_kbColumn = New DataColumn("Tyoonpakasan_kb", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tyoonpakasan_kbColumn)
        Me.m_Nyuinkihon_kbColumn = New DataColumn("Nyuinkihon_kb", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Nyuinkihon_kbColumn)
        Me.m_Tensuransyukei_nyuinColumn = New DataColumn("Tensuransyukei_nyuin", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tensuransyukei_nyuinColumn)
        Me.m_ZidouColumn = New DataColumn("Zidou", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_ZidouColumn)
        Me.m_Kokuzi_kbn1Column = New DataColumn("Kokuzi_kbn1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Kokuzi_kbn1Column)
        Me.m_Kokuzi_kbn2Column = New DataColumn("Kokuzi_kbn2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Kokuzi_kbn2Column)
        Me.m_Area_kasanColumn = New DataColumn("Area_kasan", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Area_kasanColumn)
        Me.m_Sickbed_kbnColumn = New DataColumn("Sickbed_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Sickbed_kbnColumn)
        ' Shisetu1 to Shisetu10 are all created as Integer, in ascending order, which places them
        ' at ordinals 71 to 80.
        Me.m_Shisetu1Column = New DataColumn("Shisetu1", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Shisetu1Column)
        Me.m_Shisetu2Column = New DataColumn("Shisetu2", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Shisetu2Column)
        Me.m_Shisetu3Column = New DataColumn("Shisetu3", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Shisetu3Column)
        Me.m_Shisetu4Column = New DataColumn("Shisetu4", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Shisetu4Column)
        Me.m_Shisetu5Column = New DataColumn("Shisetu5", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Shisetu5Column)
        Me.m_Shisetu6Column = New DataColumn("Shisetu6", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Shisetu6Column)
        Me.m_Shisetu7Column = New DataColumn("Shisetu7", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Shisetu7Column)
        Me.m_Shisetu8Column = New DataColumn("Shisetu8", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Shisetu8Column)
        Me.m_Shisetu9Column = New DataColumn("Shisetu9", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Shisetu9Column)
        Me.m_Shisetu10Column = New DataColumn("Shisetu10", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Shisetu10Column)
        Me.m_TyoonpagyokosekaiColumn = New DataColumn("Tyoonpagyokosekai", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_TyoonpagyokosekaiColumn)
        Me.m_Tankitaizai_opeColumn = New DataColumn("Tankitaizai_ope", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tankitaizai_opeColumn)
        Me.m_Dental_kbnColumn = New DataColumn("Dental_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Dental_kbnColumn)
        Me.m_Code_kigouColumn = New DataColumn("Code_kigou", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Code_kigouColumn)
        Me.m_Kokuzi_kigouColumn = New DataColumn("Kokuzi_kigou", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Kokuzi_kigouColumn)
        ' Henkou_date and Haishi_date are created with GetType(String), not GetType(Date).
        Me.m_Henkou_dateColumn = New DataColumn("Henkou_date", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Henkou_dateColumn)
        Me.m_Haishi_dateColumn = New DataColumn("Haishi_date", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Haishi_dateColumn)
        Me.m_Order_noColumn = New DataColumn("Order_no", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Order_noColumn)
        Me.m_Code_syouColumn = New DataColumn("Code_syou", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Code_syouColumn)
        Me.m_Code_buColumn = New DataColumn("Code_bu", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Code_buColumn)
        Me.m_Kubun_bangoColumn = New DataColumn("Kubun_bango", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Kubun_bangoColumn)
        Me.m_Kubun_edabanColumn = New DataColumn("Kubun_edaban", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Kubun_edabanColumn)
        Me.m_Page_bangoColumn = New DataColumn("Page_bango", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Page_bangoColumn)
        Me.m_Kokuzi_syouColumn = New DataColumn("Kokuzi_syou", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Kokuzi_syouColumn)
        Me.m_Kokuzi_buColumn = New DataColumn("Kokuzi_bu", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Kokuzi_buColumn)
        Me.m_Kubun_bango2Column = New DataColumn("Kubun_bango2", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Kubun_bango2Column)
        Me.m_Kubun_edaban2Column = New DataColumn("Kubun_edaban2", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Kubun_edaban2Column)
        Me.m_Page_bango2Column = New DataColumn("Page_bango2", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Page_bango2Column)
        ' The kasan1 group: two String age columns, then an Integer code column. The three later
        ' groups follow the same pattern.
        Me.m_Lower_age_kasan1Column = New DataColumn("Lower_age_kasan1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Lower_age_kasan1Column)
        Me.m_Upper_age_kasan1Column = New DataColumn("Upper_age_kasan1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Upper_age_kasan1Column)
        Me.m_Agekasan_code_kasan1Column = New DataColumn("Agekasan_code_kasan1", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Agekasan_code_kasan1Column)
        Me.m_Lower_age_kasan2Column = New DataColumn("Lower_age_kasan2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Lower_age_kasan2Column)
        Me.m_Upper_age_kasan2Column = New DataColumn("Upper_age_kasan2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Upper_age_kasan2Column)
        Me.m_Agekasan_code_kasan2Column = New DataColumn("Agekasan_code_kasan2", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Agekasan_code_kasan2Column)
        Me.m_Lower_age_kasan3Column = New DataColumn("Lower_age_kasan3", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Lower_age_kasan3Column)
        Me.m_Upper_age_kasan3Column = New DataColumn("Upper_age_kasan3", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Upper_age_kasan3Column)
        Me.m_Agekasan_code_kasan3Column = New DataColumn("Agekasan_code_kasan3", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Agekasan_code_kasan3Column)
        Me.m_Lower_age_kasan4Column = New DataColumn("Lower_age_kasan4", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Lower_age_kasan4Column)
        Me.m_Upper_age_kasan4Column = New DataColumn("Upper_age_kasan4", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Upper_age_kasan4Column)
        Me.m_Agekasan_code_kasan4Column = New DataColumn("Agekasan_code_kasan4", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Agekasan_code_kasan4Column)
        Me.m_IdoukanrenColumn = New DataColumn("Idoukanren", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_IdoukanrenColumn)
        Me.m_Medical_name_standardColumn = New DataColumn("Medical_name_standard", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Medical_name_standardColumn)
        Me.m_Yobi2Column = New DataColumn("Yobi2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Yobi2Column)
        Me.m_Yobi3Column = New DataColumn("Yobi3", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Yobi3Column)
        Me.m_Yobi4Column = New DataColumn("Yobi4", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Yobi4Column)
        Me.m_Yobi5Column = New DataColumn("Yobi5", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Yobi5Column)
        Me.m_Yobi6Column = New DataColumn("Yobi6", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Yobi6Column)
        Me.m_Yobi7Column = New DataColumn("Yobi7", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Yobi7Column)
        ' From Yobi8 on, the Yobi columns are created as Integer rather than String.
        Me.m_Yobi8Column = New DataColumn("Yobi8", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Yobi8Column)
        Me.m_Yobi9Column = New DataColumn("Yobi9", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Yobi9Column)
        Me.m_Yobi10Column = New DataColumn("Yobi10", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Yobi10Column)
        ' Start_date and End_date are created as Date, as are Create_date and Update_date further
        ' down.
        Me.m_Start_dateColumn = New DataColumn("Start_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Start_dateColumn)
        Me.m_End_dateColumn = New DataColumn("End_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_End_dateColumn)
        ' The Boolean flags default to DBNull because no DefaultValue is set for them.
        Me.m_Hidden_flagColumn = New DataColumn("Hidden_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Hidden_flagColumn)
        Me.m_Ikou_flagColumn = New DataColumn("Ikou_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Ikou_flagColumn)
        Me.m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_dateColumn)
        Me.m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_user_idColumn)
        Me.m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_dateColumn)
        Me.m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_user_idColumn)
        ' Data_state uses the DataState enumeration type and is added last. That makes it ordinal
        ' 130 and brings the total to 131 columns.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow returns a detached row whose cells hold each column's DefaultValue, which is DBNull
    ''' here because none is set. The CType succeeds because NewRow creates rows through
    ''' NewRowFromBuilder below. The row joins the table only through AddMedical_examRow or
    ''' Rows.Add.
    ''' </summary>
    Public Function NewMedical_examRow() As Medical_examRow
        Return CType(Me.NewRow, Medical_examRow)
    End Function

    ''' <summary>
    ''' The base class calls this whenever it creates a row for this table, through NewRow or while
    ''' loading or importing data. Each row this table creates is therefore a Medical_examRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Medical_examRow(builder)
    End Function

    ''' <summary>
    ''' This tells the base class which row class it creates, so arrays of rows it builds for this
    ''' table, such as those returned by Select, can hold Medical_examRow objects.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Medical_examRow)
    End Function
End Class
End Namespace
