Namespace Schema
''' <summary>
''' Typed DataTable with 54 columns, most of them String, built, cloned and given typed rows the
''' same way as DiagnosisTable; DebuggerStepThrough makes step-into pass over it. There is no
''' Integer id column in front: the first four columns, Henkou_kbn, Master_kind, Disease_code and
''' Ikosaki_code, are all text. No key is declared, so two rows with the same Disease_code are both
''' accepted.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class DiseaseTable
    Inherits DataTable

    ''' <summary>
    ''' The 54 fields mirror the columns one for one, in the order InitClass adds them, so a field's
    ''' position here matches its column ordinal: Henkou_kbn 0, Disease_code 2, Data_state 53.
    ''' Adding a column therefore takes a field, a property, an InitVars line and an InitClass pair,
    ''' all kept in step.
    ''' </summary>
    Private m_Henkou_kbnColumn As DataColumn
    Private m_Master_kindColumn As DataColumn
    Private m_Disease_codeColumn As DataColumn
    Private m_Ikosaki_codeColumn As DataColumn
    ''' <summary>
    ''' The *_keta fields hold Integer columns, each placed just before the String column it pairs
    ''' with by name. For example, Disease_name_keta is ordinal 4 and Disease_name is 5. Nothing in
    ''' the class links the two values, so whatever fills a row must set both.
    ''' </summary>
    Private m_Disease_name_ketaColumn As DataColumn
    Private m_Disease_nameColumn As DataColumn
    Private m_Disease_sname_ketaColumn As DataColumn
    Private m_Disease_snameColumn As DataColumn
    Private m_Disease_kananame_ketaColumn As DataColumn
    Private m_Disease_kananameColumn As DataColumn
    Private m_Kanri_bangoColumn As DataColumn
    Private m_KibunColumn As DataColumn
    Private m_Koukan_codeColumn As DataColumn
    ''' <summary>
    ''' Icd101 and Icd102 at ordinals 13 and 14 are String columns, distinct from Icd101_henkou and
    ''' Icd102_henkou at 29 and 30.
    ''' </summary>
    Private m_Icd101Column As DataColumn
    Private m_Icd102Column As DataColumn
    ''' <summary>
    ''' Yobi1 to Yobi3 sit at ordinals 15 to 17, while Yobi4, Yobi5 and Yobi6 come much later at 39,
    ''' 40 and 44; the numbering is not contiguous by ordinal.
    ''' </summary>
    Private m_Yobi1Column As DataColumn
    Private m_Yobi2Column As DataColumn
    Private m_Yobi3Column As DataColumn
    Private m_Shiyokinshi_kbnColumn As DataColumn
    Private m_Hokenseikyugai_kbnColumn As DataColumn
    Private m_Tokuteitaisyo_kbnColumn As DataColumn
    ''' <summary>
    ''' Syusai_date, Henkou_date and Haishi_date are String columns despite their names, unlike
    ''' Start_date and End_date, which are Date. Their values sort and compare as text, so a
    ''' DataView filter or sort on them compares characters, not dates.
    ''' </summary>
    Private m_Syusai_dateColumn As DataColumn
    Private m_Henkou_dateColumn As DataColumn
    Private m_Haishi_dateColumn As DataColumn
    ''' <summary>
    ''' The thirteen *_henkou fields, from Disease_name_henkou to Tokutei_kb_henkou, hold String
    ''' columns at ordinals 24 to 36.
    ''' </summary>
    Private m_Disease_name_henkouColumn As DataColumn
    Private m_Disease_sname_henkouColumn As DataColumn
    Private m_Disease_kananame_henkouColumn As DataColumn
    Private m_Kubun_henkouColumn As DataColumn
    Private m_Koukan_code_henkouColumn As DataColumn
    Private m_Icd101_henkouColumn As DataColumn
    Private m_Icd102_henkouColumn As DataColumn
    Private m_Shika_sname_henkouColumn As DataColumn
    Private m_Nanbyou_henkouColumn As DataColumn
    Private m_Shika_tokutei_henkouColumn As DataColumn
    ''' <summary>
    ''' These three names use kb where the earlier Shiyokinshi_kbn and Hokenseikyugai_kbn use kbn; a
    ''' lookup spelled with kbn returns Nothing.
    ''' </summary>
    Private m_Shiyokinshi_kb_henkouColumn As DataColumn
    Private m_Hokenseikyugai_kb_henkouColumn As DataColumn
    Private m_Tokutei_kb_henkouColumn As DataColumn
    ''' <summary>
    ''' Ikosaki_kanribango (ordinal 37) is a separate String column from Kanri_bango (ordinal 10)
    ''' and Ikosaki_code (ordinal 3).
    ''' </summary>
    Private m_Ikosaki_kanribangoColumn As DataColumn
    Private m_Shika_snameColumn As DataColumn
    Private m_Yobi4Column As DataColumn
    Private m_Yobi5Column As DataColumn
    ''' <summary>
    ''' Shika_sname_keta comes after Shika_sname, with Yobi4 and Yobi5 between them. Unlike the
    ''' earlier keta pairs, its Integer column does not directly precede its text column.
    ''' </summary>
    Private m_Shika_sname_ketaColumn As DataColumn
    Private m_Nanbyou_kbnColumn As DataColumn
    Private m_Shika_tokutei_kbnColumn As DataColumn
    Private m_Yobi6Column As DataColumn
    ''' <summary>
    ''' User_flg is an Integer column while Hidden_flag is Boolean, so the two flags take different
    ''' value types.
    ''' </summary>
    Private m_User_flgColumn As DataColumn
    Private m_Start_dateColumn As DataColumn
    Private m_End_dateColumn As DataColumn
    Private m_Hidden_flagColumn As DataColumn
    ''' <summary>
    ''' The last five fields match the bookkeeping columns the diagnosis tables also end with, in
    ''' the same order and with the same types.
    ''' </summary>
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Only code in the same assembly can create the table. InitClass runs here so all 54 fields
    ''' are set before any property is read.
    ''' </summary>
    Friend Sub New()
        MyBase.New("DiseaseTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Every column property in this class returns its cached field unchanged; Henkou_kbnColumn is
    ''' the column at ordinal 0.
    ''' </summary>
    Friend ReadOnly Property Henkou_kbnColumn() As DataColumn
        Get
            Return Me.m_Henkou_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Master_kindColumn() As DataColumn
        Get
            Return Me.m_Master_kindColumn
        End Get
    End Property

    ''' <summary>
    ''' Disease_codeColumn is a String column at ordinal 2, so a code with leading zeros keeps them,
    ''' and matching it in a filter needs a quoted value.
    ''' </summary>
    Friend ReadOnly Property Disease_codeColumn() As DataColumn
        Get
            Return Me.m_Disease_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Ikosaki_codeColumn() As DataColumn
        Get
            Return Me.m_Ikosaki_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Disease_name_ketaColumn() As DataColumn
        Get
            Return Me.m_Disease_name_ketaColumn
        End Get
    End Property

    Friend ReadOnly Property Disease_nameColumn() As DataColumn
        Get
            Return Me.m_Disease_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Disease_sname_ketaColumn() As DataColumn
        Get
            Return Me.m_Disease_sname_ketaColumn
        End Get
    End Property

    Friend ReadOnly Property Disease_snameColumn() As DataColumn
        Get
            Return Me.m_Disease_snameColumn
        End Get
    End Property

    Friend ReadOnly Property Disease_kananame_ketaColumn() As DataColumn
        Get
            Return Me.m_Disease_kananame_ketaColumn
        End Get
    End Property

    Friend ReadOnly Property Disease_kananameColumn() As DataColumn
        Get
            Return Me.m_Disease_kananameColumn
        End Get
    End Property

    ''' <summary>
    ''' Kanri_bangoColumn is text, not a number, so rows sorted on it order by characters: "10"
    ''' sorts before "9".
    ''' </summary>
    Friend ReadOnly Property Kanri_bangoColumn() As DataColumn
        Get
            Return Me.m_Kanri_bangoColumn
        End Get
    End Property

    Friend ReadOnly Property KibunColumn() As DataColumn
        Get
            Return Me.m_KibunColumn
        End Get
    End Property

    Friend ReadOnly Property Koukan_codeColumn() As DataColumn
        Get
            Return Me.m_Koukan_codeColumn
        End Get
    End Property

    ''' <summary>
    ''' Pick the plain Icd101Column or Icd101_henkouColumn carefully; both are String and both exist
    ''' on every row.
    ''' </summary>
    Friend ReadOnly Property Icd101Column() As DataColumn
        Get
            Return Me.m_Icd101Column
        End Get
    End Property

    Friend ReadOnly Property Icd102Column() As DataColumn
        Get
            Return Me.m_Icd102Column
        End Get
    End Property

    Friend ReadOnly Property Yobi1Column() As DataColumn
        Get
            Return Me.m_Yobi1Column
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

    Friend ReadOnly Property Shiyokinshi_kbnColumn() As DataColumn
        Get
            Return Me.m_Shiyokinshi_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Hokenseikyugai_kbnColumn() As DataColumn
        Get
            Return Me.m_Hokenseikyugai_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Tokuteitaisyo_kbnColumn() As DataColumn
        Get
            Return Me.m_Tokuteitaisyo_kbnColumn
        End Get
    End Property

    ''' <summary>
    ''' This property and those for Henkou_date and Haishi_date expose String columns, so code
    ''' reading them gets text and must do its own conversion when it needs a Date.
    ''' </summary>
    Friend ReadOnly Property Syusai_dateColumn() As DataColumn
        Get
            Return Me.m_Syusai_dateColumn
        End Get
    End Property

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

    ''' <summary>
    ''' Each *_henkou property returns a String column regardless of whether its partner field, such
    ''' as Kubun_henkou, names a code or a text value.
    ''' </summary>
    Friend ReadOnly Property Disease_name_henkouColumn() As DataColumn
        Get
            Return Me.m_Disease_name_henkouColumn
        End Get
    End Property

    Friend ReadOnly Property Disease_sname_henkouColumn() As DataColumn
        Get
            Return Me.m_Disease_sname_henkouColumn
        End Get
    End Property

    Friend ReadOnly Property Disease_kananame_henkouColumn() As DataColumn
        Get
            Return Me.m_Disease_kananame_henkouColumn
        End Get
    End Property

    Friend ReadOnly Property Kubun_henkouColumn() As DataColumn
        Get
            Return Me.m_Kubun_henkouColumn
        End Get
    End Property

    Friend ReadOnly Property Koukan_code_henkouColumn() As DataColumn
        Get
            Return Me.m_Koukan_code_henkouColumn
        End Get
    End Property

    Friend ReadOnly Property Icd101_henkouColumn() As DataColumn
        Get
            Return Me.m_Icd101_henkouColumn
        End Get
    End Property

    Friend ReadOnly Property Icd102_henkouColumn() As DataColumn
        Get
            Return Me.m_Icd102_henkouColumn
        End Get
    End Property

    Friend ReadOnly Property Shika_sname_henkouColumn() As DataColumn
        Get
            Return Me.m_Shika_sname_henkouColumn
        End Get
    End Property

    Friend ReadOnly Property Nanbyou_henkouColumn() As DataColumn
        Get
            Return Me.m_Nanbyou_henkouColumn
        End Get
    End Property

    Friend ReadOnly Property Shika_tokutei_henkouColumn() As DataColumn
        Get
            Return Me.m_Shika_tokutei_henkouColumn
        End Get
    End Property

    Friend ReadOnly Property Shiyokinshi_kb_henkouColumn() As DataColumn
        Get
            Return Me.m_Shiyokinshi_kb_henkouColumn
        End Get
    End Property

    Friend ReadOnly Property Hokenseikyugai_kb_henkouColumn() As DataColumn
        Get
            Return Me.m_Hokenseikyugai_kb_henkouColumn
        End Get
    End Property

    Friend ReadOnly Property Tokutei_kb_henkouColumn() As DataColumn
        Get
            Return Me.m_Tokutei_kb_henkouColumn
        End Get
    End Property

    Friend ReadOnly Property Ikosaki_kanribangoColumn() As DataColumn
        Get
            Return Me.m_Ikosaki_kanribangoColumn
        End Get
    End Property

    Friend ReadOnly Property Shika_snameColumn() As DataColumn
        Get
            Return Me.m_Shika_snameColumn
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

    Friend ReadOnly Property Shika_sname_ketaColumn() As DataColumn
        Get
            Return Me.m_Shika_sname_ketaColumn
        End Get
    End Property

    Friend ReadOnly Property Nanbyou_kbnColumn() As DataColumn
        Get
            Return Me.m_Nanbyou_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Shika_tokutei_kbnColumn() As DataColumn
        Get
            Return Me.m_Shika_tokutei_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Yobi6Column() As DataColumn
        Get
            Return Me.m_Yobi6Column
        End Get
    End Property

    Friend ReadOnly Property User_flgColumn() As DataColumn
        Get
            Return Me.m_User_flgColumn
        End Get
    End Property

    ''' <summary>
    ''' Start_dateColumn and End_dateColumn are true Date columns. Nothing in the table checks that
    ''' End_date is on or after Start_date.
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
    ''' Hidden_flagColumn is Boolean, so a filter expression such as Hidden_flag = false works on it
    ''' directly, though rows left at DBNull will not match either true or false.
    ''' </summary>
    Friend ReadOnly Property Hidden_flagColumn() As DataColumn
        Get
            Return Me.m_Hidden_flagColumn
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

    Friend ReadOnly Property Data_stateColumn() As DataColumn
        Get
            Return Me.m_Data_stateColumn
        End Get
    End Property

    ''' <summary>
    ''' Rows.Add throws for a row that already belongs to this or another table; create rows with
    ''' NewDiseaseRow on this instance.
    ''' </summary>
    Public Sub AddDiseaseRow(ByVal row As DiseaseRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The copy holds the schema only, since the rows stay with the original. InitVars then rebinds
    ''' all 54 fields to the copy's own columns, because the columns from InitClass are not the ones
    ''' the copy keeps.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As DiseaseTable = CType(MyBase.Clone, DiseaseTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Lets the base class create a DiseaseTable whenever it needs a new instance, so the cast in
    ''' Clone succeeds.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New DiseaseTable()
    End Function

    ''' <summary>
    ''' Every lookup uses the exact name from InitClass. If a name is absent from the copy's
    ''' Columns, the matching field becomes Nothing and fails only later where the property is used.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Henkou_kbnColumn = Me.Columns("Henkou_kbn")
        Me.m_Master_kindColumn = Me.Columns("Master_kind")
        Me.m_Disease_codeColumn = Me.Columns("Disease_code")
        Me.m_Ikosaki_codeColumn = Me.Columns("Ikosaki_code")
        Me.m_Disease_name_ketaColumn = Me.Columns("Disease_name_keta")
        Me.m_Disease_nameColumn = Me.Columns("Disease_name")
        Me.m_Disease_sname_ketaColumn = Me.Columns("Disease_sname_keta")
        Me.m_Disease_snameColumn = Me.Columns("Disease_sname")
        Me.m_Disease_kananame_ketaColumn = Me.Columns("Disease_kananame_keta")
        Me.m_Disease_kananameColumn = Me.Columns("Disease_kananame")
        Me.m_Kanri_bangoColumn = Me.Columns("Kanri_bango")
        Me.m_KibunColumn = Me.Columns("Kibun")
        Me.m_Koukan_codeColumn = Me.Columns("Koukan_code")
        Me.m_Icd101Column = Me.Columns("Icd101")
        Me.m_Icd102Column = Me.Columns("Icd102")
        Me.m_Yobi1Column = Me.Columns("Yobi1")
        Me.m_Yobi2Column = Me.Columns("Yobi2")
        Me.m_Yobi3Column = Me.Columns("Yobi3")
        Me.m_Shiyokinshi_kbnColumn = Me.Columns("Shiyokinshi_kbn")
        Me.m_Hokenseikyugai_kbnColumn = Me.Columns("Hokenseikyugai_kbn")
        Me.m_Tokuteitaisyo_kbnColumn = Me.Columns("Tokuteitaisyo_kbn")
        Me.m_Syusai_dateColumn = Me.Columns("Syusai_date")
        Me.m_Henkou_dateColumn = Me.Columns("Henkou_date")
        Me.m_Haishi_dateColumn = Me.Columns("Haishi_date")
        Me.m_Disease_name_henkouColumn = Me.Columns("Disease_name_henkou")
        Me.m_Disease_sname_henkouColumn = Me.Columns("Disease_sname_henkou")
        Me.m_Disease_kananame_henkouColumn = Me.Columns("Disease_kananame_henkou")
        Me.m_Kubun_henkouColumn = Me.Columns("Kubun_henkou")
        Me.m_Koukan_code_henkouColumn = Me.Columns("Koukan_code_henkou")
        Me.m_Icd101_henkouColumn = Me.Columns("Icd101_henkou")
        Me.m_Icd102_henkouColumn = Me.Columns("Icd102_henkou")
        Me.m_Shika_sname_henkouColumn = Me.Columns("Shika_sname_henkou")
        Me.m_Nanbyou_henkouColumn = Me.Columns("Nanbyou_henkou")
        Me.m_Shika_tokutei_henkouColumn = Me.Columns("Shika_tokutei_henkou")
        ' Note the kb spelling in these three names, matching the field and property names rather
        ' than the kbn used at ordinals 18 and 19.
        Me.m_Shiyokinshi_kb_henkouColumn = Me.Columns("Shiyokinshi_kb_henkou")
        Me.m_Hokenseikyugai_kb_henkouColumn = Me.Columns("Hokenseikyugai_kb_henkou")
        Me.m_Tokutei_kb_henkouColumn = Me.Columns("Tokutei_kb_henkou")
        Me.m_Ikosaki_kanribangoColumn = Me.Columns("Ikosaki_kanribango")
        Me.m_Shika_snameColumn = Me.Columns("Shika_sname")
        Me.m_Yobi4Column = Me.Columns("Yobi4")
        Me.m_Yobi5Column = Me.Columns("Yobi5")
        Me.m_Shika_sname_ketaColumn = Me.Columns("Shika_sname_keta")
        Me.m_Nanbyou_kbnColumn = Me.Columns("Nanbyou_kbn")
        Me.m_Shika_tokutei_kbnColumn = Me.Columns("Shika_tokutei_kbn")
        Me.m_Yobi6Column = Me.Columns("Yobi6")
        Me.m_User_flgColumn = Me.Columns("User_flg")
        Me.m_Start_dateColumn = Me.Columns("Start_date")
        Me.m_End_dateColumn = Me.Columns("End_date")
        Me.m_Hidden_flagColumn = Me.Columns("Hidden_flag")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Adds the 54 columns in field order, giving them ordinals 0 to 53. A second call on the same
    ''' instance would throw because Columns.Add rejects a duplicate name. No DefaultValue is set,
    ''' so a new row starts with DBNull in every column, including Hidden_flag.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Henkou_kbnColumn = New DataColumn("Henkou_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Henkou_kbnColumn)
        Me.m_Master_kindColumn = New DataColumn("Master_kind", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Master_kindColumn)
        Me.m_Disease_codeColumn = New DataColumn("Disease_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Disease_codeColumn)
        Me.m_Ikosaki_codeColumn = New DataColumn("Ikosaki_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Ikosaki_codeColumn)
        ' The three *_keta columns here, at ordinals 4, 6 and 8, are Integer, each immediately
        ' followed by the String column it pairs with.
        Me.m_Disease_name_ketaColumn = New DataColumn("Disease_name_keta", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Disease_name_ketaColumn)
        Me.m_Disease_nameColumn = New DataColumn("Disease_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Disease_nameColumn)
        Me.m_Disease_sname_ketaColumn = New DataColumn("Disease_sname_keta", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Disease_sname_ketaColumn)
        Me.m_Disease_snameColumn = New DataColumn("Disease_sname", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Disease_snameColumn)
        Me.m_Disease_kananame_ketaColumn = New DataColumn("Disease_kananame_keta", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Disease_kananame_ketaColumn)
        Me.m_Disease_kananameColumn = New DataColumn("Disease_kananame", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Disease_kananameColumn)
        Me.m_Kanri_bangoColumn = New DataColumn("Kanri_bango", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Kanri_bangoColumn)
        Me.m_KibunColumn = New DataColumn("Kibun", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_KibunColumn)
        Me.m_Koukan_codeColumn = New DataColumn("Koukan_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Koukan_codeColumn)
        Me.m_Icd101Column = New DataColumn("Icd101", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Icd101Column)
        Me.m_Icd102Column = New DataColumn("Icd102", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Icd102Column)
        ' Yobi1 to Yobi3 are String columns like Yobi4 to Yobi6 added later.
        Me.m_Yobi1Column = New DataColumn("Yobi1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Yobi1Column)
        Me.m_Yobi2Column = New DataColumn("Yobi2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Yobi2Column)
        Me.m_Yobi3Column = New DataColumn("Yobi3", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Yobi3Column)
        Me.m_Shiyokinshi_kbnColumn = New DataColumn("Shiyokinshi_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Shiyokinshi_kbnColumn)
        Me.m_Hokenseikyugai_kbnColumn = New DataColumn("Hokenseikyugai_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Hokenseikyugai_kbnColumn)
        Me.m_Tokuteitaisyo_kbnColumn = New DataColumn("Tokuteitaisyo_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tokuteitaisyo_kbnColumn)
        ' The three columns named as dates are created with GetType(String), so text stored in
        ' them is not validated as a date.
        Me.m_Syusai_dateColumn = New DataColumn("Syusai_date", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Syusai_dateColumn)
        Me.m_Henkou_dateColumn = New DataColumn("Henkou_date", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Henkou_dateColumn)
        Me.m_Haishi_dateColumn = New DataColumn("Haishi_date", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Haishi_dateColumn)
        ' The henkou block, ordinals 24 to 36, is all String; it sits between Haishi_date and
        ' Ikosaki_kanribango.
        Me.m_Disease_name_henkouColumn = New DataColumn("Disease_name_henkou", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Disease_name_henkouColumn)
        Me.m_Disease_sname_henkouColumn = New DataColumn("Disease_sname_henkou", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Disease_sname_henkouColumn)
        Me.m_Disease_kananame_henkouColumn = New DataColumn("Disease_kananame_henkou", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Disease_kananame_henkouColumn)
        Me.m_Kubun_henkouColumn = New DataColumn("Kubun_henkou", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Kubun_henkouColumn)
        Me.m_Koukan_code_henkouColumn = New DataColumn("Koukan_code_henkou", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Koukan_code_henkouColumn)
        Me.m_Icd101_henkouColumn = New DataColumn("Icd101_henkou", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Icd101_henkouColumn)
        Me.m_Icd102_henkouColumn = New DataColumn("Icd102_henkou", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Icd102_henkouColumn)
        Me.m_Shika_sname_henkouColumn = New DataColumn("Shika_sname_henkou", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Shika_sname_henkouColumn)
        Me.m_Nanbyou_henkouColumn = New DataColumn("Nanbyou_henkou", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Nanbyou_henkouColumn)
        Me.m_Shika_tokutei_henkouColumn = New DataColumn("Shika_tokutei_henkou", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Shika_tokutei_henkouColumn)
        Me.m_Shiyokinshi_kb_henkouColumn = New DataColumn("Shiyokinshi_kb_henkou", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Shiyokinshi_kb_henkouColumn)
        Me.m_Hokenseikyugai_kb_henkouColumn = New DataColumn("Hokenseikyugai_kb_henkou", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Hokenseikyugai_kb_henkouColumn)
        Me.m_Tokutei_kb_henkouColumn = New DataColumn("Tokutei_kb_henkou", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tokutei_kb_henkouColumn)
        Me.m_Ikosaki_kanribangoColumn = New DataColumn("Ikosaki_kanribango", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Ikosaki_kanribangoColumn)
        Me.m_Shika_snameColumn = New DataColumn("Shika_sname", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Shika_snameColumn)
        Me.m_Yobi4Column = New DataColumn("Yobi4", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Yobi4Column)
        Me.m_Yobi5Column = New DataColumn("Yobi5", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Yobi5Column)
        ' Shika_sname_keta is Integer at ordinal 41, three positions after Shika_sname at 38.
        Me.m_Shika_sname_ketaColumn = New DataColumn("Shika_sname_keta", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Shika_sname_ketaColumn)
        Me.m_Nanbyou_kbnColumn = New DataColumn("Nanbyou_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Nanbyou_kbnColumn)
        Me.m_Shika_tokutei_kbnColumn = New DataColumn("Shika_tokutei_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Shika_tokutei_kbnColumn)
        Me.m_Yobi6Column = New DataColumn("Yobi6", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Yobi6Column)
        ' User_flg is created as Integer, so assigning True or False to it relies on conversion
        ' rather than a Boolean column.
        Me.m_User_flgColumn = New DataColumn("User_flg", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_User_flgColumn)
        ' Start_date and End_date at ordinals 46 and 47 are Date-typed, so text that cannot be
        ' converted to a date is rejected when assigned.
        Me.m_Start_dateColumn = New DataColumn("Start_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Start_dateColumn)
        Me.m_End_dateColumn = New DataColumn("End_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_End_dateColumn)
        ' Hidden_flag at ordinal 48 is the table's only Boolean column.
        Me.m_Hidden_flagColumn = New DataColumn("Hidden_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Hidden_flagColumn)
        ' The four audit columns take ordinals 49 to 52, with the same names and types as in
        ' DiagnosisTable and Diagnosis_templateTable.
        Me.m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_dateColumn)
        Me.m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_user_idColumn)
        Me.m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_dateColumn)
        Me.m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_user_idColumn)
        ' Data_state is the last column, ordinal 53, using the same DataState enum type as the
        ' other two tables.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' The cast is valid because NewRowFromBuilder creates DiseaseRow. The returned row is
    ''' detached, with all 54 values DBNull, until AddDiseaseRow is called.
    ''' </summary>
    Public Function NewDiseaseRow() As DiseaseRow
        Return CType(Me.NewRow, DiseaseRow)
    End Function

    ''' <summary>
    ''' The base NewRow routes every row it creates through here, so DiseaseTable never holds a
    ''' plain DataRow made by its own NewRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New DiseaseRow(builder)
    End Function

    ''' <summary>
    ''' Reports DiseaseRow as the row class, which the base table uses for the row arrays it builds.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(DiseaseRow)
    End Function
End Class
End Namespace
