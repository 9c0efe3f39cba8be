' Wraps one record of a DiseaseTable as a strongly typed row, so callers read and write each
' column through a named property instead of indexing by column object and casting by hand. The
' constructor caches the owning table once. Every property, null test and null setter then reaches
' its column through that cached reference. Getters convert whatever the base row holds to the
' property's type, so a column holding DBNull must be checked with its matching Is...ColumnNull
' function before reading, and emptied with its Set...ColumnNull method rather than through the
' typed setter.
Imports FENDAZA.Common.Enums

Namespace Schema
    ''' <summary>
    ''' DebuggerStepThrough tells the debugger to step over these accessors instead of into them.
    ''' When stepping through calling code, a failing cast inside a getter surfaces at the caller's
    ''' line, not here.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class DiseaseRow
        Inherits DataRow

        ''' <summary>
        ''' Typed reference to the owning table, assigned once in the constructor and never
        ''' reassigned. Each accessor uses it to reach a DataColumn object directly, which avoids a
        ''' name lookup on every access and ties each row to the table it was built for.
        ''' </summary>
        Private m_DiseaseTable As DiseaseTable

        ''' <summary>
        ''' Friend limits construction to code in this assembly. The DataRowBuilder carries the
        ''' internal row data that the base DataRow needs, so this is not a constructor to call with
        ''' an arbitrary builder.
        ''' </summary>
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The cast runs once, after the base constructor has attached the row to its table. If
            ' that table is not a DiseaseTable, CType throws InvalidCastException here and no row
            ' is produced. Every later member dereferences this field without a null check, so
            ' this line must stay after MyBase.New and must not be skipped.
            Me.m_DiseaseTable = CType((Me.Table), DiseaseTable)
        End Sub

        ''' <summary>
        ''' Like every getter below, reading takes the boxed value from the base row indexer and
        ''' converts it with CType. If the column holds DBNull, the conversion throws
        ''' InvalidCastException, so call IsHenkou_kbnColumnNull first whenever the column may be
        ''' empty.
        ''' </summary>
        Public Property Henkou_kbn() As String
            Get
                Return CType((Me(Me.m_DiseaseTable.Henkou_kbnColumn)), String)
            End Get
            Set(ByVal value As String)
                ' Writing through the base indexer lets the column check the value against its
                ' declared type and raise the table's column-changing and column-changed events.
                ' An attached row that was Unchanged moves to Modified. Every setter in this class
                ' goes through the same path, so they all share these effects.
                Me(Me.m_DiseaseTable.Henkou_kbnColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Master_kind is plain text. The row applies no allowed-value list to it, so any string
        ''' the column accepts is stored.
        ''' </summary>
        Public Property Master_kind() As String
            Get
                Return CType((Me(Me.m_DiseaseTable.Master_kindColumn)), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_DiseaseTable.Master_kindColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The row enforces no uniqueness on Disease_code. Any key or unique constraint lives on
        ''' the table's columns and is checked by the table when the value is written, not by this
        ''' property.
        ''' </summary>
        Public Property Disease_code() As String
            Get
                Return CType((Me(Me.m_DiseaseTable.Disease_codeColumn)), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_DiseaseTable.Disease_codeColumn) = value
            End Set
        End Property

        Public Property Ikosaki_code() As String
            Get
                Return CType((Me(Me.m_DiseaseTable.Ikosaki_codeColumn)), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_DiseaseTable.Ikosaki_codeColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Disease_name_keta is one of four Integer properties with the _keta suffix. An Integer
        ''' has no empty form, so a missing value can only be represented as DBNull, and reading it
        ''' then throws.
        ''' </summary>
        Public Property Disease_name_keta() As Integer
            Get
                ' CType from Object follows Visual Basic conversion rules rather than a strict
                ' unbox. For example, a boxed Long 5 reads as 5, and a boxed String "12" reads as
                ' 12. Text that is not numeric throws InvalidCastException.
                Return CType((Me(Me.m_DiseaseTable.Disease_name_ketaColumn)), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_DiseaseTable.Disease_name_ketaColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Disease_name is stored as given. No trimming or length check against any _keta value
        ''' happens in this row, so callers must keep related columns consistent themselves.
        ''' </summary>
        Public Property Disease_name() As String
            Get
                Return CType((Me(Me.m_DiseaseTable.Disease_nameColumn)), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_DiseaseTable.Disease_nameColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Same Integer pattern as Disease_name_keta. Check IsDisease_sname_ketaColumnNull before
        ''' reading if the value may be absent.
        ''' </summary>
        Public Property Disease_sname_keta() As Integer
            Get
                Return CType((Me(Me.m_DiseaseTable.Disease_sname_ketaColumn)), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_DiseaseTable.Disease_sname_ketaColumn) = value
            End Set
        End Property

        Public Property Disease_sname() As String
            Get
                Return CType((Me(Me.m_DiseaseTable.Disease_snameColumn)), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_DiseaseTable.Disease_snameColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer column with the same rules as the other _keta properties. The setter accepts any
        ''' Integer, including zero and negative values, because no range check is made here.
        ''' </summary>
        Public Property Disease_kananame_keta() As Integer
            Get
                Return CType((Me(Me.m_DiseaseTable.Disease_kananame_ketaColumn)), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_DiseaseTable.Disease_kananame_ketaColumn) = value
            End Set
        End Property

        Public Property Disease_kananame() As String
            Get
                Return CType((Me(Me.m_DiseaseTable.Disease_kananameColumn)), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_DiseaseTable.Disease_kananameColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Kanri_bango is text, so values such as "007" keep their leading zeros; nothing here
        ''' converts it to a number.
        ''' </summary>
        Public Property Kanri_bango() As String
            Get
                Return CType((Me(Me.m_DiseaseTable.Kanri_bangoColumn)), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_DiseaseTable.Kanri_bangoColumn) = value
            End Set
        End Property

        Public Property Kibun() As String
            Get
                Return CType((Me(Me.m_DiseaseTable.KibunColumn)), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_DiseaseTable.KibunColumn) = value
            End Set
        End Property

        Public Property Koukan_code() As String
            Get
                Return CType((Me(Me.m_DiseaseTable.Koukan_codeColumn)), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_DiseaseTable.Koukan_codeColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Icd101 and Icd102 are read and written as plain text. No format check is made here, so
        ''' any validation of these codes must happen in the caller or through the column's
        ''' constraints.
        ''' </summary>
        Public Property Icd101() As String
            Get
                Return CType((Me(Me.m_DiseaseTable.Icd101Column)), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_DiseaseTable.Icd101Column) = value
            End Set
        End Property

        Public Property Icd102() As String
            Get
                Return CType((Me(Me.m_DiseaseTable.Icd102Column)), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_DiseaseTable.Icd102Column) = value
            End Set
        End Property

        ''' <summary>
        ''' Yobi1 through Yobi6 are six further String columns with no logic of their own. They
        ''' follow the same DBNull rule as every other text property.
        ''' </summary>
        Public Property Yobi1() As String
            Get
                Return CType((Me(Me.m_DiseaseTable.Yobi1Column)), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_DiseaseTable.Yobi1Column) = value
            End Set
        End Property

        Public Property Yobi2() As String
            Get
                Return CType((Me(Me.m_DiseaseTable.Yobi2Column)), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_DiseaseTable.Yobi2Column) = value
            End Set
        End Property

        Public Property Yobi3() As String
            Get
                Return CType((Me(Me.m_DiseaseTable.Yobi3Column)), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_DiseaseTable.Yobi3Column) = value
            End Set
        End Property

        ''' <summary>
        ''' Shiyokinshi_kbn, Hokenseikyugai_kbn and Tokuteitaisyo_kbn are typed String rather than
        ''' Boolean. The setters accept any text, and interpreting the value is left to callers.
        ''' </summary>
        Public Property Shiyokinshi_kbn() As String
            Get
                Return CType((Me(Me.m_DiseaseTable.Shiyokinshi_kbnColumn)), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_DiseaseTable.Shiyokinshi_kbnColumn) = value
            End Set
        End Property

        Public Property Hokenseikyugai_kbn() As String
            Get
                Return CType((Me(Me.m_DiseaseTable.Hokenseikyugai_kbnColumn)), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_DiseaseTable.Hokenseikyugai_kbnColumn) = value
            End Set
        End Property

        Public Property Tokuteitaisyo_kbn() As String
            Get
                Return CType((Me(Me.m_DiseaseTable.Tokuteitaisyo_kbnColumn)), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_DiseaseTable.Tokuteitaisyo_kbnColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Syusai_date, Henkou_date and Haishi_date are typed String, unlike Start_date and the
        ''' other Date properties below. Their content is not parsed here, so comparing two of them
        ''' is a text comparison. Ordinal ordering puts "9" after "10", so sorting or range checks
        ''' on these need the caller to parse the values first.
        ''' </summary>
        Public Property Syusai_date() As String
            Get
                Return CType((Me(Me.m_DiseaseTable.Syusai_dateColumn)), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_DiseaseTable.Syusai_dateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Same text-held rule as Syusai_date. An empty string and DBNull are different states:
        ''' only DBNull makes IsHenkou_dateColumnNull return True.
        ''' </summary>
        Public Property Henkou_date() As String
            Get
                Return CType((Me(Me.m_DiseaseTable.Henkou_dateColumn)), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_DiseaseTable.Henkou_dateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Text like the other two date-named String columns. Writing an empty string here does not
        ''' clear the column to DBNull; use SetHaishi_dateColumnNull for that.
        ''' </summary>
        Public Property Haishi_date() As String
            Get
                Return CType((Me(Me.m_DiseaseTable.Haishi_dateColumn)), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_DiseaseTable.Haishi_dateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' This property and the twelve other String properties ending in _henkou, through
        ''' Tokutei_kb_henkou, are separate columns. Writing one touches only its own column and
        ''' never updates a similarly named field.
        ''' </summary>
        Public Property Disease_name_henkou() As String
            Get
                Return CType((Me(Me.m_DiseaseTable.Disease_name_henkouColumn)), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_DiseaseTable.Disease_name_henkouColumn) = value
            End Set
        End Property

        Public Property Disease_sname_henkou() As String
            Get
                Return CType((Me(Me.m_DiseaseTable.Disease_sname_henkouColumn)), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_DiseaseTable.Disease_sname_henkouColumn) = value
            End Set
        End Property

        Public Property Disease_kananame_henkou() As String
            Get
                Return CType((Me(Me.m_DiseaseTable.Disease_kananame_henkouColumn)), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_DiseaseTable.Disease_kananame_henkouColumn) = value
            End Set
        End Property

        Public Property Kubun_henkou() As String
            Get
                Return CType((Me(Me.m_DiseaseTable.Kubun_henkouColumn)), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_DiseaseTable.Kubun_henkouColumn) = value
            End Set
        End Property

        Public Property Koukan_code_henkou() As String
            Get
                Return CType((Me(Me.m_DiseaseTable.Koukan_code_henkouColumn)), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_DiseaseTable.Koukan_code_henkouColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Independent of Icd101. Setting Icd101_henkou leaves Icd101 unchanged, and the reverse
        ''' also holds.
        ''' </summary>
        Public Property Icd101_henkou() As String
            Get
                Return CType((Me(Me.m_DiseaseTable.Icd101_henkouColumn)), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_DiseaseTable.Icd101_henkouColumn) = value
            End Set
        End Property

        Public Property Icd102_henkou() As String
            Get
                Return CType((Me(Me.m_DiseaseTable.Icd102_henkouColumn)), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_DiseaseTable.Icd102_henkouColumn) = value
            End Set
        End Property

        Public Property Shika_sname_henkou() As String
            Get
                Return CType((Me(Me.m_DiseaseTable.Shika_sname_henkouColumn)), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_DiseaseTable.Shika_sname_henkouColumn) = value
            End Set
        End Property

        Public Property Nanbyou_henkou() As String
            Get
                Return CType((Me(Me.m_DiseaseTable.Nanbyou_henkouColumn)), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_DiseaseTable.Nanbyou_henkouColumn) = value
            End Set
        End Property

        Public Property Shika_tokutei_henkou() As String
            Get
                Return CType((Me(Me.m_DiseaseTable.Shika_tokutei_henkouColumn)), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_DiseaseTable.Shika_tokutei_henkouColumn) = value
            End Set
        End Property

        Public Property Shiyokinshi_kb_henkou() As String
            Get
                Return CType((Me(Me.m_DiseaseTable.Shiyokinshi_kb_henkouColumn)), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_DiseaseTable.Shiyokinshi_kb_henkouColumn) = value
            End Set
        End Property

        Public Property Hokenseikyugai_kb_henkou() As String
            Get
                Return CType((Me(Me.m_DiseaseTable.Hokenseikyugai_kb_henkouColumn)), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_DiseaseTable.Hokenseikyugai_kb_henkouColumn) = value
            End Set
        End Property

        Public Property Tokutei_kb_henkou() As String
            Get
                Return CType((Me(Me.m_DiseaseTable.Tokutei_kb_henkouColumn)), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_DiseaseTable.Tokutei_kb_henkouColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Ikosaki_kanribango is its own column, distinct from Ikosaki_code and Kanri_bango.
        ''' Setting one of the three never changes the others.
        ''' </summary>
        Public Property Ikosaki_kanribango() As String
            Get
                Return CType((Me(Me.m_DiseaseTable.Ikosaki_kanribangoColumn)), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_DiseaseTable.Ikosaki_kanribangoColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Shika_sname is separate from Disease_sname and from Shika_sname_henkou. Each has its own
        ''' column, null test and null setter.
        ''' </summary>
        Public Property Shika_sname() As String
            Get
                Return CType((Me(Me.m_DiseaseTable.Shika_snameColumn)), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_DiseaseTable.Shika_snameColumn) = value
            End Set
        End Property

        Public Property Yobi4() As String
            Get
                Return CType((Me(Me.m_DiseaseTable.Yobi4Column)), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_DiseaseTable.Yobi4Column) = value
            End Set
        End Property

        Public Property Yobi5() As String
            Get
                Return CType((Me(Me.m_DiseaseTable.Yobi5Column)), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_DiseaseTable.Yobi5Column) = value
            End Set
        End Property

        ''' <summary>
        ''' The fourth Integer _keta property. Shika_sname_keta must be checked with
        ''' IsShika_sname_ketaColumnNull before reading when it may be empty.
        ''' </summary>
        Public Property Shika_sname_keta() As Integer
            Get
                Return CType((Me(Me.m_DiseaseTable.Shika_sname_ketaColumn)), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_DiseaseTable.Shika_sname_ketaColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Nanbyou_kbn and Shika_tokutei_kbn are text like the other _kbn properties, so any string
        ''' the column accepts can be stored.
        ''' </summary>
        Public Property Nanbyou_kbn() As String
            Get
                Return CType((Me(Me.m_DiseaseTable.Nanbyou_kbnColumn)), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_DiseaseTable.Nanbyou_kbnColumn) = value
            End Set
        End Property

        Public Property Shika_tokutei_kbn() As String
            Get
                Return CType((Me(Me.m_DiseaseTable.Shika_tokutei_kbnColumn)), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_DiseaseTable.Shika_tokutei_kbnColumn) = value
            End Set
        End Property

        Public Property Yobi6() As String
            Get
                Return CType((Me(Me.m_DiseaseTable.Yobi6Column)), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_DiseaseTable.Yobi6Column) = value
            End Set
        End Property

        ''' <summary>
        ''' User_flg is an Integer, not a Boolean like Hidden_flag. The setter accepts any Integer
        ''' value, and no mapping to True or False is applied here.
        ''' </summary>
        Public Property User_flg() As Integer
            Get
                Return CType((Me(Me.m_DiseaseTable.User_flgColumn)), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_DiseaseTable.User_flgColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Start_date is read as a Date. DBNull throws on read. A boxed String is converted using
        ''' the current culture, so the same text can read differently under different regional
        ''' settings.
        ''' </summary>
        Public Property Start_date() As Date
            Get
                Return CType((Me(Me.m_DiseaseTable.Start_dateColumn)), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_DiseaseTable.Start_dateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Nothing in this row keeps End_date on or after Start_date. Both setters accept any Date
        ''' independently, so any ordering rule must be checked by the caller before saving.
        ''' </summary>
        Public Property End_date() As Date
            Get
                Return CType((Me(Me.m_DiseaseTable.End_dateColumn)), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_DiseaseTable.End_dateColumn) = value
            End Set
        End Property

        Public Property Hidden_flag() As Boolean
            Get
                ' CType to Boolean converts numeric content: a boxed 1 reads as True and a boxed 0
                ' reads as False. DBNull throws like every other getter.
                Return CType((Me(Me.m_DiseaseTable.Hidden_flagColumn)), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_DiseaseTable.Hidden_flagColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Create_date and Create_user_id are only written when a caller sets them. This class
        ''' never fills these audit columns itself.
        ''' </summary>
        Public Property Create_date() As Date
            Get
                Return CType((Me(Me.m_DiseaseTable.Create_dateColumn)), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_DiseaseTable.Create_dateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer like the other id columns. A missing creator can only be represented as DBNull,
        ''' which Create_user_id cannot return, so test IsCreate_user_idColumnNull first.
        ''' </summary>
        Public Property Create_user_id() As Integer
            Get
                Return CType((Me(Me.m_DiseaseTable.Create_user_idColumn)), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_DiseaseTable.Create_user_idColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The row does not stamp Update_date or Update_user_id automatically. Changing other
        ''' properties leaves both as they were until a caller assigns them.
        ''' </summary>
        Public Property Update_date() As Date
            Get
                Return CType((Me(Me.m_DiseaseTable.Update_dateColumn)), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_DiseaseTable.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType((Me(Me.m_DiseaseTable.Update_user_idColumn)), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_DiseaseTable.Update_user_idColumn) = value
            End Set
        End Property

        Public Property Data_state() As DataState
            Get
                ' Converting Object to an enum does not check that the value is a defined member.
                ' For example, a stored 99 reads back as DataState 99 even if no member has that
                ' value, so code that switches on Data_state should handle unexpected values.
                Return CType((Me(Me.m_DiseaseTable.Data_stateColumn)), DataState)
            End Get
            Set(ByVal value As DataState)
                ' The enum value is passed to the base indexer as is. The column's declared
                ' DataType governs how it is converted and stored, and an incompatible type raises
                ' an exception there.
                Me(Me.m_DiseaseTable.Data_stateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Each Is...ColumnNull function defers to the base row's IsNull for one column and returns
        ''' True when its current value is DBNull. These functions are the guards to call before the
        ''' typed getters, which have no null handling of their own.
        ''' </summary>
        Public Function IsHenkou_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_DiseaseTable.Henkou_kbnColumn)
        End Function

        Public Function IsMaster_kindColumnNull() As Boolean
            Return Me.IsNull(Me.m_DiseaseTable.Master_kindColumn)
        End Function

        Public Function IsDisease_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_DiseaseTable.Disease_codeColumn)
        End Function

        Public Function IsIkosaki_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_DiseaseTable.Ikosaki_codeColumn)
        End Function

        ''' <summary>
        ''' This guard is essential before reading Disease_name_keta, because the Integer getter
        ''' cannot return an empty value and throws instead.
        ''' </summary>
        Public Function IsDisease_name_ketaColumnNull() As Boolean
            Return Me.IsNull(Me.m_DiseaseTable.Disease_name_ketaColumn)
        End Function

        Public Function IsDisease_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_DiseaseTable.Disease_nameColumn)
        End Function

        Public Function IsDisease_sname_ketaColumnNull() As Boolean
            Return Me.IsNull(Me.m_DiseaseTable.Disease_sname_ketaColumn)
        End Function

        Public Function IsDisease_snameColumnNull() As Boolean
            Return Me.IsNull(Me.m_DiseaseTable.Disease_snameColumn)
        End Function

        Public Function IsDisease_kananame_ketaColumnNull() As Boolean
            Return Me.IsNull(Me.m_DiseaseTable.Disease_kananame_ketaColumn)
        End Function

        ''' <summary>
        ''' Returns False for an empty string. Only a DBNull value counts as null here.
        ''' </summary>
        Public Function IsDisease_kananameColumnNull() As Boolean
            Return Me.IsNull(Me.m_DiseaseTable.Disease_kananameColumn)
        End Function

        Public Function IsKanri_bangoColumnNull() As Boolean
            Return Me.IsNull(Me.m_DiseaseTable.Kanri_bangoColumn)
        End Function

        Public Function IsKibunColumnNull() As Boolean
            Return Me.IsNull(Me.m_DiseaseTable.KibunColumn)
        End Function

        Public Function IsKoukan_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_DiseaseTable.Koukan_codeColumn)
        End Function

        Public Function IsIcd101ColumnNull() As Boolean
            Return Me.IsNull(Me.m_DiseaseTable.Icd101Column)
        End Function

        Public Function IsIcd102ColumnNull() As Boolean
            Return Me.IsNull(Me.m_DiseaseTable.Icd102Column)
        End Function

        Public Function IsYobi1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_DiseaseTable.Yobi1Column)
        End Function

        Public Function IsYobi2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_DiseaseTable.Yobi2Column)
        End Function

        Public Function IsYobi3ColumnNull() As Boolean
            Return Me.IsNull(Me.m_DiseaseTable.Yobi3Column)
        End Function

        Public Function IsShiyokinshi_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_DiseaseTable.Shiyokinshi_kbnColumn)
        End Function

        Public Function IsHokenseikyugai_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_DiseaseTable.Hokenseikyugai_kbnColumn)
        End Function

        Public Function IsTokuteitaisyo_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_DiseaseTable.Tokuteitaisyo_kbnColumn)
        End Function

        ''' <summary>
        ''' Syusai_date is text, so this returns False for any stored string, including one that is
        ''' not a valid date.
        ''' </summary>
        Public Function IsSyusai_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_DiseaseTable.Syusai_dateColumn)
        End Function

        Public Function IsHenkou_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_DiseaseTable.Henkou_dateColumn)
        End Function

        Public Function IsHaishi_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_DiseaseTable.Haishi_dateColumn)
        End Function

        Public Function IsDisease_name_henkouColumnNull() As Boolean
            Return Me.IsNull(Me.m_DiseaseTable.Disease_name_henkouColumn)
        End Function

        Public Function IsDisease_sname_henkouColumnNull() As Boolean
            Return Me.IsNull(Me.m_DiseaseTable.Disease_sname_henkouColumn)
        End Function

        Public Function IsDisease_kananame_henkouColumnNull() As Boolean
            Return Me.IsNull(Me.m_DiseaseTable.Disease_kananame_henkouColumn)
        End Function

        Public Function IsKubun_henkouColumnNull() As Boolean
            Return Me.IsNull(Me.m_DiseaseTable.Kubun_henkouColumn)
        End Function

        Public Function IsKoukan_code_henkouColumnNull() As Boolean
            Return Me.IsNull(Me.m_DiseaseTable.Koukan_code_henkouColumn)
        End Function

        Public Function IsIcd101_henkouColumnNull() As Boolean
            Return Me.IsNull(Me.m_DiseaseTable.Icd101_henkouColumn)
        End Function

        Public Function IsIcd102_henkouColumnNull() As Boolean
            Return Me.IsNull(Me.m_DiseaseTable.Icd102_henkouColumn)
        End Function

        Public Function IsShika_sname_henkouColumnNull() As Boolean
            Return Me.IsNull(Me.m_DiseaseTable.Shika_sname_henkouColumn)
        End Function

        Public Function IsNanbyou_henkouColumnNull() As Boolean
            Return Me.IsNull(Me.m_DiseaseTable.Nanbyou_henkouColumn)
        End Function

        Public Function IsShika_tokutei_henkouColumnNull() As Boolean
            Return Me.IsNull(Me.m_DiseaseTable.Shika_tokutei_henkouColumn)
        End Function

        Public Function IsShiyokinshi_kb_henkouColumnNull() As Boolean
            Return Me.IsNull(Me.m_DiseaseTable.Shiyokinshi_kb_henkouColumn)
        End Function

        Public Function IsHokenseikyugai_kb_henkouColumnNull() As Boolean
            Return Me.IsNull(Me.m_DiseaseTable.Hokenseikyugai_kb_henkouColumn)
        End Function

        Public Function IsTokutei_kb_henkouColumnNull() As Boolean
            Return Me.IsNull(Me.m_DiseaseTable.Tokutei_kb_henkouColumn)
        End Function

        Public Function IsIkosaki_kanribangoColumnNull() As Boolean
            Return Me.IsNull(Me.m_DiseaseTable.Ikosaki_kanribangoColumn)
        End Function

        Public Function IsShika_snameColumnNull() As Boolean
            Return Me.IsNull(Me.m_DiseaseTable.Shika_snameColumn)
        End Function

        Public Function IsYobi4ColumnNull() As Boolean
            Return Me.IsNull(Me.m_DiseaseTable.Yobi4Column)
        End Function

        Public Function IsYobi5ColumnNull() As Boolean
            Return Me.IsNull(Me.m_DiseaseTable.Yobi5Column)
        End Function

        Public Function IsShika_sname_ketaColumnNull() As Boolean
            Return Me.IsNull(Me.m_DiseaseTable.Shika_sname_ketaColumn)
        End Function

        Public Function IsNanbyou_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_DiseaseTable.Nanbyou_kbnColumn)
        End Function

        Public Function IsShika_tokutei_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_DiseaseTable.Shika_tokutei_kbnColumn)
        End Function

        Public Function IsYobi6ColumnNull() As Boolean
            Return Me.IsNull(Me.m_DiseaseTable.Yobi6Column)
        End Function

        ''' <summary>
        ''' Use this before reading User_flg or either user id column's getter whenever the record
        ''' may be partly filled.
        ''' </summary>
        Public Function IsUser_flgColumnNull() As Boolean
            Return Me.IsNull(Me.m_DiseaseTable.User_flgColumn)
        End Function

        ''' <summary>
        ''' Guards Start_date. A Date property has no empty value, so DBNull is the only way a
        ''' missing start is represented.
        ''' </summary>
        Public Function IsStart_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_DiseaseTable.Start_dateColumn)
        End Function

        Public Function IsEnd_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_DiseaseTable.End_dateColumn)
        End Function

        ''' <summary>
        ''' Returns True only for DBNull. A stored False is a real value and makes this return
        ''' False.
        ''' </summary>
        Public Function IsHidden_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_DiseaseTable.Hidden_flagColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_DiseaseTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_DiseaseTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_DiseaseTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_DiseaseTable.Update_user_idColumn)
        End Function

        ''' <summary>
        ''' Check this before reading Data_state. Reading a DBNull enum throws instead of yielding a
        ''' default member.
        ''' </summary>
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_DiseaseTable.Data_stateColumn)
        End Function

        ''' <summary>
        ''' Each Set...ColumnNull writes DBNull through the same indexer the setters use, so it
        ''' raises the same change events and row-state change. If the column does not allow nulls,
        ''' the base row rejects the write with an exception. Use these methods rather than the
        ''' typed setters, which cannot express a missing value for Integer, Date or Boolean
        ''' columns.
        ''' </summary>
        Public Sub SetHenkou_kbnColumnNull()
            Me(Me.m_DiseaseTable.Henkou_kbnColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMaster_kindColumnNull()
            Me(Me.m_DiseaseTable.Master_kindColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetDisease_codeColumnNull()
            Me(Me.m_DiseaseTable.Disease_codeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetIkosaki_codeColumnNull()
            Me(Me.m_DiseaseTable.Ikosaki_codeColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' This is the only way to empty an Integer _keta column. Setting the property to 0 stores
        ''' a real zero, not a null.
        ''' </summary>
        Public Sub SetDisease_name_ketaColumnNull()
            Me(Me.m_DiseaseTable.Disease_name_ketaColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' For example, after this call IsDisease_nameColumnNull returns True, and reading
        ''' Disease_name throws InvalidCastException until a new string is assigned.
        ''' </summary>
        Public Sub SetDisease_nameColumnNull()
            Me(Me.m_DiseaseTable.Disease_nameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetDisease_sname_ketaColumnNull()
            Me(Me.m_DiseaseTable.Disease_sname_ketaColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetDisease_snameColumnNull()
            Me(Me.m_DiseaseTable.Disease_snameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetDisease_kananame_ketaColumnNull()
            Me(Me.m_DiseaseTable.Disease_kananame_ketaColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetDisease_kananameColumnNull()
            Me(Me.m_DiseaseTable.Disease_kananameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetKanri_bangoColumnNull()
            Me(Me.m_DiseaseTable.Kanri_bangoColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetKibunColumnNull()
            Me(Me.m_DiseaseTable.KibunColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetKoukan_codeColumnNull()
            Me(Me.m_DiseaseTable.Koukan_codeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetIcd101ColumnNull()
            Me(Me.m_DiseaseTable.Icd101Column) = System.Convert.DBNull
        End Sub

        Public Sub SetIcd102ColumnNull()
            Me(Me.m_DiseaseTable.Icd102Column) = System.Convert.DBNull
        End Sub

        Public Sub SetYobi1ColumnNull()
            Me(Me.m_DiseaseTable.Yobi1Column) = System.Convert.DBNull
        End Sub

        Public Sub SetYobi2ColumnNull()
            Me(Me.m_DiseaseTable.Yobi2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetYobi3ColumnNull()
            Me(Me.m_DiseaseTable.Yobi3Column) = System.Convert.DBNull
        End Sub

        Public Sub SetShiyokinshi_kbnColumnNull()
            Me(Me.m_DiseaseTable.Shiyokinshi_kbnColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetHokenseikyugai_kbnColumnNull()
            Me(Me.m_DiseaseTable.Hokenseikyugai_kbnColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetTokuteitaisyo_kbnColumnNull()
            Me(Me.m_DiseaseTable.Tokuteitaisyo_kbnColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' This empties the text column. It differs from assigning an empty string, which
        ''' IsSyusai_dateColumnNull would report as not null.
        ''' </summary>
        Public Sub SetSyusai_dateColumnNull()
            Me(Me.m_DiseaseTable.Syusai_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetHenkou_dateColumnNull()
            Me(Me.m_DiseaseTable.Henkou_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetHaishi_dateColumnNull()
            Me(Me.m_DiseaseTable.Haishi_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetDisease_name_henkouColumnNull()
            Me(Me.m_DiseaseTable.Disease_name_henkouColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetDisease_sname_henkouColumnNull()
            Me(Me.m_DiseaseTable.Disease_sname_henkouColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetDisease_kananame_henkouColumnNull()
            Me(Me.m_DiseaseTable.Disease_kananame_henkouColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetKubun_henkouColumnNull()
            Me(Me.m_DiseaseTable.Kubun_henkouColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetKoukan_code_henkouColumnNull()
            Me(Me.m_DiseaseTable.Koukan_code_henkouColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetIcd101_henkouColumnNull()
            Me(Me.m_DiseaseTable.Icd101_henkouColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetIcd102_henkouColumnNull()
            Me(Me.m_DiseaseTable.Icd102_henkouColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetShika_sname_henkouColumnNull()
            Me(Me.m_DiseaseTable.Shika_sname_henkouColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetNanbyou_henkouColumnNull()
            Me(Me.m_DiseaseTable.Nanbyou_henkouColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetShika_tokutei_henkouColumnNull()
            Me(Me.m_DiseaseTable.Shika_tokutei_henkouColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetShiyokinshi_kb_henkouColumnNull()
            Me(Me.m_DiseaseTable.Shiyokinshi_kb_henkouColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetHokenseikyugai_kb_henkouColumnNull()
            Me(Me.m_DiseaseTable.Hokenseikyugai_kb_henkouColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetTokutei_kb_henkouColumnNull()
            Me(Me.m_DiseaseTable.Tokutei_kb_henkouColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetIkosaki_kanribangoColumnNull()
            Me(Me.m_DiseaseTable.Ikosaki_kanribangoColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetShika_snameColumnNull()
            Me(Me.m_DiseaseTable.Shika_snameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetYobi4ColumnNull()
            Me(Me.m_DiseaseTable.Yobi4Column) = System.Convert.DBNull
        End Sub

        Public Sub SetYobi5ColumnNull()
            Me(Me.m_DiseaseTable.Yobi5Column) = System.Convert.DBNull
        End Sub

        Public Sub SetShika_sname_ketaColumnNull()
            Me(Me.m_DiseaseTable.Shika_sname_ketaColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetNanbyou_kbnColumnNull()
            Me(Me.m_DiseaseTable.Nanbyou_kbnColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetShika_tokutei_kbnColumnNull()
            Me(Me.m_DiseaseTable.Shika_tokutei_kbnColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetYobi6ColumnNull()
            Me(Me.m_DiseaseTable.Yobi6Column) = System.Convert.DBNull
        End Sub

        Public Sub SetUser_flgColumnNull()
            Me(Me.m_DiseaseTable.User_flgColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' This is the only way to mark Start_date as absent. Assigning Date.MinValue or any other
        ''' Date stores a real value that IsStart_dateColumnNull reports as not null.
        ''' </summary>
        Public Sub SetStart_dateColumnNull()
            Me(Me.m_DiseaseTable.Start_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetEnd_dateColumnNull()
            Me(Me.m_DiseaseTable.End_dateColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' After this call, Hidden_flag reads throw rather than returning False. Code that treats a
        ''' missing flag as False must check IsHidden_flagColumnNull itself.
        ''' </summary>
        Public Sub SetHidden_flagColumnNull()
            Me(Me.m_DiseaseTable.Hidden_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_DiseaseTable.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_DiseaseTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_DiseaseTable.Update_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_DiseaseTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' After this call, IsData_stateColumnNull returns True and Data_state throws on read. No
        ''' default enum member is substituted; a later assignment through Data_state restores a
        ''' readable value.
        ''' </summary>
        Public Sub SetData_stateColumnNull()
            Me(Me.m_DiseaseTable.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class
End Namespace
