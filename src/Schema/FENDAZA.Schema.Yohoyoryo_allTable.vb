Namespace Schema
''' <summary>
''' Typed DataTable for dosage and administration rules. It implements IEnumerable so that For Each
''' over the table yields its rows. DebuggerStepThrough makes the debugger step over this class's
''' members instead of into them.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
    Public Class Yohoyoryo_allTable
    Inherits DataTable
    Implements System.Collections.IEnumerable

#Region "  コンストラクタ  "
    ''' <summary>
    ''' Friend, so only code in this assembly can create the table directly. CreateInstance uses
    ''' this constructor, which is why Clone and Copy get a table that already has the full schema.
    ''' </summary>
    Friend Sub New()
        ' The fixed name becomes TableName. A DataSet finds the table by this name, and XML
        ' serialization uses it as the element name for each row.
        MyBase.New("Yohoyoryo_allTable")
        ' InitClass runs inside the constructor, so every table built this way has all 69 columns
        ' and bound fields before any row can be created. Columns.Add rejects a duplicate name, so
        ' InitClass must not run a second time on the same instance.
        InitClass()
    End Sub ' New

    ''' <summary>
    ''' Builds a table from another table's settings only. It adds no columns and does not run
    ''' InitClass. table.DataSet must not be Nothing, because every comparison below reads it.
    ''' </summary>
    Friend Sub New(ByVal table As DataTable)
        ' Only the table name comes from the argument here. The column fields stay Nothing, and so
        ' does every column accessor, until columns exist and InitVars has bound them by name.
        MyBase.New(table.TableName)
        ' CaseSensitive, Locale and Namespace are copied only when they differ from the owning
        ' DataSet. When they match, this table keeps its own default for that setting.
        If table.CaseSensitive <> table.DataSet.CaseSensitive Then
            ' When the value matches, leaving it unassigned lets the table follow whichever
            ' DataSet it later joins. Assigning it would fix the value on this table.
            ' CaseSensitive decides whether "a" and "A" are equal in Select, Find and unique
            ' constraints.
            CaseSensitive = table.CaseSensitive
        End If
        ' Locales are compared by culture name, so two separate CultureInfo objects for the same
        ' culture count as equal. For example, "ja-JP" against "ja-JP" copies nothing.
        If table.Locale.ToString() <> table.DataSet.Locale.ToString() Then
            ' Locale drives culture-aware string comparison and sorting in this table. It follows
            ' the same rule as CaseSensitive: it is set only when the source differs from its
            ' DataSet.
            Locale = table.Locale
        End If
        ' A plain string comparison, so differing only in letter case counts as a difference and
        ' is copied.
        If table.Namespace <> table.DataSet.Namespace Then
            ' The brackets are needed because Namespace is a Visual Basic keyword. Without them
            ' the line would not compile as a property assignment.
            [Namespace] = table.Namespace
        End If
        ' Prefix, MinimumCapacity and DisplayExpression are copied without any comparison.
        Prefix = table.Prefix
        ' MinimumCapacity only reserves space for rows. It does not limit how many rows the table
        ' can hold.
        MinimumCapacity = table.MinimumCapacity
        ' DisplayExpression is copied as text. It is evaluated against this table's columns, so it
        ' only works once the columns it names have been added.
        DisplayExpression = table.DisplayExpression
    End Sub ' New
#End Region

#Region "  プロパティ  "
    ''' <summary>
    ''' Hidden from property grids. It returns the same value as Rows.Count, including deleted rows
    ''' that have not yet been accepted. An empty table gives 0.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
        Get
            ' Rows keeps a row from Rows.Add until AcceptChanges or Rows.Remove takes it out.
            ' After 3 adds and 1 Delete without AcceptChanges, this still returns 3.
            Return Rows.Count
        End Get
    End Property ' Count

    ''' <summary>
    ''' Cast to the typed row. The cast succeeds because NewRowFromBuilder creates every row as
    ''' Yohoyoryo_allRow. An index outside 0 to Count - 1 throws from the Rows indexer instead of
    ''' returning Nothing.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal index As Integer) As Yohoyoryo_allRow
        Get
            ' Item is the Default property, so in Visual Basic table(2) calls this getter and
            ' returns the third row already typed, without a cast by the caller.
            Return CType(Rows(index), Yohoyoryo_allRow)
        End Get
    End Property ' Item
#End Region

#Region "  スキーマ  "

    ''' <summary>
    ''' Every column field belongs to this instance, so each table and each clone has its own set.
    ''' Its InitClass or InitVars points these fields, and the accessors below, at its columns.
    ''' </summary>
    Private m_Yoho_YJcodeColumn As DataColumn

    ''' <summary>
    ''' Ordinal 1, directly after Yoho_YJcode at ordinal 0. Each field's ordinal follows from its
    ''' position in InitClass. Every field from here through Yoho_bikou at ordinal 60 is bound to a
    ''' String column.
    ''' </summary>
    Private m_Yoho_sikkan_codeColumn As DataColumn

    Private m_Yoho_ryoho_kubunColumn As DataColumn

    Private m_Yoho_ryoho_codeColumn As DataColumn

    Private m_Yoho_nenrei_taiju_menseki_kubunColumn As DataColumn

    Private m_Yoho_nenrei_kubun_codeColumn As DataColumn

    Private m_Yoho_taiju_keisuColumn As DataColumn

    Private m_Yoho_taihyomenseki_keisuColumn As DataColumn

    Private m_Yoho_taihyomenseki_taniColumn As DataColumn

    Private m_Yoho_toyoryo_kubunColumn As DataColumn

    Private m_Yoho_toyokaisu_kubun_kagenColumn As DataColumn

    Private m_Yoho_toyokaisu_kubun_jogenColumn As DataColumn

    ''' <summary>
    ''' First of seven numbered columns, Yoho_toyokeiro1 to Yoho_toyokeiro7, at ordinals 12 to 18.
    ''' They are independent columns with independent fields, so code that handles all seven must
    ''' name each one.
    ''' </summary>
    Private m_Yoho_toyokeiro1Column As DataColumn

    Private m_Yoho_toyokeiro2Column As DataColumn

    Private m_Yoho_toyokeiro3Column As DataColumn

    Private m_Yoho_toyokeiro4Column As DataColumn

    Private m_Yoho_toyokeiro5Column As DataColumn

    Private m_Yoho_toyokeiro6Column As DataColumn

    Private m_Yoho_toyokeiro7Column As DataColumn

    ''' <summary>
    ''' Ordinal 19. This is the first of nine names, through Yoho_toyoijiryo_saidai at ordinal 27,
    ''' that appear again further down with an _sz suffix.
    ''' </summary>
    Private m_Yoho_toyotaniColumn As DataColumn

    Private m_Yoho_toyosaishoyoryoColumn As DataColumn

    Private m_Yoho_toyotujoyoryo_saishoColumn As DataColumn

    Private m_Yoho_toyotujoyoryo_saidaiColumn As DataColumn

    Private m_Yoho_toyosaidaiyoryoColumn As DataColumn

    Private m_Yoho_toyoshokiryo_saishoColumn As DataColumn

    Private m_Yoho_toyoshokiryo_saidaiColumn As DataColumn

    Private m_Yoho_toyoijiryo_saishoColumn As DataColumn

    Private m_Yoho_toyoijiryo_saidaiColumn As DataColumn

    ''' <summary>
    ''' Ordinal 28. Each _sz column sits exactly nine ordinals after the column with the same stem:
    ''' Yoho_toyotani is 19 and Yoho_toyotani_sz is 28, and Yoho_toyoijiryo_saidai is 27 and its _sz
    ''' form is 36.
    ''' </summary>
    Private m_Yoho_toyotani_szColumn As DataColumn

    Private m_Yoho_toyosaishoyoryo_szColumn As DataColumn

    Private m_Yoho_toyotujoyoryo_saisho_szColumn As DataColumn

    Private m_Yoho_toyotujoyoryo_saidai_szColumn As DataColumn

    Private m_Yoho_toyosaidaiyoryo_szColumn As DataColumn

    Private m_Yoho_toyoshokiryo_saisho_szColumn As DataColumn

    Private m_Yoho_toyoshokiryo_saidai_szColumn As DataColumn

    Private m_Yoho_toyoijiryo_saisho_szColumn As DataColumn

    Private m_Yoho_toyoijiryo_saidai_szColumn As DataColumn

    ''' <summary>
    ''' Ordinals 37, 38 and 39 for this field and the next two. Here the _sz column follows its stem
    ''' directly, an offset of 1, not the nine used by the block above.
    ''' </summary>
    Private m_Yoho_mujokentoyoryo_jogen_kubunColumn As DataColumn

    Private m_Yoho_mujokentoyoryo_jogenColumn As DataColumn

    Private m_Yoho_mujokentoyoryo_jogen_szColumn As DataColumn

    ''' <summary>
    ''' Ordinal 40. The double underscore is part of the name exactly as written, and InitVars and
    ''' InitClass spell it the same way. A single-underscore spelling would not match.
    ''' </summary>
    Private m_Yoho_mujokentoyoryo__tani_kubunColumn As DataColumn

    Private m_Yoho_tujo_toyakunisu_jogenColumn As DataColumn

    Private m_Yoho_tujo_toyakunisu_kagenColumn As DataColumn

    Private m_Yoho_toyakunisu_jogenColumn As DataColumn

    Private m_Yoho_kyuyaku_nissu_kagenColumn As DataColumn

    Private m_Yoho_toyaku_kur_saishoColumn As DataColumn

    Private m_Yoho_toyaku_kur_saidaiColumn As DataColumn

    ''' <summary>
    ''' Ordinal 47. It is followed by three pairs at ordinals 48 to 53, each a _keisu column
    ''' followed by a _keisu_tani column with the same stem.
    ''' </summary>
    Private m_Yoho_toyosokudo_kubunColumn As DataColumn

    Private m_Yoho_toyosokudo_jikan_keisuColumn As DataColumn

    Private m_Yoho_toyosokudo_jikan_keisu_taniColumn As DataColumn

    Private m_Yoho_toyosokudo_taiju_keisuColumn As DataColumn

    Private m_Yoho_toyosokudo_taiju_keisu_taniColumn As DataColumn

    Private m_Yoho_toyosokudo_taihyomenseki_keisuColumn As DataColumn

    Private m_Yoho_toyosokudo_taihyomenseki_keisu_taniColumn As DataColumn

    ''' <summary>
    ''' Ordinal 54. It is followed by three numbered code columns, 1 to 3, at ordinals 55 to 57.
    ''' </summary>
    Private m_Yoho_tazai_heiyo_kubunColumn As DataColumn

    Private m_Yoho_tazai_heiyo_code1Column As DataColumn

    Private m_Yoho_tazai_heiyo_code2Column As DataColumn

    Private m_Yoho_tazai_heiyo_code3Column As DataColumn

    Private m_Yoho_tekigizogen_kubunColumn As DataColumn

    Private m_Yoho_setumeiColumn As DataColumn

    ''' <summary>
    ''' Ordinal 60, the last of the String columns that accept DBNull.
    ''' </summary>
    Private m_Yoho_bikouColumn As DataColumn

    ''' <summary>
    ''' Ordinal 61. This and Yoho_yobi_flag at 62 are String columns like the ones above. Their
    ''' nullability differs, as set in InitClass.
    ''' </summary>
    Private m_Yoho_kaitonichi_flagColumn As DataColumn

    Private m_Yoho_yobi_flagColumn As DataColumn

    ''' <summary>
    ''' Ordinal 63, the first column that is not String.
    ''' </summary>
    Private m_Base_idColumn As DataColumn

    ''' <summary>
    ''' Ordinal 64. The four audit columns take ordinals 64 to 67 in the order create date, create
    ''' user, update date and update user.
    ''' </summary>
    Private m_Create_dateColumn As DataColumn

    Private m_Create_user_idColumn As DataColumn

    Private m_Update_dateColumn As DataColumn

    Private m_Update_user_idColumn As DataColumn

    ''' <summary>
    ''' Ordinal 68, the last column. A row's ItemArray therefore has 69 elements.
    ''' </summary>
    Private m_Data_stateColumn As DataColumn
#End Region

#Region "  列アクセサ  "
    ''' <summary>
    ''' Friend accessors that return the column fields unchanged. They refer to this instance's
    ''' columns once InitClass or InitVars has run.
    ''' </summary>
    Friend ReadOnly Property Yoho_YJcodeColumn() As DataColumn
        Get
            ' Indexing a row with a DataColumn, as in row(table.Yoho_YJcodeColumn), avoids a name
            ' lookup on each access and cannot pick a wrong column through a typo in a string.
            Return m_Yoho_YJcodeColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_sikkan_codeColumn() As DataColumn
        Get
            Return m_Yoho_sikkan_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_ryoho_kubunColumn() As DataColumn
        Get
            Return m_Yoho_ryoho_kubunColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_ryoho_codeColumn() As DataColumn
        Get
            Return m_Yoho_ryoho_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_nenrei_taiju_menseki_kubunColumn() As DataColumn
        Get
            Return m_Yoho_nenrei_taiju_menseki_kubunColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_nenrei_kubun_codeColumn() As DataColumn
        Get
            Return m_Yoho_nenrei_kubun_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_taiju_keisuColumn() As DataColumn
        Get
            Return m_Yoho_taiju_keisuColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_taihyomenseki_keisuColumn() As DataColumn
        Get
            Return m_Yoho_taihyomenseki_keisuColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_taihyomenseki_taniColumn() As DataColumn
        Get
            Return m_Yoho_taihyomenseki_taniColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_toyoryo_kubunColumn() As DataColumn
        Get
            Return m_Yoho_toyoryo_kubunColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_toyokaisu_kubun_kagenColumn() As DataColumn
        Get
            Return m_Yoho_toyokaisu_kubun_kagenColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_toyokaisu_kubun_jogenColumn() As DataColumn
        Get
            Return m_Yoho_toyokaisu_kubun_jogenColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_toyokeiro1Column() As DataColumn
        Get
            Return m_Yoho_toyokeiro1Column
        End Get
    End Property

    Friend ReadOnly Property Yoho_toyokeiro2Column() As DataColumn
        Get
            Return m_Yoho_toyokeiro2Column
        End Get
    End Property

    Friend ReadOnly Property Yoho_toyokeiro3Column() As DataColumn
        Get
            Return m_Yoho_toyokeiro3Column
        End Get
    End Property

    Friend ReadOnly Property Yoho_toyokeiro4Column() As DataColumn
        Get
            Return m_Yoho_toyokeiro4Column
        End Get
    End Property

    Friend ReadOnly Property Yoho_toyokeiro5Column() As DataColumn
        Get
            Return m_Yoho_toyokeiro5Column
        End Get
    End Property

    Friend ReadOnly Property Yoho_toyokeiro6Column() As DataColumn
        Get
            Return m_Yoho_toyokeiro6Column
        End Get
    End Property

    Friend ReadOnly Property Yoho_toyokeiro7Column() As DataColumn
        Get
            Return m_Yoho_toyokeiro7Column
        End Get
    End Property

    Friend ReadOnly Property Yoho_toyotaniColumn() As DataColumn
        Get
            Return m_Yoho_toyotaniColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_toyosaishoyoryoColumn() As DataColumn
        Get
            Return m_Yoho_toyosaishoyoryoColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_toyotujoyoryo_saishoColumn() As DataColumn
        Get
            Return m_Yoho_toyotujoyoryo_saishoColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_toyotujoyoryo_saidaiColumn() As DataColumn
        Get
            Return m_Yoho_toyotujoyoryo_saidaiColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_toyosaidaiyoryoColumn() As DataColumn
        Get
            Return m_Yoho_toyosaidaiyoryoColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_toyoshokiryo_saishoColumn() As DataColumn
        Get
            Return m_Yoho_toyoshokiryo_saishoColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_toyoshokiryo_saidaiColumn() As DataColumn
        Get
            Return m_Yoho_toyoshokiryo_saidaiColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_toyoijiryo_saishoColumn() As DataColumn
        Get
            Return m_Yoho_toyoijiryo_saishoColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_toyoijiryo_saidaiColumn() As DataColumn
        Get
            Return m_Yoho_toyoijiryo_saidaiColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_toyotani_szColumn() As DataColumn
        Get
            Return m_Yoho_toyotani_szColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_toyosaishoyoryo_szColumn() As DataColumn
        Get
            Return m_Yoho_toyosaishoyoryo_szColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_toyotujoyoryo_saisho_szColumn() As DataColumn
        Get
            Return m_Yoho_toyotujoyoryo_saisho_szColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_toyotujoyoryo_saidai_szColumn() As DataColumn
        Get
            Return m_Yoho_toyotujoyoryo_saidai_szColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_toyosaidaiyoryo_szColumn() As DataColumn
        Get
            Return m_Yoho_toyosaidaiyoryo_szColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_toyoshokiryo_saisho_szColumn() As DataColumn
        Get
            Return m_Yoho_toyoshokiryo_saisho_szColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_toyoshokiryo_saidai_szColumn() As DataColumn
        Get
            Return m_Yoho_toyoshokiryo_saidai_szColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_toyoijiryo_saisho_szColumn() As DataColumn
        Get
            Return m_Yoho_toyoijiryo_saisho_szColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_toyoijiryo_saidai_szColumn() As DataColumn
        Get
            Return m_Yoho_toyoijiryo_saidai_szColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_mujokentoyoryo_jogen_kubunColumn() As DataColumn
        Get
            Return m_Yoho_mujokentoyoryo_jogen_kubunColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_mujokentoyoryo_jogenColumn() As DataColumn
        Get
            Return m_Yoho_mujokentoyoryo_jogenColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_mujokentoyoryo_jogen_szColumn() As DataColumn
        Get
            Return m_Yoho_mujokentoyoryo_jogen_szColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_mujokentoyoryo__tani_kubunColumn() As DataColumn
        Get
            ' The accessor name keeps the double underscore of its field and column, so callers
            ' must spell it the same way.
            Return m_Yoho_mujokentoyoryo__tani_kubunColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_tujo_toyakunisu_jogenColumn() As DataColumn
        Get
            Return m_Yoho_tujo_toyakunisu_jogenColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_tujo_toyakunisu_kagenColumn() As DataColumn
        Get
            Return m_Yoho_tujo_toyakunisu_kagenColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_toyakunisu_jogenColumn() As DataColumn
        Get
            Return m_Yoho_toyakunisu_jogenColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_kyuyaku_nissu_kagenColumn() As DataColumn
        Get
            Return m_Yoho_kyuyaku_nissu_kagenColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_toyaku_kur_saishoColumn() As DataColumn
        Get
            Return m_Yoho_toyaku_kur_saishoColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_toyaku_kur_saidaiColumn() As DataColumn
        Get
            Return m_Yoho_toyaku_kur_saidaiColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_toyosokudo_kubunColumn() As DataColumn
        Get
            Return m_Yoho_toyosokudo_kubunColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_toyosokudo_jikan_keisuColumn() As DataColumn
        Get
            Return m_Yoho_toyosokudo_jikan_keisuColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_toyosokudo_jikan_keisu_taniColumn() As DataColumn
        Get
            Return m_Yoho_toyosokudo_jikan_keisu_taniColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_toyosokudo_taiju_keisuColumn() As DataColumn
        Get
            Return m_Yoho_toyosokudo_taiju_keisuColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_toyosokudo_taiju_keisu_taniColumn() As DataColumn
        Get
            Return m_Yoho_toyosokudo_taiju_keisu_taniColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_toyosokudo_taihyomenseki_keisuColumn() As DataColumn
        Get
            Return m_Yoho_toyosokudo_taihyomenseki_keisuColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_toyosokudo_taihyomenseki_keisu_taniColumn() As DataColumn
        Get
            Return m_Yoho_toyosokudo_taihyomenseki_keisu_taniColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_tazai_heiyo_kubunColumn() As DataColumn
        Get
            Return m_Yoho_tazai_heiyo_kubunColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_tazai_heiyo_code1Column() As DataColumn
        Get
            Return m_Yoho_tazai_heiyo_code1Column
        End Get
    End Property

    Friend ReadOnly Property Yoho_tazai_heiyo_code2Column() As DataColumn
        Get
            Return m_Yoho_tazai_heiyo_code2Column
        End Get
    End Property

    Friend ReadOnly Property Yoho_tazai_heiyo_code3Column() As DataColumn
        Get
            Return m_Yoho_tazai_heiyo_code3Column
        End Get
    End Property

    Friend ReadOnly Property Yoho_tekigizogen_kubunColumn() As DataColumn
        Get
            Return m_Yoho_tekigizogen_kubunColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_setumeiColumn() As DataColumn
        Get
            Return m_Yoho_setumeiColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_bikouColumn() As DataColumn
        Get
            Return m_Yoho_bikouColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_kaitonichi_flagColumn() As DataColumn
        Get
            Return m_Yoho_kaitonichi_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_yobi_flagColumn() As DataColumn
        Get
            Return m_Yoho_yobi_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Base_idColumn() As DataColumn
        Get
            ' An unset Base_id reads back as DBNull.Value, not 0, so a caller must check IsNull
            ' before converting the value to Integer.
            Return m_Base_idColumn
        End Get
    End Property

    Friend ReadOnly Property Create_dateColumn() As DataColumn
        Get
            ' Values read through this column come back boxed as Date. A string assigned to it is
            ' converted, and text that cannot be converted raises an exception on assignment.
            Return m_Create_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Create_user_idColumn() As DataColumn
        Get
            Return m_Create_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Update_dateColumn() As DataColumn
        Get
            Return m_Update_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Update_user_idColumn() As DataColumn
        Get
            Return m_Update_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Data_stateColumn() As DataColumn
        Get
            ' Values read through this column are the DataState enum, boxed as Object. CType to
            ' DataState unboxes them, while a direct cast to Integer fails.
            Return m_Data_stateColumn
        End Get
    End Property
#End Region

#Region "  メソッド  "
    ''' <summary>
    ''' The row must come from this table's NewRow or NewYohoyoryo_allRow, because a row created by
    ''' another table is rejected by Rows.Add. Any column with AllowDBNull = False that is still
    ''' DBNull makes the add fail with NoNullAllowedException. Those columns are
    ''' Yoho_kaitonichi_flag, Yoho_yobi_flag, Create_date, Create_user_id, Update_date,
    ''' Update_user_id and Data_state.
    ''' </summary>
    Public Sub AddYohoyoryo_allRow(ByVal row As Yohoyoryo_allRow)
        ' A row that already belongs to this table, or that was created by another table, makes
        ' Rows.Add throw. On success the row state becomes Added, and RowChanging and RowChanged
        ' run through the overrides below.
        Rows.Add(row)
    End Sub

    Public Function FindByPrimaryKey() As Yohoyoryo_allRow
        Return CType(Rows.Find(New Object() {}), Yohoyoryo_allRow)
    End Function

    ''' <summary>
    ''' Returns the plain DataRowCollection enumerator, so For Each gets values typed as Object or
    ''' DataRow. Each element can be cast to Yohoyoryo_allRow. Adding or removing rows while
    ''' enumerating invalidates the enumerator.
    ''' </summary>
    Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        ' Rows are returned in collection order. The sequence includes rows marked Deleted but not
        ' yet accepted, and reading their current values inside the loop throws.
        Return Rows.GetEnumerator()
    End Function

    ''' <summary>
    ''' The base Clone copies the schema but not the data, and creates the new instance through
    ''' CreateInstance. InitVars then rebinds the column fields by name to the clone's columns.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        ' MyBase.Clone builds the new table through CreateInstance and gives it this table's
        ' schema but no rows. The result is already a Yohoyoryo_allTable, so the CType succeeds.
        Dim cln As Yohoyoryo_allTable = CType(MyBase.Clone(), Yohoyoryo_allTable)
        ' InitVars looks every column up again by name in the clone's own collection. Without this
        ' step the fields could keep referring to columns created earlier in the constructor, and
        ' the accessors would not match what the clone holds.
        cln.InitVars()
        ' The return type is DataTable because it overrides the base signature. Callers cast the
        ' result back to Yohoyoryo_allTable to use the typed members.
        Return cln
    End Function

    ''' <summary>
    ''' DataTable calls this when it needs a new table of the same kind, as in Clone and Copy.
    ''' Returning the typed class means the result is a Yohoyoryo_allTable and has already run
    ''' InitClass.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        ' This uses the parameterless constructor, not New(table), so the new instance already has
        ' all 69 columns when the base code adds its schema copy.
        Return New Yohoyoryo_allTable()
    End Function

    ''' <summary>
    ''' Rebinds each column field by column name. The order of these lines does not matter. A name
    ''' missing from Columns leaves that field as Nothing rather than throwing, so a renamed column
    ''' only shows up later as a Nothing column reference. Every name here must match the name given
    ''' in InitClass.
    ''' </summary>
    Friend Sub InitVars()
        ' Columns(name) searches only this instance's collection. After Clone, every field
        ' therefore points into the clone and not into the source table.
        m_Yoho_YJcodeColumn = MyBase.Columns("Yoho_YJcode")
        m_Yoho_sikkan_codeColumn = MyBase.Columns("Yoho_sikkan_code")
        m_Yoho_ryoho_kubunColumn = MyBase.Columns("Yoho_ryoho_kubun")
        m_Yoho_ryoho_codeColumn = MyBase.Columns("Yoho_ryoho_code")
        m_Yoho_nenrei_taiju_menseki_kubunColumn = MyBase.Columns("Yoho_nenrei_taiju_menseki_kubun")
        m_Yoho_nenrei_kubun_codeColumn = MyBase.Columns("Yoho_nenrei_kubun_code")
        m_Yoho_taiju_keisuColumn = MyBase.Columns("Yoho_taiju_keisu")
        m_Yoho_taihyomenseki_keisuColumn = MyBase.Columns("Yoho_taihyomenseki_keisu")
        m_Yoho_taihyomenseki_taniColumn = MyBase.Columns("Yoho_taihyomenseki_tani")
        m_Yoho_toyoryo_kubunColumn = MyBase.Columns("Yoho_toyoryo_kubun")
        m_Yoho_toyokaisu_kubun_kagenColumn = MyBase.Columns("Yoho_toyokaisu_kubun_kagen")
        m_Yoho_toyokaisu_kubun_jogenColumn = MyBase.Columns("Yoho_toyokaisu_kubun_jogen")
        m_Yoho_toyokeiro1Column = MyBase.Columns("Yoho_toyokeiro1")
        m_Yoho_toyokeiro2Column = MyBase.Columns("Yoho_toyokeiro2")
        m_Yoho_toyokeiro3Column = MyBase.Columns("Yoho_toyokeiro3")
        m_Yoho_toyokeiro4Column = MyBase.Columns("Yoho_toyokeiro4")
        m_Yoho_toyokeiro5Column = MyBase.Columns("Yoho_toyokeiro5")
        m_Yoho_toyokeiro6Column = MyBase.Columns("Yoho_toyokeiro6")
        m_Yoho_toyokeiro7Column = MyBase.Columns("Yoho_toyokeiro7")
        m_Yoho_toyotaniColumn = MyBase.Columns("Yoho_toyotani")
        m_Yoho_toyosaishoyoryoColumn = MyBase.Columns("Yoho_toyosaishoyoryo")
        m_Yoho_toyotujoyoryo_saishoColumn = MyBase.Columns("Yoho_toyotujoyoryo_saisho")
        m_Yoho_toyotujoyoryo_saidaiColumn = MyBase.Columns("Yoho_toyotujoyoryo_saidai")
        m_Yoho_toyosaidaiyoryoColumn = MyBase.Columns("Yoho_toyosaidaiyoryo")
        m_Yoho_toyoshokiryo_saishoColumn = MyBase.Columns("Yoho_toyoshokiryo_saisho")
        m_Yoho_toyoshokiryo_saidaiColumn = MyBase.Columns("Yoho_toyoshokiryo_saidai")
        m_Yoho_toyoijiryo_saishoColumn = MyBase.Columns("Yoho_toyoijiryo_saisho")
        m_Yoho_toyoijiryo_saidaiColumn = MyBase.Columns("Yoho_toyoijiryo_saidai")
        m_Yoho_toyotani_szColumn = MyBase.Columns("Yoho_toyotani_sz")
        m_Yoho_toyosaishoyoryo_szColumn = MyBase.Columns("Yoho_toyosaishoyoryo_sz")
        m_Yoho_toyotujoyoryo_saisho_szColumn = MyBase.Columns("Yoho_toyotujoyoryo_saisho_sz")
        m_Yoho_toyotujoyoryo_saidai_szColumn = MyBase.Columns("Yoho_toyotujoyoryo_saidai_sz")
        m_Yoho_toyosaidaiyoryo_szColumn = MyBase.Columns("Yoho_toyosaidaiyoryo_sz")
        m_Yoho_toyoshokiryo_saisho_szColumn = MyBase.Columns("Yoho_toyoshokiryo_saisho_sz")
        m_Yoho_toyoshokiryo_saidai_szColumn = MyBase.Columns("Yoho_toyoshokiryo_saidai_sz")
        m_Yoho_toyoijiryo_saisho_szColumn = MyBase.Columns("Yoho_toyoijiryo_saisho_sz")
        m_Yoho_toyoijiryo_saidai_szColumn = MyBase.Columns("Yoho_toyoijiryo_saidai_sz")
        m_Yoho_mujokentoyoryo_jogen_kubunColumn = MyBase.Columns("Yoho_mujokentoyoryo_jogen_kubun")
        m_Yoho_mujokentoyoryo_jogenColumn = MyBase.Columns("Yoho_mujokentoyoryo_jogen")
        m_Yoho_mujokentoyoryo_jogen_szColumn = MyBase.Columns("Yoho_mujokentoyoryo_jogen_sz")
        ' The lookup must match the column name created in InitClass. One underscore fewer finds
        ' nothing and leaves this field as Nothing.
        m_Yoho_mujokentoyoryo__tani_kubunColumn = MyBase.Columns("Yoho_mujokentoyoryo__tani_kubun")
        m_Yoho_tujo_toyakunisu_jogenColumn = MyBase.Columns("Yoho_tujo_toyakunisu_jogen")
        m_Yoho_tujo_toyakunisu_kagenColumn = MyBase.Columns("Yoho_tujo_toyakunisu_kagen")
        m_Yoho_toyakunisu_jogenColumn = MyBase.Columns("Yoho_toyakunisu_jogen")
        m_Yoho_kyuyaku_nissu_kagenColumn = MyBase.Columns("Yoho_kyuyaku_nissu_kagen")
        m_Yoho_toyaku_kur_saishoColumn = MyBase.Columns("Yoho_toyaku_kur_saisho")
        m_Yoho_toyaku_kur_saidaiColumn = MyBase.Columns("Yoho_toyaku_kur_saidai")
        m_Yoho_toyosokudo_kubunColumn = MyBase.Columns("Yoho_toyosokudo_kubun")
        m_Yoho_toyosokudo_jikan_keisuColumn = MyBase.Columns("Yoho_toyosokudo_jikan_keisu")
        m_Yoho_toyosokudo_jikan_keisu_taniColumn = MyBase.Columns("Yoho_toyosokudo_jikan_keisu_tani")
        m_Yoho_toyosokudo_taiju_keisuColumn = MyBase.Columns("Yoho_toyosokudo_taiju_keisu")
        m_Yoho_toyosokudo_taiju_keisu_taniColumn = MyBase.Columns("Yoho_toyosokudo_taiju_keisu_tani")
        m_Yoho_toyosokudo_taihyomenseki_keisuColumn = MyBase.Columns("Yoho_toyosokudo_taihyomenseki_keisu")
        m_Yoho_toyosokudo_taihyomenseki_keisu_taniColumn = MyBase.Columns("Yoho_toyosokudo_taihyomenseki_keisu_tani")
        m_Yoho_tazai_heiyo_kubunColumn = MyBase.Columns("Yoho_tazai_heiyo_kubun")
        m_Yoho_tazai_heiyo_code1Column = MyBase.Columns("Yoho_tazai_heiyo_code1")
        m_Yoho_tazai_heiyo_code2Column = MyBase.Columns("Yoho_tazai_heiyo_code2")
        m_Yoho_tazai_heiyo_code3Column = MyBase.Columns("Yoho_tazai_heiyo_code3")
        m_Yoho_tekigizogen_kubunColumn = MyBase.Columns("Yoho_tekigizogen_kubun")
        m_Yoho_setumeiColumn = MyBase.Columns("Yoho_setumei")
        m_Yoho_bikouColumn = MyBase.Columns("Yoho_bikou")
        ' AllowDBNull lives on the column itself, so the non-nullable rule still holds if this
        ' lookup fails. Only code that reads through the accessor would then get Nothing.
        m_Yoho_kaitonichi_flagColumn = MyBase.Columns("Yoho_kaitonichi_flag")
        m_Yoho_yobi_flagColumn = MyBase.Columns("Yoho_yobi_flag")
        m_Base_idColumn = MyBase.Columns("Base_id")
        m_Create_dateColumn = MyBase.Columns("Create_date")
        m_Create_user_idColumn = MyBase.Columns("Create_user_id")
        m_Update_dateColumn = MyBase.Columns("Update_date")
        m_Update_user_idColumn = MyBase.Columns("Update_user_id")
        ' After this line, all 69 fields refer to columns in this table, provided every name was
        ' present.
        m_Data_stateColumn = MyBase.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Defines the full schema. The order of the Columns.Add calls sets the column ordinals, which
    ''' ItemArray and positional indexing rely on. Inserting or moving a column shifts every later
    ''' ordinal.
    ''' </summary>
    Friend Sub InitClass()
        ' All Yoho_ columns are String, including those holding coefficients, minimums, maximums
        ' and counts. Any numeric comparison or arithmetic on them needs an explicit conversion by
        ' the caller.
        m_Yoho_YJcodeColumn = New DataColumn("Yoho_YJcode", GetType(String), Nothing, System.Data.MappingType.Element)
        ' Columns.Add assigns ordinals in call order, so this first column gets ordinal 0. Each
        ' later Add takes the next free ordinal, up to Data_state at 68.
        MyBase.Columns.Add(m_Yoho_YJcodeColumn)
        ' Nullable. A new row starts at DBNull here, and the row can be added without setting it.
        m_Yoho_YJcodeColumn.AllowDBNull = True
        ' Caption is set to the column name, so a bound grid shows these raw names as headers
        ' unless the grid overrides them.
        m_Yoho_YJcodeColumn.Caption = "Yoho_YJcode"
        ' Nothing as the expression makes this a stored column, not a computed one.
        ' MappingType.Element writes each value as a child element of the row when the table is
        ' serialized to XML.
        m_Yoho_sikkan_codeColumn = New DataColumn("Yoho_sikkan_code", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_sikkan_codeColumn)
        ' True is already the DataColumn default. Assigning it explicitly keeps the nullable block
        ' visibly separate from the columns set to False below.
        m_Yoho_sikkan_codeColumn.AllowDBNull = True
        m_Yoho_sikkan_codeColumn.Caption = "Yoho_sikkan_code"
        m_Yoho_ryoho_kubunColumn = New DataColumn("Yoho_ryoho_kubun", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_ryoho_kubunColumn)
        m_Yoho_ryoho_kubunColumn.AllowDBNull = True
        m_Yoho_ryoho_kubunColumn.Caption = "Yoho_ryoho_kubun"
        m_Yoho_ryoho_codeColumn = New DataColumn("Yoho_ryoho_code", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_ryoho_codeColumn)
        m_Yoho_ryoho_codeColumn.AllowDBNull = True
        m_Yoho_ryoho_codeColumn.Caption = "Yoho_ryoho_code"
        m_Yoho_nenrei_taiju_menseki_kubunColumn = New DataColumn("Yoho_nenrei_taiju_menseki_kubun", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_nenrei_taiju_menseki_kubunColumn)
        m_Yoho_nenrei_taiju_menseki_kubunColumn.AllowDBNull = True
        m_Yoho_nenrei_taiju_menseki_kubunColumn.Caption = "Yoho_nenrei_taiju_menseki_kubun"
        m_Yoho_nenrei_kubun_codeColumn = New DataColumn("Yoho_nenrei_kubun_code", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_nenrei_kubun_codeColumn)
        m_Yoho_nenrei_kubun_codeColumn.AllowDBNull = True
        m_Yoho_nenrei_kubun_codeColumn.Caption = "Yoho_nenrei_kubun_code"
        ' Because this is a String column, Select, Find and Sort compare the text. "1.5" and
        ' "1.50" are therefore different values, and "10" sorts before "9".
        m_Yoho_taiju_keisuColumn = New DataColumn("Yoho_taiju_keisu", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_taiju_keisuColumn)
        m_Yoho_taiju_keisuColumn.AllowDBNull = True
        m_Yoho_taiju_keisuColumn.Caption = "Yoho_taiju_keisu"
        m_Yoho_taihyomenseki_keisuColumn = New DataColumn("Yoho_taihyomenseki_keisu", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_taihyomenseki_keisuColumn)
        m_Yoho_taihyomenseki_keisuColumn.AllowDBNull = True
        m_Yoho_taihyomenseki_keisuColumn.Caption = "Yoho_taihyomenseki_keisu"
        m_Yoho_taihyomenseki_taniColumn = New DataColumn("Yoho_taihyomenseki_tani", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_taihyomenseki_taniColumn)
        m_Yoho_taihyomenseki_taniColumn.AllowDBNull = True
        m_Yoho_taihyomenseki_taniColumn.Caption = "Yoho_taihyomenseki_tani"
        m_Yoho_toyoryo_kubunColumn = New DataColumn("Yoho_toyoryo_kubun", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_toyoryo_kubunColumn)
        m_Yoho_toyoryo_kubunColumn.AllowDBNull = True
        m_Yoho_toyoryo_kubunColumn.Caption = "Yoho_toyoryo_kubun"
        m_Yoho_toyokaisu_kubun_kagenColumn = New DataColumn("Yoho_toyokaisu_kubun_kagen", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_toyokaisu_kubun_kagenColumn)
        m_Yoho_toyokaisu_kubun_kagenColumn.AllowDBNull = True
        m_Yoho_toyokaisu_kubun_kagenColumn.Caption = "Yoho_toyokaisu_kubun_kagen"
        m_Yoho_toyokaisu_kubun_jogenColumn = New DataColumn("Yoho_toyokaisu_kubun_jogen", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_toyokaisu_kubun_jogenColumn)
        m_Yoho_toyokaisu_kubun_jogenColumn.AllowDBNull = True
        m_Yoho_toyokaisu_kubun_jogenColumn.Caption = "Yoho_toyokaisu_kubun_jogen"
        m_Yoho_toyokeiro1Column = New DataColumn("Yoho_toyokeiro1", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_toyokeiro1Column)
        m_Yoho_toyokeiro1Column.AllowDBNull = True
        m_Yoho_toyokeiro1Column.Caption = "Yoho_toyokeiro1"
        m_Yoho_toyokeiro2Column = New DataColumn("Yoho_toyokeiro2", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_toyokeiro2Column)
        m_Yoho_toyokeiro2Column.AllowDBNull = True
        m_Yoho_toyokeiro2Column.Caption = "Yoho_toyokeiro2"
        m_Yoho_toyokeiro3Column = New DataColumn("Yoho_toyokeiro3", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_toyokeiro3Column)
        m_Yoho_toyokeiro3Column.AllowDBNull = True
        m_Yoho_toyokeiro3Column.Caption = "Yoho_toyokeiro3"
        m_Yoho_toyokeiro4Column = New DataColumn("Yoho_toyokeiro4", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_toyokeiro4Column)
        m_Yoho_toyokeiro4Column.AllowDBNull = True
        m_Yoho_toyokeiro4Column.Caption = "Yoho_toyokeiro4"
        m_Yoho_toyokeiro5Column = New DataColumn("Yoho_toyokeiro5", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_toyokeiro5Column)
        m_Yoho_toyokeiro5Column.AllowDBNull = True
        m_Yoho_toyokeiro5Column.Caption = "Yoho_toyokeiro5"
        m_Yoho_toyokeiro6Column = New DataColumn("Yoho_toyokeiro6", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_toyokeiro6Column)
        m_Yoho_toyokeiro6Column.AllowDBNull = True
        m_Yoho_toyokeiro6Column.Caption = "Yoho_toyokeiro6"
        m_Yoho_toyokeiro7Column = New DataColumn("Yoho_toyokeiro7", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_toyokeiro7Column)
        m_Yoho_toyokeiro7Column.AllowDBNull = True
        m_Yoho_toyokeiro7Column.Caption = "Yoho_toyokeiro7"
        ' String comparisons on this column and its neighbours follow the table's CaseSensitive
        ' and Locale settings, which the copy constructor may set.
        m_Yoho_toyotaniColumn = New DataColumn("Yoho_toyotani", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_toyotaniColumn)
        m_Yoho_toyotaniColumn.AllowDBNull = True
        m_Yoho_toyotaniColumn.Caption = "Yoho_toyotani"
        m_Yoho_toyosaishoyoryoColumn = New DataColumn("Yoho_toyosaishoyoryo", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_toyosaishoyoryoColumn)
        m_Yoho_toyosaishoyoryoColumn.AllowDBNull = True
        m_Yoho_toyosaishoyoryoColumn.Caption = "Yoho_toyosaishoyoryo"
        m_Yoho_toyotujoyoryo_saishoColumn = New DataColumn("Yoho_toyotujoyoryo_saisho", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_toyotujoyoryo_saishoColumn)
        m_Yoho_toyotujoyoryo_saishoColumn.AllowDBNull = True
        m_Yoho_toyotujoyoryo_saishoColumn.Caption = "Yoho_toyotujoyoryo_saisho"
        m_Yoho_toyotujoyoryo_saidaiColumn = New DataColumn("Yoho_toyotujoyoryo_saidai", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_toyotujoyoryo_saidaiColumn)
        m_Yoho_toyotujoyoryo_saidaiColumn.AllowDBNull = True
        m_Yoho_toyotujoyoryo_saidaiColumn.Caption = "Yoho_toyotujoyoryo_saidai"
        m_Yoho_toyosaidaiyoryoColumn = New DataColumn("Yoho_toyosaidaiyoryo", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_toyosaidaiyoryoColumn)
        m_Yoho_toyosaidaiyoryoColumn.AllowDBNull = True
        m_Yoho_toyosaidaiyoryoColumn.Caption = "Yoho_toyosaidaiyoryo"
        m_Yoho_toyoshokiryo_saishoColumn = New DataColumn("Yoho_toyoshokiryo_saisho", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_toyoshokiryo_saishoColumn)
        m_Yoho_toyoshokiryo_saishoColumn.AllowDBNull = True
        m_Yoho_toyoshokiryo_saishoColumn.Caption = "Yoho_toyoshokiryo_saisho"
        m_Yoho_toyoshokiryo_saidaiColumn = New DataColumn("Yoho_toyoshokiryo_saidai", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_toyoshokiryo_saidaiColumn)
        m_Yoho_toyoshokiryo_saidaiColumn.AllowDBNull = True
        m_Yoho_toyoshokiryo_saidaiColumn.Caption = "Yoho_toyoshokiryo_saidai"
        m_Yoho_toyoijiryo_saishoColumn = New DataColumn("Yoho_toyoijiryo_saisho", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_toyoijiryo_saishoColumn)
        m_Yoho_toyoijiryo_saishoColumn.AllowDBNull = True
        m_Yoho_toyoijiryo_saishoColumn.Caption = "Yoho_toyoijiryo_saisho"
        m_Yoho_toyoijiryo_saidaiColumn = New DataColumn("Yoho_toyoijiryo_saidai", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_toyoijiryo_saidaiColumn)
        m_Yoho_toyoijiryo_saidaiColumn.AllowDBNull = True
        m_Yoho_toyoijiryo_saidaiColumn.Caption = "Yoho_toyoijiryo_saidai"
        ' Added right after Yoho_toyoijiryo_saidai, so it lands on ordinal 28. Inserting a column
        ' anywhere between the two nine-column blocks would change the offset between each stem
        ' and its _sz form.
        m_Yoho_toyotani_szColumn = New DataColumn("Yoho_toyotani_sz", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_toyotani_szColumn)
        m_Yoho_toyotani_szColumn.AllowDBNull = True
        m_Yoho_toyotani_szColumn.Caption = "Yoho_toyotani_sz"
        m_Yoho_toyosaishoyoryo_szColumn = New DataColumn("Yoho_toyosaishoyoryo_sz", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_toyosaishoyoryo_szColumn)
        m_Yoho_toyosaishoyoryo_szColumn.AllowDBNull = True
        m_Yoho_toyosaishoyoryo_szColumn.Caption = "Yoho_toyosaishoyoryo_sz"
        m_Yoho_toyotujoyoryo_saisho_szColumn = New DataColumn("Yoho_toyotujoyoryo_saisho_sz", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_toyotujoyoryo_saisho_szColumn)
        m_Yoho_toyotujoyoryo_saisho_szColumn.AllowDBNull = True
        m_Yoho_toyotujoyoryo_saisho_szColumn.Caption = "Yoho_toyotujoyoryo_saisho_sz"
        m_Yoho_toyotujoyoryo_saidai_szColumn = New DataColumn("Yoho_toyotujoyoryo_saidai_sz", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_toyotujoyoryo_saidai_szColumn)
        m_Yoho_toyotujoyoryo_saidai_szColumn.AllowDBNull = True
        m_Yoho_toyotujoyoryo_saidai_szColumn.Caption = "Yoho_toyotujoyoryo_saidai_sz"
        m_Yoho_toyosaidaiyoryo_szColumn = New DataColumn("Yoho_toyosaidaiyoryo_sz", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_toyosaidaiyoryo_szColumn)
        m_Yoho_toyosaidaiyoryo_szColumn.AllowDBNull = True
        m_Yoho_toyosaidaiyoryo_szColumn.Caption = "Yoho_toyosaidaiyoryo_sz"
        m_Yoho_toyoshokiryo_saisho_szColumn = New DataColumn("Yoho_toyoshokiryo_saisho_sz", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_toyoshokiryo_saisho_szColumn)
        m_Yoho_toyoshokiryo_saisho_szColumn.AllowDBNull = True
        m_Yoho_toyoshokiryo_saisho_szColumn.Caption = "Yoho_toyoshokiryo_saisho_sz"
        m_Yoho_toyoshokiryo_saidai_szColumn = New DataColumn("Yoho_toyoshokiryo_saidai_sz", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_toyoshokiryo_saidai_szColumn)
        m_Yoho_toyoshokiryo_saidai_szColumn.AllowDBNull = True
        m_Yoho_toyoshokiryo_saidai_szColumn.Caption = "Yoho_toyoshokiryo_saidai_sz"
        m_Yoho_toyoijiryo_saisho_szColumn = New DataColumn("Yoho_toyoijiryo_saisho_sz", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_toyoijiryo_saisho_szColumn)
        m_Yoho_toyoijiryo_saisho_szColumn.AllowDBNull = True
        m_Yoho_toyoijiryo_saisho_szColumn.Caption = "Yoho_toyoijiryo_saisho_sz"
        m_Yoho_toyoijiryo_saidai_szColumn = New DataColumn("Yoho_toyoijiryo_saidai_sz", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_toyoijiryo_saidai_szColumn)
        m_Yoho_toyoijiryo_saidai_szColumn.AllowDBNull = True
        m_Yoho_toyoijiryo_saidai_szColumn.Caption = "Yoho_toyoijiryo_saidai_sz"
        m_Yoho_mujokentoyoryo_jogen_kubunColumn = New DataColumn("Yoho_mujokentoyoryo_jogen_kubun", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_mujokentoyoryo_jogen_kubunColumn)
        m_Yoho_mujokentoyoryo_jogen_kubunColumn.AllowDBNull = True
        m_Yoho_mujokentoyoryo_jogen_kubunColumn.Caption = "Yoho_mujokentoyoryo_jogen_kubun"
        m_Yoho_mujokentoyoryo_jogenColumn = New DataColumn("Yoho_mujokentoyoryo_jogen", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_mujokentoyoryo_jogenColumn)
        m_Yoho_mujokentoyoryo_jogenColumn.AllowDBNull = True
        m_Yoho_mujokentoyoryo_jogenColumn.Caption = "Yoho_mujokentoyoryo_jogen"
        m_Yoho_mujokentoyoryo_jogen_szColumn = New DataColumn("Yoho_mujokentoyoryo_jogen_sz", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_mujokentoyoryo_jogen_szColumn)
        m_Yoho_mujokentoyoryo_jogen_szColumn.AllowDBNull = True
        m_Yoho_mujokentoyoryo_jogen_szColumn.Caption = "Yoho_mujokentoyoryo_jogen_sz"
        ' The column name and its caption both keep the double underscore. Anything that maps
        ' columns by name, such as a data adapter mapping, has to use this exact spelling.
        m_Yoho_mujokentoyoryo__tani_kubunColumn = New DataColumn("Yoho_mujokentoyoryo__tani_kubun", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_mujokentoyoryo__tani_kubunColumn)
        m_Yoho_mujokentoyoryo__tani_kubunColumn.AllowDBNull = True
        m_Yoho_mujokentoyoryo__tani_kubunColumn.Caption = "Yoho_mujokentoyoryo__tani_kubun"
        m_Yoho_tujo_toyakunisu_jogenColumn = New DataColumn("Yoho_tujo_toyakunisu_jogen", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_tujo_toyakunisu_jogenColumn)
        m_Yoho_tujo_toyakunisu_jogenColumn.AllowDBNull = True
        m_Yoho_tujo_toyakunisu_jogenColumn.Caption = "Yoho_tujo_toyakunisu_jogen"
        m_Yoho_tujo_toyakunisu_kagenColumn = New DataColumn("Yoho_tujo_toyakunisu_kagen", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_tujo_toyakunisu_kagenColumn)
        m_Yoho_tujo_toyakunisu_kagenColumn.AllowDBNull = True
        m_Yoho_tujo_toyakunisu_kagenColumn.Caption = "Yoho_tujo_toyakunisu_kagen"
        m_Yoho_toyakunisu_jogenColumn = New DataColumn("Yoho_toyakunisu_jogen", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_toyakunisu_jogenColumn)
        m_Yoho_toyakunisu_jogenColumn.AllowDBNull = True
        m_Yoho_toyakunisu_jogenColumn.Caption = "Yoho_toyakunisu_jogen"
        m_Yoho_kyuyaku_nissu_kagenColumn = New DataColumn("Yoho_kyuyaku_nissu_kagen", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_kyuyaku_nissu_kagenColumn)
        m_Yoho_kyuyaku_nissu_kagenColumn.AllowDBNull = True
        m_Yoho_kyuyaku_nissu_kagenColumn.Caption = "Yoho_kyuyaku_nissu_kagen"
        m_Yoho_toyaku_kur_saishoColumn = New DataColumn("Yoho_toyaku_kur_saisho", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_toyaku_kur_saishoColumn)
        m_Yoho_toyaku_kur_saishoColumn.AllowDBNull = True
        m_Yoho_toyaku_kur_saishoColumn.Caption = "Yoho_toyaku_kur_saisho"
        m_Yoho_toyaku_kur_saidaiColumn = New DataColumn("Yoho_toyaku_kur_saidai", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_toyaku_kur_saidaiColumn)
        m_Yoho_toyaku_kur_saidaiColumn.AllowDBNull = True
        m_Yoho_toyaku_kur_saidaiColumn.Caption = "Yoho_toyaku_kur_saidai"
        m_Yoho_toyosokudo_kubunColumn = New DataColumn("Yoho_toyosokudo_kubun", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_toyosokudo_kubunColumn)
        m_Yoho_toyosokudo_kubunColumn.AllowDBNull = True
        m_Yoho_toyosokudo_kubunColumn.Caption = "Yoho_toyosokudo_kubun"
        m_Yoho_toyosokudo_jikan_keisuColumn = New DataColumn("Yoho_toyosokudo_jikan_keisu", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_toyosokudo_jikan_keisuColumn)
        m_Yoho_toyosokudo_jikan_keisuColumn.AllowDBNull = True
        m_Yoho_toyosokudo_jikan_keisuColumn.Caption = "Yoho_toyosokudo_jikan_keisu"
        m_Yoho_toyosokudo_jikan_keisu_taniColumn = New DataColumn("Yoho_toyosokudo_jikan_keisu_tani", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_toyosokudo_jikan_keisu_taniColumn)
        m_Yoho_toyosokudo_jikan_keisu_taniColumn.AllowDBNull = True
        m_Yoho_toyosokudo_jikan_keisu_taniColumn.Caption = "Yoho_toyosokudo_jikan_keisu_tani"
        m_Yoho_toyosokudo_taiju_keisuColumn = New DataColumn("Yoho_toyosokudo_taiju_keisu", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_toyosokudo_taiju_keisuColumn)
        m_Yoho_toyosokudo_taiju_keisuColumn.AllowDBNull = True
        m_Yoho_toyosokudo_taiju_keisuColumn.Caption = "Yoho_toyosokudo_taiju_keisu"
        m_Yoho_toyosokudo_taiju_keisu_taniColumn = New DataColumn("Yoho_toyosokudo_taiju_keisu_tani", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_toyosokudo_taiju_keisu_taniColumn)
        m_Yoho_toyosokudo_taiju_keisu_taniColumn.AllowDBNull = True
        m_Yoho_toyosokudo_taiju_keisu_taniColumn.Caption = "Yoho_toyosokudo_taiju_keisu_tani"
        m_Yoho_toyosokudo_taihyomenseki_keisuColumn = New DataColumn("Yoho_toyosokudo_taihyomenseki_keisu", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_toyosokudo_taihyomenseki_keisuColumn)
        m_Yoho_toyosokudo_taihyomenseki_keisuColumn.AllowDBNull = True
        m_Yoho_toyosokudo_taihyomenseki_keisuColumn.Caption = "Yoho_toyosokudo_taihyomenseki_keisu"
        m_Yoho_toyosokudo_taihyomenseki_keisu_taniColumn = New DataColumn("Yoho_toyosokudo_taihyomenseki_keisu_tani", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_toyosokudo_taihyomenseki_keisu_taniColumn)
        m_Yoho_toyosokudo_taihyomenseki_keisu_taniColumn.AllowDBNull = True
        m_Yoho_toyosokudo_taihyomenseki_keisu_taniColumn.Caption = "Yoho_toyosokudo_taihyomenseki_keisu_tani"
        m_Yoho_tazai_heiyo_kubunColumn = New DataColumn("Yoho_tazai_heiyo_kubun", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_tazai_heiyo_kubunColumn)
        m_Yoho_tazai_heiyo_kubunColumn.AllowDBNull = True
        m_Yoho_tazai_heiyo_kubunColumn.Caption = "Yoho_tazai_heiyo_kubun"
        m_Yoho_tazai_heiyo_code1Column = New DataColumn("Yoho_tazai_heiyo_code1", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_tazai_heiyo_code1Column)
        m_Yoho_tazai_heiyo_code1Column.AllowDBNull = True
        m_Yoho_tazai_heiyo_code1Column.Caption = "Yoho_tazai_heiyo_code1"
        m_Yoho_tazai_heiyo_code2Column = New DataColumn("Yoho_tazai_heiyo_code2", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_tazai_heiyo_code2Column)
        m_Yoho_tazai_heiyo_code2Column.AllowDBNull = True
        m_Yoho_tazai_heiyo_code2Column.Caption = "Yoho_tazai_heiyo_code2"
        m_Yoho_tazai_heiyo_code3Column = New DataColumn("Yoho_tazai_heiyo_code3", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_tazai_heiyo_code3Column)
        m_Yoho_tazai_heiyo_code3Column.AllowDBNull = True
        m_Yoho_tazai_heiyo_code3Column.Caption = "Yoho_tazai_heiyo_code3"
        m_Yoho_tekigizogen_kubunColumn = New DataColumn("Yoho_tekigizogen_kubun", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_tekigizogen_kubunColumn)
        m_Yoho_tekigizogen_kubunColumn.AllowDBNull = True
        m_Yoho_tekigizogen_kubunColumn.Caption = "Yoho_tekigizogen_kubun"
        m_Yoho_setumeiColumn = New DataColumn("Yoho_setumei", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_setumeiColumn)
        m_Yoho_setumeiColumn.AllowDBNull = True
        m_Yoho_setumeiColumn.Caption = "Yoho_setumei"
        m_Yoho_bikouColumn = New DataColumn("Yoho_bikou", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_bikouColumn)
        m_Yoho_bikouColumn.AllowDBNull = True
        m_Yoho_bikouColumn.Caption = "Yoho_bikou"
        ' From this column onward, nullability differs. The two Yoho_ flags and every audit column
        ' except Base_id reject DBNull. A new row cannot be added until each of these is set.
        m_Yoho_kaitonichi_flagColumn = New DataColumn("Yoho_kaitonichi_flag", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_kaitonichi_flagColumn)
        ' AllowDBNull is set to False while the table is still empty. Making this change on a
        ' table that already held DBNull in this column would throw instead.
        m_Yoho_kaitonichi_flagColumn.AllowDBNull = False
        m_Yoho_kaitonichi_flagColumn.Caption = "Yoho_kaitonichi_flag"
        m_Yoho_yobi_flagColumn = New DataColumn("Yoho_yobi_flag", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yoho_yobi_flagColumn)
        m_Yoho_yobi_flagColumn.AllowDBNull = False
        m_Yoho_yobi_flagColumn.Caption = "Yoho_yobi_flag"
        ' Base_id is the only Integer column that may be DBNull.
        m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        ' Ordinal 63. A value such as "12" assigned to this Integer column is converted to 12,
        ' while "abc" throws on assignment.
        MyBase.Columns.Add(m_Base_idColumn)
        m_Base_idColumn.AllowDBNull = True
        m_Base_idColumn.Caption = "Base_id"
        ' Both audit dates are Date and non-nullable. They have no default value, so the caller
        ' must set them on every new row.
        m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        ' Ordinal 64. The nullability rule is checked when the row is added to the table, not when
        ' the detached row is created, so the row can be filled in any order before the add.
        MyBase.Columns.Add(m_Create_dateColumn)
        m_Create_dateColumn.AllowDBNull = False
        m_Create_dateColumn.Caption = "Create_date"
        ' User ids are Integer and non-nullable, on both the create and update side.
        m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        ' Ordinal 65. Like Base_id this is Integer, but unlike Base_id an unset value blocks the
        ' add.
        MyBase.Columns.Add(m_Create_user_idColumn)
        m_Create_user_idColumn.AllowDBNull = False
        m_Create_user_idColumn.Caption = "Create_user_id"
        m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Update_dateColumn)
        m_Update_dateColumn.AllowDBNull = False
        m_Update_dateColumn.Caption = "Update_date"
        m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        ' Ordinal 67, paired with Update_date at 66 in the same way as the create columns at 64
        ' and 65.
        MyBase.Columns.Add(m_Update_user_idColumn)
        m_Update_user_idColumn.AllowDBNull = False
        m_Update_user_idColumn.Caption = "Update_user_id"
        ' Typed as the DataState enum rather than as a number. Values assigned to this column must
        ' therefore be convertible to that enum type.
        m_Data_stateColumn = New DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        ' Ordinal 68, the last column. Positional code and ItemArray on this table cover ordinals
        ' 0 to 68, 69 values in all.
        MyBase.Columns.Add(m_Data_stateColumn)
        m_Data_stateColumn.AllowDBNull = False
        m_Data_stateColumn.Caption = "Data_state"
    End Sub

    ''' <summary>
    ''' Returns a detached row with every column at DBNull. It becomes part of the table only
    ''' through AddYohoyoryo_allRow(row). Until then, Count does not include it.
    ''' </summary>
    Public Function NewYohoyoryo_allRow() As Yohoyoryo_allRow
        ' Each call returns a new, independent row. A row that is never added leaves no trace in
        ' the table and does not change Count or the enumeration.
        Return CType(NewRow(), Yohoyoryo_allRow)
    End Function

    ''' <summary>
    ''' Makes NewRow produce Yohoyoryo_allRow instead of a plain DataRow. The casts in Item and
    ''' NewYohoyoryo_allRow depend on this.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        ' DataTable supplies the builder, and callers cannot create one. That is why rows for this
        ' table can only come from NewRow or NewYohoyoryo_allRow.
        Return New Yohoyoryo_allRow(builder)
    End Function

    ''' <summary>
    ''' Tells DataTable which row type to use when it builds row arrays, so arrays from calls such
    ''' as Select hold Yohoyoryo_allRow.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        ' The returned type must match the type NewRowFromBuilder creates, or arrays returned by
        ' Select could not hold the rows.
        Return GetType(Yohoyoryo_allRow)
    End Function

    ''' <summary>
    ''' Forwards to the base so that RowChanged handlers still run. Leaving out the base call would
    ''' stop the event from being raised.
    ''' </summary>
    Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
        ' Runs after a row has been added, changed or deleted. e.Action tells which, and e.Row
        ' already holds the new values.
        MyBase.OnRowChanged(e)
    End Sub

    ''' <summary>
    ''' Forwards to the base so that RowChanging handlers still run and can still cancel a change by
    ''' throwing.
    ''' </summary>
    Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
        ' Runs before the change is applied. A handler that throws here stops the change, so the
        ' row keeps its previous values.
        MyBase.OnRowChanging(e)
    End Sub

    ''' <summary>
    ''' Forwards to the base so that RowDeleted handlers still run.
    ''' </summary>
    Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
        ' By this point the row state is Deleted, so handlers can read e.Row values only through
        ' the Original version.
        MyBase.OnRowDeleted(e)
    End Sub

    ''' <summary>
    ''' Forwards to the base so that RowDeleting handlers still run.
    ''' </summary>
    Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
        ' Runs before the delete, while e.Row values can still be read normally.
        MyBase.OnRowDeleting(e)
    End Sub

    ''' <summary>
    ''' Removes the row from the collection outright, without marking it Deleted. The removal is not
    ''' visible to a later update against the database. A row that is not in this table causes an
    ''' exception.
    ''' </summary>
    Public Sub RemoveYohoyoryo_allRow(ByVal row As Yohoyoryo_allRow)
        ' After removal the row state is Detached. The same row object can be added to this table
        ' again with AddYohoyoryo_allRow(row).
        Rows.Remove(row)
    End Sub

    Public Function AddYohoyoryo_allRow() As Yohoyoryo_allRow
        Dim rowYohoyoryo_allRow As Yohoyoryo_allRow = CType(NewRow(), Yohoyoryo_allRow)
        rowYohoyoryo_allRow.ItemArray = New Object() {0}
        Rows.Add(rowYohoyoryo_allRow)
        Return rowYohoyoryo_allRow
    End Function
#End Region

End Class

End Namespace
