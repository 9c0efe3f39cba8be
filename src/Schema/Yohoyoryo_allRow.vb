Namespace Schema

''' <summary>
''' Represents strongly named DataRow class.
'''</summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Yohoyoryo_allRow
    Inherits System.Data.DataRow
    ''' <summary>
    ''' Cached once in the constructor so every accessor below reads columns through the typed table
    ''' without casting Me.Table again. It stays valid only while the row belongs to the table it
    ''' was built for.
    ''' </summary>
    Private m_Yohoyoryo_allTable As Yohoyoryo_allTable
    ''' <summary>
    ''' Friend, so rows of this type come from the table's own row-building path rather than being
    ''' created directly by callers.
    ''' </summary>
    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        ' The base constructor binds the row to the builder's table and record slot before the
        ' cast below can read Me.Table. Beyond that cached reference the typed class keeps no
        ' storage of its own, so every value the properties return lives in the table's column
        ' storage and is shared with any untyped access to the same row.
        MyBase.New(rb)
        ' Me.Table is already set by the builder when this runs. The cast throws
        ' InvalidCastException if the builder belongs to a table that is not a Yohoyoryo_allTable,
        ' so the row can never exist with this field unset.
        Me.m_Yohoyoryo_allTable = CType(Me.Table, Yohoyoryo_allTable)
    End Sub


    ''' <summary>
    ''' Every String property below follows the same pattern. The getter converts whatever the
    ''' column holds, and the setter writes through the DataRow indexer, so column validation and
    ''' change events apply.
    ''' </summary>
    Public Property Yoho_YJcode() As String
        Get
            ' A column holding DBNull makes this conversion throw InvalidCastException rather than
            ' return Nothing or an empty string. Check IsYoho_YJcodeColumnNull first when the
            ' field may be empty. Reading a row whose state is Deleted also throws.
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_YJcodeColumn), String)
        End Get
        Set(ByVal value As String)
            ' The write goes through the column's type conversion and the table's ColumnChanging
            ' and ColumnChanged events. It turns an Unchanged row into Modified, and between
            ' BeginEdit and EndEdit it is held as a proposed value.
            Me(Me.m_Yohoyoryo_allTable.Yoho_YJcodeColumn) = value
        End Set
    End Property


    ''' <summary>
    ''' Like every property here, it holds no copy of the value. A write made through the untyped
    ''' indexer with the same DataColumn is seen by this getter at once, and the reverse holds as
    ''' well.
    ''' </summary>
    Public Property Yoho_sikkan_code() As String
        Get
            ' CType from Object follows VB conversion rules, so a column whose DataType is not
            ' String still comes back as text. For example, a stored Integer 12 returns "12". Only
            ' DBNull, which has no String conversion, makes it throw.
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_sikkan_codeColumn), String)
        End Get
        Set(ByVal value As String)
            ' This setter neither trims nor measures the text. If the column sets a MaxLength, the
            ' column refuses a longer string with ArgumentException. At the default MaxLength of
            ' -1, any length is stored.
            Me(Me.m_Yohoyoryo_allTable.Yoho_sikkan_codeColumn) = value
        End Set
    End Property


    ''' <summary>
    ''' Each accessor reaches its column through the cached table field rather than by name. The
    ''' indexer still checks that the DataColumn belongs to this row's table and throws
    ''' ArgumentException if it does not.
    ''' </summary>
    Public Property Yoho_ryoho_kubun() As String
        Get
            ' The indexer reads the row's default version. Between BeginEdit and EndEdit this
            ' returns the proposed value just written, not the value last accepted; outside an
            ' edit it returns the current value.
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_ryoho_kubunColumn), String)
        End Get
        Set(ByVal value As String)
            ' CancelEdit throws away a value written here during an edit. Outside an edit the
            ' write becomes current at once, and RejectChanges can still bring back the original
            ' value until AcceptChanges is called.
            Me(Me.m_Yohoyoryo_allTable.Yoho_ryoho_kubunColumn) = value
        End Set
    End Property


    Public Property Yoho_ryoho_code() As String
        Get
            ' An empty string is a real value, not null: after "" is set here,
            ' IsYoho_ryoho_codeColumnNull returns False and this getter returns "" without
            ' throwing.
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_ryoho_codeColumn), String)
        End Get
        Set(ByVal value As String)
            ' While constraints are enforced, a duplicate value in a column that is part of a
            ' unique constraint or primary key throws ConstraintException. It throws at this
            ' write, or at EndEdit when the write happens inside an edit.
            Me(Me.m_Yohoyoryo_allTable.Yoho_ryoho_codeColumn) = value
        End Set
    End Property


    Public Property Yoho_nenrei_taiju_menseki_kubun() As String
        Get
            ' Column lookup uses the DataColumn object held by the typed table, not a name, so
            ' changing the column's ColumnName at run time leaves this accessor working.
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_nenrei_taiju_menseki_kubunColumn), String)
        End Get
        Set(ByVal value As String)
            ' A handler of the table's ColumnChanging event may replace e.ProposedValue, so the
            ' value read back after this write can differ from the one passed in.
            Me(Me.m_Yohoyoryo_allTable.Yoho_nenrei_taiju_menseki_kubunColumn) = value
        End Set
    End Property


    Public Property Yoho_nenrei_kubun_code() As String
        Get
            ' Because the property is String, text such as "01" is kept exactly as written,
            ' leading zero included. Converting it to a number and back would return "1".
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_nenrei_kubun_codeColumn), String)
        End Get
        Set(ByVal value As String)
            ' If the column is marked ReadOnly, writing to a row that is already in the table
            ' throws ReadOnlyException instead of storing the value.
            Me(Me.m_Yohoyoryo_allTable.Yoho_nenrei_kubun_codeColumn) = value
        End Set
    End Property


    Public Property Yoho_taiju_keisu() As String
        Get
            ' The getter hands back the stored text unparsed. Callers that compare two such values
            ' as strings get text order, in which "10" sorts before "9", so parse them first when
            ' numeric order matters.
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_taiju_keisuColumn), String)
        End Get
        Set(ByVal value As String)
            ' This class adds no range or format check. Any validation of the text is left to the
            ' column's own type conversion and to handlers of the ColumnChanging event.
            Me(Me.m_Yohoyoryo_allTable.Yoho_taiju_keisuColumn) = value
        End Set
    End Property


    Public Property Yoho_taihyomenseki_keisu() As String
        Get
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_taihyomenseki_keisuColumn), String)
        End Get
        Set(ByVal value As String)
            ' Writing this column never touches Yoho_taihyomenseki_keisu or any other column, even
            ' where names suggest a pair. A caller that updates one of a pair and not the other
            ' leaves them out of step.
            Me(Me.m_Yohoyoryo_allTable.Yoho_taihyomenseki_keisuColumn) = value
        End Set
    End Property


    Public Property Yoho_taihyomenseki_tani() As String
        Get
            ' Reading and writing also work on a row from the table's NewRow before it is added,
            ' and the values written there are the ones that go into the table on Add.
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_taihyomenseki_taniColumn), String)
        End Get
        Set(ByVal value As String)
            ' On a Deleted row, both this setter and the getter throw
            ' DeletedRowInaccessibleException. RejectChanges must undo the delete before the value
            ' can be touched.
            Me(Me.m_Yohoyoryo_allTable.Yoho_taihyomenseki_taniColumn) = value
        End Set
    End Property


    Public Property Yoho_toyoryo_kubun() As String
        Get
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_toyoryo_kubunColumn), String)
        End Get
        Set(ByVal value As String)
            ' Outside an edit, each write raises the table's RowChanging and RowChanged events
            ' once, so setting five properties raises five pairs. Wrapping the writes in BeginEdit
            ' and EndEdit raises them once for the whole group.
            Me(Me.m_Yohoyoryo_allTable.Yoho_toyoryo_kubunColumn) = value
        End Set
    End Property


    Public Property Yoho_toyokaisu_kubun_kagen() As String
        Get
            ' Nothing in this row compares Yoho_toyokaisu_kubun_kagen with
            ' Yoho_toyokaisu_kubun_jogen. Each is read and written alone, so the caller must check
            ' any relation the two must keep.
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_toyokaisu_kubun_kagenColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Yohoyoryo_allTable.Yoho_toyokaisu_kubun_kagenColumn) = value
        End Set
    End Property


    Public Property Yoho_toyokaisu_kubun_jogen() As String
        Get
            ' Writing one column of a pair does not revalidate the other. When both must change
            ' together, BeginEdit, write both, then EndEdit, so RowChanged handlers see them only
            ' after both writes.
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_toyokaisu_kubun_jogenColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Yohoyoryo_allTable.Yoho_toyokaisu_kubun_jogenColumn) = value
        End Set
    End Property


    ''' <summary>
    ''' Yoho_toyokeiro1 to Yoho_toyokeiro7 are seven independent columns. Clearing or changing one
    ''' never shifts values into the others.
    ''' </summary>
    Public Property Yoho_toyokeiro1() As String
        Get
            ' The seven slots have no indexed accessor, so code that walks them must call the
            ' seven properties, or the seven IsYoho_toyokeiroNColumnNull functions, one by one.
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_toyokeiro1Column), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Yohoyoryo_allTable.Yoho_toyokeiro1Column) = value
        End Set
    End Property


    Public Property Yoho_toyokeiro2() As String
        Get
            ' The class carries DebuggerStepThrough, so the debugger steps over this getter rather
            ' than into it when stepping through calling code.
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_toyokeiro2Column), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Yohoyoryo_allTable.Yoho_toyokeiro2Column) = value
        End Set
    End Property


    Public Property Yoho_toyokeiro3() As String
        Get
            ' Through these properties a row holds at most seven slot values, one per column, and
            ' an eighth value has no column to go into.
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_toyokeiro3Column), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Yohoyoryo_allTable.Yoho_toyokeiro3Column) = value
        End Set
    End Property


    Public Property Yoho_toyokeiro4() As String
        Get
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_toyokeiro4Column), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Yohoyoryo_allTable.Yoho_toyokeiro4Column) = value
        End Set
    End Property


    Public Property Yoho_toyokeiro5() As String
        Get
            ' Writing the same text into two slots is accepted; the row does not look for
            ' duplicates across Yoho_toyokeiro1 to Yoho_toyokeiro7.
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_toyokeiro5Column), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Yohoyoryo_allTable.Yoho_toyokeiro5Column) = value
        End Set
    End Property


    Public Property Yoho_toyokeiro6() As String
        Get
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_toyokeiro6Column), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Yohoyoryo_allTable.Yoho_toyokeiro6Column) = value
        End Set
    End Property


    Public Property Yoho_toyokeiro7() As String
        Get
            ' Slot 7 can hold text while earlier slots are null. Each getter throws only for its
            ' own column, so reading this one does not depend on slots 1 to 6.
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_toyokeiro7Column), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Yohoyoryo_allTable.Yoho_toyokeiro7Column) = value
        End Set
    End Property


    Public Property Yoho_toyotani() As String
        Get
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_toyotaniColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Yohoyoryo_allTable.Yoho_toyotaniColumn) = value
        End Set
    End Property


    Public Property Yoho_toyosaishoyoryo() As String
        Get
            ' Getters never change the row state; only the setters and the SetXColumnNull calls
            ' do. Reading every property of an Unchanged row leaves it Unchanged.
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_toyosaishoyoryoColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Yohoyoryo_allTable.Yoho_toyosaishoyoryoColumn) = value
        End Set
    End Property


    Public Property Yoho_toyotujoyoryo_saisho() As String
        Get
            ' Nothing here checks that Yoho_toyotujoyoryo_saisho and Yoho_toyotujoyoryo_saidai
            ' keep any order between them. Each setter writes its own column, so the caller must
            ' compare the two after parsing them.
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_toyotujoyoryo_saishoColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Yohoyoryo_allTable.Yoho_toyotujoyoryo_saishoColumn) = value
        End Set
    End Property


    Public Property Yoho_toyotujoyoryo_saidai() As String
        Get
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_toyotujoyoryo_saidaiColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Yohoyoryo_allTable.Yoho_toyotujoyoryo_saidaiColumn) = value
        End Set
    End Property


    Public Property Yoho_toyosaidaiyoryo() As String
        Get
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_toyosaidaiyoryoColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Yohoyoryo_allTable.Yoho_toyosaidaiyoryoColumn) = value
        End Set
    End Property


    Public Property Yoho_toyoshokiryo_saisho() As String
        Get
            ' If this text is parsed as a number, culture matters. Double.Parse of "0.5" under a
            ' culture with a comma decimal separator, such as de-DE, yields 5, so pass
            ' CultureInfo.InvariantCulture when the stored text uses a point.
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_toyoshokiryo_saishoColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Yohoyoryo_allTable.Yoho_toyoshokiryo_saishoColumn) = value
        End Set
    End Property


    Public Property Yoho_toyoshokiryo_saidai() As String
        Get
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_toyoshokiryo_saidaiColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Yohoyoryo_allTable.Yoho_toyoshokiryo_saidaiColumn) = value
        End Set
    End Property


    Public Property Yoho_toyoijiryo_saisho() As String
        Get
            ' Yoho_toyoijiryo_saisho and Yoho_toyoijiryo_saidai, like the other paired columns,
            ' accept values in any order. A saisho text that parses larger than the saidai text is
            ' stored without complaint.
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_toyoijiryo_saishoColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Yohoyoryo_allTable.Yoho_toyoijiryo_saishoColumn) = value
        End Set
    End Property


    Public Property Yoho_toyoijiryo_saidai() As String
        Get
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_toyoijiryo_saidaiColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Yohoyoryo_allTable.Yoho_toyoijiryo_saidaiColumn) = value
        End Set
    End Property


    ''' <summary>
    ''' Each _sz property is backed by its own column, separate from the property of the same name
    ''' without the suffix. Writing either one leaves the other unchanged, so keeping them
    ''' consistent is the caller's job.
    ''' </summary>
    Public Property Yoho_toyotani_sz() As String
        Get
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_toyotani_szColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Yohoyoryo_allTable.Yoho_toyotani_szColumn) = value
        End Set
    End Property


    Public Property Yoho_toyosaishoyoryo_sz() As String
        Get
            ' Values read from _sz columns are strings too, so the culture rule for parsing
            ' numbers applies to them as it does to their partners.
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_toyosaishoyoryo_szColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Yohoyoryo_allTable.Yoho_toyosaishoyoryo_szColumn) = value
        End Set
    End Property


    Public Property Yoho_toyotujoyoryo_saisho_sz() As String
        Get
            ' The null state of an _sz column is tracked on its own. This getter can throw while
            ' Yoho_toyotujoyoryo_saisho reads fine, and the reverse can also happen.
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_toyotujoyoryo_saisho_szColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Yohoyoryo_allTable.Yoho_toyotujoyoryo_saisho_szColumn) = value
        End Set
    End Property


    Public Property Yoho_toyotujoyoryo_saidai_sz() As String
        Get
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_toyotujoyoryo_saidai_szColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Yohoyoryo_allTable.Yoho_toyotujoyoryo_saidai_szColumn) = value
        End Set
    End Property


    Public Property Yoho_toyosaidaiyoryo_sz() As String
        Get
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_toyosaidaiyoryo_szColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Yohoyoryo_allTable.Yoho_toyosaidaiyoryo_szColumn) = value
        End Set
    End Property


    Public Property Yoho_toyoshokiryo_saisho_sz() As String
        Get
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_toyoshokiryo_saisho_szColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Yohoyoryo_allTable.Yoho_toyoshokiryo_saisho_szColumn) = value
        End Set
    End Property


    Public Property Yoho_toyoshokiryo_saidai_sz() As String
        Get
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_toyoshokiryo_saidai_szColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Yohoyoryo_allTable.Yoho_toyoshokiryo_saidai_szColumn) = value
        End Set
    End Property


    Public Property Yoho_toyoijiryo_saisho_sz() As String
        Get
            ' Like the plain columns, the pair Yoho_toyoijiryo_saisho_sz and
            ' Yoho_toyoijiryo_saidai_sz is stored without any check between its two ends.
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_toyoijiryo_saisho_szColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Yohoyoryo_allTable.Yoho_toyoijiryo_saisho_szColumn) = value
        End Set
    End Property


    Public Property Yoho_toyoijiryo_saidai_sz() As String
        Get
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_toyoijiryo_saidai_szColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Yohoyoryo_allTable.Yoho_toyoijiryo_saidai_szColumn) = value
        End Set
    End Property


    Public Property Yoho_mujokentoyoryo_jogen_kubun() As String
        Get
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_mujokentoyoryo_jogen_kubunColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Yohoyoryo_allTable.Yoho_mujokentoyoryo_jogen_kubunColumn) = value
        End Set
    End Property


    ''' <summary>
    ''' Yoho_mujokentoyoryo_jogen and Yoho_mujokentoyoryo_jogen_sz are two columns, and setting one
    ''' does not update the other.
    ''' </summary>
    Public Property Yoho_mujokentoyoryo_jogen() As String
        Get
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_mujokentoyoryo_jogenColumn), String)
        End Get
        Set(ByVal value As String)
            ' An Added row stays Added after this write because it has no original version yet;
            ' only an Unchanged row moves to Modified.
            Me(Me.m_Yohoyoryo_allTable.Yoho_mujokentoyoryo_jogenColumn) = value
        End Set
    End Property


    Public Property Yoho_mujokentoyoryo_jogen_sz() As String
        Get
            ' On a new row each column starts at its DefaultValue, which is DBNull unless the
            ' table sets another default. Reading this after setting only
            ' Yoho_mujokentoyoryo_jogen can therefore throw.
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_mujokentoyoryo_jogen_szColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Yohoyoryo_allTable.Yoho_mujokentoyoryo_jogen_szColumn) = value
        End Set
    End Property


    ''' <summary>
    ''' The double underscore is part of this name and matches the column property on the table.
    ''' Renaming one without the other breaks the build.
    ''' </summary>
    Public Property Yoho_mujokentoyoryo__tani_kubun() As String
        Get
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_mujokentoyoryo__tani_kubunColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Yohoyoryo_allTable.Yoho_mujokentoyoryo__tani_kubunColumn) = value
        End Set
    End Property


    Public Property Yoho_tujo_toyakunisu_jogen() As String
        Get
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_tujo_toyakunisu_jogenColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Yohoyoryo_allTable.Yoho_tujo_toyakunisu_jogenColumn) = value
        End Set
    End Property


    Public Property Yoho_tujo_toyakunisu_kagen() As String
        Get
            ' Because both columns are text, an empty string in either counts as present for the
            ' IsNull checks. Code that treats "" as missing must test for it separately.
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_tujo_toyakunisu_kagenColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Yohoyoryo_allTable.Yoho_tujo_toyakunisu_kagenColumn) = value
        End Set
    End Property


    Public Property Yoho_toyakunisu_jogen() As String
        Get
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_toyakunisu_jogenColumn), String)
        End Get
        Set(ByVal value As String)
            ' Like every setter here, this write is rejected with ArgumentException when the
            ' column's DataType cannot accept the text, for example a non-numeric string written
            ' to a numeric column.
            Me(Me.m_Yohoyoryo_allTable.Yoho_toyakunisu_jogenColumn) = value
        End Set
    End Property


    Public Property Yoho_kyuyaku_nissu_kagen() As String
        Get
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_kyuyaku_nissu_kagenColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Yohoyoryo_allTable.Yoho_kyuyaku_nissu_kagenColumn) = value
        End Set
    End Property


    Public Property Yoho_toyaku_kur_saisho() As String
        Get
            ' Yoho_toyaku_kur_saisho and Yoho_toyaku_kur_saidai follow the same rule as the other
            ' paired columns: each reads its own column and throws on its own DBNull.
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_toyaku_kur_saishoColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Yohoyoryo_allTable.Yoho_toyaku_kur_saishoColumn) = value
        End Set
    End Property


    Public Property Yoho_toyaku_kur_saidai() As String
        Get
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_toyaku_kur_saidaiColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Yohoyoryo_allTable.Yoho_toyaku_kur_saidaiColumn) = value
        End Set
    End Property


    Public Property Yoho_toyosokudo_kubun() As String
        Get
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_toyosokudo_kubunColumn), String)
        End Get
        Set(ByVal value As String)
            ' Each write takes effect at once, with no batching inside the row. A failure partway
            ' through a sequence of setters leaves the earlier writes in place, unless the
            ' sequence ran inside BeginEdit and CancelEdit is then called.
            Me(Me.m_Yohoyoryo_allTable.Yoho_toyosokudo_kubunColumn) = value
        End Set
    End Property


    Public Property Yoho_toyosokudo_jikan_keisu() As String
        Get
            ' Value and unit sit in separate columns. Setting a new Yoho_toyosokudo_jikan_keisu
            ' leaves the old text in Yoho_toyosokudo_jikan_keisu_tani, and each write raises its
            ' own change event.
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_toyosokudo_jikan_keisuColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Yohoyoryo_allTable.Yoho_toyosokudo_jikan_keisuColumn) = value
        End Set
    End Property


    Public Property Yoho_toyosokudo_jikan_keisu_tani() As String
        Get
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_toyosokudo_jikan_keisu_taniColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Yohoyoryo_allTable.Yoho_toyosokudo_jikan_keisu_taniColumn) = value
        End Set
    End Property


    Public Property Yoho_toyosokudo_taiju_keisu() As String
        Get
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_toyosokudo_taiju_keisuColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Yohoyoryo_allTable.Yoho_toyosokudo_taiju_keisuColumn) = value
        End Set
    End Property


    Public Property Yoho_toyosokudo_taiju_keisu_tani() As String
        Get
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_toyosokudo_taiju_keisu_taniColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Yohoyoryo_allTable.Yoho_toyosokudo_taiju_keisu_taniColumn) = value
        End Set
    End Property


    Public Property Yoho_toyosokudo_taihyomenseki_keisu() As String
        Get
            ' The taihyomenseki coefficient and its unit are independent columns, so reading both
            ' needs both null checks.
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_toyosokudo_taihyomenseki_keisuColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Yohoyoryo_allTable.Yoho_toyosokudo_taihyomenseki_keisuColumn) = value
        End Set
    End Property


    Public Property Yoho_toyosokudo_taihyomenseki_keisu_tani() As String
        Get
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_toyosokudo_taihyomenseki_keisu_taniColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Yohoyoryo_allTable.Yoho_toyosokudo_taihyomenseki_keisu_taniColumn) = value
        End Set
    End Property


    Public Property Yoho_tazai_heiyo_kubun() As String
        Get
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_tazai_heiyo_kubunColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Yohoyoryo_allTable.Yoho_tazai_heiyo_kubunColumn) = value
        End Set
    End Property


    ''' <summary>
    ''' The three numbered code columns are independent slots. Null checks and null sets apply to
    ''' each one separately.
    ''' </summary>
    Public Property Yoho_tazai_heiyo_code1() As String
        Get
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_tazai_heiyo_code1Column), String)
        End Get
        Set(ByVal value As String)
            ' Clearing slot 1 with SetYoho_tazai_heiyo_code1ColumnNull leaves the codes in slots 2
            ' and 3 where they are; nothing moves them down to fill the gap.
            Me(Me.m_Yohoyoryo_allTable.Yoho_tazai_heiyo_code1Column) = value
        End Set
    End Property


    Public Property Yoho_tazai_heiyo_code2() As String
        Get
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_tazai_heiyo_code2Column), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Yohoyoryo_allTable.Yoho_tazai_heiyo_code2Column) = value
        End Set
    End Property


    Public Property Yoho_tazai_heiyo_code3() As String
        Get
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_tazai_heiyo_code3Column), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Yohoyoryo_allTable.Yoho_tazai_heiyo_code3Column) = value
        End Set
    End Property


    Public Property Yoho_tekigizogen_kubun() As String
        Get
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_tekigizogen_kubunColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Yohoyoryo_allTable.Yoho_tekigizogen_kubunColumn) = value
        End Set
    End Property


    Public Property Yoho_setumei() As String
        Get
            ' Long text is returned in full; nothing here truncates the value to a display length.
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_setumeiColumn), String)
        End Get
        Set(ByVal value As String)
            ' The text is stored as passed, including line breaks and leading or trailing spaces;
            ' nothing in this setter trims or normalizes it.
            Me(Me.m_Yohoyoryo_allTable.Yoho_setumeiColumn) = value
        End Set
    End Property


    Public Property Yoho_bikou() As String
        Get
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_bikouColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Yohoyoryo_allTable.Yoho_bikouColumn) = value
        End Set
    End Property


    Public Property Yoho_kaitonichi_flag() As String
        Get
            ' The flag is typed String, not Boolean. If code converts it with CBool, "1" gives
            ' True and "0" gives False, "True" and "False" work in any letter case, and other
            ' non-numeric text throws InvalidCastException.
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_kaitonichi_flagColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Yohoyoryo_allTable.Yoho_kaitonichi_flagColumn) = value
        End Set
    End Property


    Public Property Yoho_yobi_flag() As String
        Get
            ' As with Yoho_kaitonichi_flag, the value is a String. Under Option Compare Binary,
            ' the VB default, a comparison such as value = "1" is exact and case sensitive.
            Return CType(Me(Me.m_Yohoyoryo_allTable.Yoho_yobi_flagColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Yohoyoryo_allTable.Yoho_yobi_flagColumn) = value
        End Set
    End Property


    ''' <summary>
    ''' The getter uses VB conversion to Integer, so a stored value of another numeric type converts
    ''' but DBNull throws InvalidCastException. Test IsBase_idColumnNull before reading a row that
    ''' may not have this set.
    ''' </summary>
    Public Property Base_id() As Integer
        Get
            ' Integer conversion from a stored floating value rounds to the nearest even integer
            ' at .5, so 2.5 gives 2 and 3.5 gives 4. Stored text such as "42" gives 42, and text
            ' that is not a number throws InvalidCastException.
            Return CType(Me(Me.m_Yohoyoryo_allTable.Base_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            ' The indexer converts the boxed Integer to the column's DataType and throws
            ' ArgumentException if that type cannot hold the value.
            Me(Me.m_Yohoyoryo_allTable.Base_idColumn) = value
        End Set
    End Property


    ''' <summary>
    ''' As with the other non-String columns, reading this while it holds DBNull throws instead of
    ''' returning Date.MinValue. Check IsCreate_dateColumnNull first.
    ''' </summary>
    Public Property Create_date() As Date
        Get
            ' If the column stores text rather than a Date, VB conversion parses it with the
            ' current culture. A day-first string can then be read with day and month swapped on a
            ' machine set to a month-first culture.
            Return CType(Me(Me.m_Yohoyoryo_allTable.Create_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            ' The column's DateTimeMode on the table, not this setter, decides how the Kind of
            ' this Date is treated when stored.
            Me(Me.m_Yohoyoryo_allTable.Create_dateColumn) = value
        End Set
    End Property


    ''' <summary>
    ''' Same rule as Base_id: DBNull here makes the Integer getter throw.
    ''' </summary>
    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_Yohoyoryo_allTable.Create_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            ' Creation and update fields are plain columns. Nothing in this class fills
            ' Create_date, Create_user_id, Update_date or Update_user_id when another property
            ' changes, so callers set them themselves.
            Me(Me.m_Yohoyoryo_allTable.Create_user_idColumn) = value
        End Set
    End Property


    ''' <summary>
    ''' DBNull makes the Date getter throw. Use IsUpdate_dateColumnNull before reading.
    ''' </summary>
    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_Yohoyoryo_allTable.Update_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            ' Update_date and Update_user_id are written separately, so setting only one leaves
            ' the other at its previous value.
            Me(Me.m_Yohoyoryo_allTable.Update_dateColumn) = value
        End Set
    End Property


    ''' <summary>
    ''' DBNull makes the Integer getter throw. Use IsUpdate_user_idColumnNull before reading.
    ''' </summary>
    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_Yohoyoryo_allTable.Update_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Yohoyoryo_allTable.Update_user_idColumn) = value
        End Set
    End Property


    ''' <summary>
    ''' The stored value is converted to the enum without any check that it names a defined member.
    ''' A number that matches no DataState member comes back as that raw value, and DBNull throws.
    ''' </summary>
    Public Property Data_state() As Common.Enums.DataState
        Get
            ' In a Select Case over named DataState members, a stored value that names no member
            ' falls through every Case, so only a Case Else catches it.
            Return CType(Me(Me.m_Yohoyoryo_allTable.Data_stateColumn), Common.Enums.DataState)
        End Get
        Set(ByVal value As Common.Enums.DataState)
            ' What is actually stored depends on the DataType of Data_stateColumn. The indexer
            ' converts the enum value to that type or throws ArgumentException if it cannot.
            Me(Me.m_Yohoyoryo_allTable.Data_stateColumn) = value
        End Set
    End Property


    ''' <summary>
    ''' Each IsXColumnNull function is the guard to call before the matching getter. It is true only
    ''' for DBNull, so an empty string or zero stored in the column counts as not null.
    ''' </summary>
    Public Function IsYoho_YJcodeColumnNull() As Boolean
        ' IsNull reads the same default version as the getter. During an edit, a proposed DBNull
        ' makes this True even while the last accepted value is filled, and the check and the
        ' getter always look at the same value.
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_YJcodeColumn)
    End Function


    Public Function IsYoho_sikkan_codeColumnNull() As Boolean
        ' No conversion happens here, so unlike the getter this does not raise
        ' InvalidCastException. A typical read is If Not row.IsYoho_sikkan_codeColumnNull() Then
        ' followed by row.Yoho_sikkan_code.
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_sikkan_codeColumn)
    End Function


    Public Function IsYoho_ryoho_kubunColumnNull() As Boolean
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_ryoho_kubunColumn)
    End Function


    Public Function IsYoho_ryoho_codeColumnNull() As Boolean
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_ryoho_codeColumn)
    End Function


    Public Function IsYoho_nenrei_taiju_menseki_kubunColumnNull() As Boolean
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_nenrei_taiju_menseki_kubunColumn)
    End Function


    Public Function IsYoho_nenrei_kubun_codeColumnNull() As Boolean
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_nenrei_kubun_codeColumn)
    End Function


    Public Function IsYoho_taiju_keisuColumnNull() As Boolean
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_taiju_keisuColumn)
    End Function


    Public Function IsYoho_taihyomenseki_keisuColumnNull() As Boolean
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_taihyomenseki_keisuColumn)
    End Function


    Public Function IsYoho_taihyomenseki_taniColumnNull() As Boolean
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_taihyomenseki_taniColumn)
    End Function


    Public Function IsYoho_toyoryo_kubunColumnNull() As Boolean
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_toyoryo_kubunColumn)
    End Function


    Public Function IsYoho_toyokaisu_kubun_kagenColumnNull() As Boolean
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_toyokaisu_kubun_kagenColumn)
    End Function


    Public Function IsYoho_toyokaisu_kubun_jogenColumnNull() As Boolean
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_toyokaisu_kubun_jogenColumn)
    End Function


    Public Function IsYoho_toyokeiro1ColumnNull() As Boolean
        ' Counting filled slots means calling the seven IsYoho_toyokeiroNColumnNull functions and
        ' counting False results. For example, slots 1, 2 and 5 set gives 3, and a null slot does
        ' not mark the end of the list.
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_toyokeiro1Column)
    End Function


    Public Function IsYoho_toyokeiro2ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_toyokeiro2Column)
    End Function


    Public Function IsYoho_toyokeiro3ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_toyokeiro3Column)
    End Function


    Public Function IsYoho_toyokeiro4ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_toyokeiro4Column)
    End Function


    Public Function IsYoho_toyokeiro5ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_toyokeiro5Column)
    End Function


    Public Function IsYoho_toyokeiro6ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_toyokeiro6Column)
    End Function


    Public Function IsYoho_toyokeiro7ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_toyokeiro7Column)
    End Function


    Public Function IsYoho_toyotaniColumnNull() As Boolean
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_toyotaniColumn)
    End Function


    Public Function IsYoho_toyosaishoyoryoColumnNull() As Boolean
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_toyosaishoyoryoColumn)
    End Function


    Public Function IsYoho_toyotujoyoryo_saishoColumnNull() As Boolean
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_toyotujoyoryo_saishoColumn)
    End Function


    Public Function IsYoho_toyotujoyoryo_saidaiColumnNull() As Boolean
        ' This checks Yoho_toyotujoyoryo_saidai only; testing both ends of the pair needs this and
        ' IsYoho_toyotujoyoryo_saishoColumnNull.
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_toyotujoyoryo_saidaiColumn)
    End Function


    Public Function IsYoho_toyosaidaiyoryoColumnNull() As Boolean
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_toyosaidaiyoryoColumn)
    End Function


    Public Function IsYoho_toyoshokiryo_saishoColumnNull() As Boolean
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_toyoshokiryo_saishoColumn)
    End Function


    Public Function IsYoho_toyoshokiryo_saidaiColumnNull() As Boolean
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_toyoshokiryo_saidaiColumn)
    End Function


    Public Function IsYoho_toyoijiryo_saishoColumnNull() As Boolean
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_toyoijiryo_saishoColumn)
    End Function


    Public Function IsYoho_toyoijiryo_saidaiColumnNull() As Boolean
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_toyoijiryo_saidaiColumn)
    End Function


    Public Function IsYoho_toyotani_szColumnNull() As Boolean
        ' This is True or False independently of IsYoho_toyotaniColumnNull, since the _sz column
        ' has its own null state.
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_toyotani_szColumn)
    End Function


    Public Function IsYoho_toyosaishoyoryo_szColumnNull() As Boolean
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_toyosaishoyoryo_szColumn)
    End Function


    Public Function IsYoho_toyotujoyoryo_saisho_szColumnNull() As Boolean
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_toyotujoyoryo_saisho_szColumn)
    End Function


    Public Function IsYoho_toyotujoyoryo_saidai_szColumnNull() As Boolean
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_toyotujoyoryo_saidai_szColumn)
    End Function


    Public Function IsYoho_toyosaidaiyoryo_szColumnNull() As Boolean
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_toyosaidaiyoryo_szColumn)
    End Function


    Public Function IsYoho_toyoshokiryo_saisho_szColumnNull() As Boolean
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_toyoshokiryo_saisho_szColumn)
    End Function


    Public Function IsYoho_toyoshokiryo_saidai_szColumnNull() As Boolean
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_toyoshokiryo_saidai_szColumn)
    End Function


    Public Function IsYoho_toyoijiryo_saisho_szColumnNull() As Boolean
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_toyoijiryo_saisho_szColumn)
    End Function


    Public Function IsYoho_toyoijiryo_saidai_szColumnNull() As Boolean
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_toyoijiryo_saidai_szColumn)
    End Function


    Public Function IsYoho_mujokentoyoryo_jogen_kubunColumnNull() As Boolean
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_mujokentoyoryo_jogen_kubunColumn)
    End Function


    Public Function IsYoho_mujokentoyoryo_jogenColumnNull() As Boolean
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_mujokentoyoryo_jogenColumn)
    End Function


    Public Function IsYoho_mujokentoyoryo_jogen_szColumnNull() As Boolean
        ' A False here says the _sz column holds a value, not that it matches
        ' Yoho_mujokentoyoryo_jogen.
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_mujokentoyoryo_jogen_szColumn)
    End Function


    Public Function IsYoho_mujokentoyoryo__tani_kubunColumnNull() As Boolean
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_mujokentoyoryo__tani_kubunColumn)
    End Function


    Public Function IsYoho_tujo_toyakunisu_jogenColumnNull() As Boolean
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_tujo_toyakunisu_jogenColumn)
    End Function


    Public Function IsYoho_tujo_toyakunisu_kagenColumnNull() As Boolean
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_tujo_toyakunisu_kagenColumn)
    End Function


    Public Function IsYoho_toyakunisu_jogenColumnNull() As Boolean
        ' This checks Yoho_toyakunisu_jogen only; the similarly named Yoho_tujo_toyakunisu_jogen
        ' has its own column and its own check.
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_toyakunisu_jogenColumn)
    End Function


    Public Function IsYoho_kyuyaku_nissu_kagenColumnNull() As Boolean
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_kyuyaku_nissu_kagenColumn)
    End Function


    Public Function IsYoho_toyaku_kur_saishoColumnNull() As Boolean
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_toyaku_kur_saishoColumn)
    End Function


    Public Function IsYoho_toyaku_kur_saidaiColumnNull() As Boolean
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_toyaku_kur_saidaiColumn)
    End Function


    Public Function IsYoho_toyosokudo_kubunColumnNull() As Boolean
        ' This checks only the kubun column of the Yoho_toyosokudo group; the coefficient and unit
        ' columns each need their own check.
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_toyosokudo_kubunColumn)
    End Function


    Public Function IsYoho_toyosokudo_jikan_keisuColumnNull() As Boolean
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_toyosokudo_jikan_keisuColumn)
    End Function


    Public Function IsYoho_toyosokudo_jikan_keisu_taniColumnNull() As Boolean
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_toyosokudo_jikan_keisu_taniColumn)
    End Function


    Public Function IsYoho_toyosokudo_taiju_keisuColumnNull() As Boolean
        ' Value and unit have separate null checks, so a coefficient can be present while
        ' IsYoho_toyosokudo_taiju_keisu_taniColumnNull is True.
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_toyosokudo_taiju_keisuColumn)
    End Function


    Public Function IsYoho_toyosokudo_taiju_keisu_taniColumnNull() As Boolean
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_toyosokudo_taiju_keisu_taniColumn)
    End Function


    Public Function IsYoho_toyosokudo_taihyomenseki_keisuColumnNull() As Boolean
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_toyosokudo_taihyomenseki_keisuColumn)
    End Function


    Public Function IsYoho_toyosokudo_taihyomenseki_keisu_taniColumnNull() As Boolean
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_toyosokudo_taihyomenseki_keisu_taniColumn)
    End Function


    Public Function IsYoho_tazai_heiyo_kubunColumnNull() As Boolean
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_tazai_heiyo_kubunColumn)
    End Function


    Public Function IsYoho_tazai_heiyo_code1ColumnNull() As Boolean
        ' This checks slot 1 only: with code1 null and code2 set, it returns True while
        ' IsYoho_tazai_heiyo_code2ColumnNull returns False.
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_tazai_heiyo_code1Column)
    End Function


    Public Function IsYoho_tazai_heiyo_code2ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_tazai_heiyo_code2Column)
    End Function


    Public Function IsYoho_tazai_heiyo_code3ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_tazai_heiyo_code3Column)
    End Function


    Public Function IsYoho_tekigizogen_kubunColumnNull() As Boolean
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_tekigizogen_kubunColumn)
    End Function


    Public Function IsYoho_setumeiColumnNull() As Boolean
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_setumeiColumn)
    End Function


    Public Function IsYoho_bikouColumnNull() As Boolean
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_bikouColumn)
    End Function


    Public Function IsYoho_kaitonichi_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_kaitonichi_flagColumn)
    End Function


    Public Function IsYoho_yobi_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Yoho_yobi_flagColumn)
    End Function


    ''' <summary>
    ''' Of the null checks, those for Base_id, the two dates, the two user ids and Data_state guard
    ''' getters that return value types. For these columns, a missed check throws instead of
    ''' yielding Nothing.
    ''' </summary>
    Public Function IsBase_idColumnNull() As Boolean
        ' A stored 0 makes this False, so once the column holds a number, zero cannot stand for a
        ' missing Base_id; only DBNull does.
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Base_idColumn)
    End Function


    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Create_dateColumn)
    End Function


    Public Function IsCreate_user_idColumnNull() As Boolean
        ' This is independent of IsCreate_dateColumnNull: one creation column may be null while
        ' the other is set.
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Create_user_idColumn)
    End Function


    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Update_dateColumn)
    End Function


    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Update_user_idColumn)
    End Function


    Public Function IsData_stateColumnNull() As Boolean
        ' A row made with NewRow starts with each column's DefaultValue, which is DBNull unless
        ' the table sets a default. This can therefore be True on a new row before Data_state is
        ' ever assigned.
        Return Me.IsNull(Me.m_Yohoyoryo_allTable.Data_stateColumn)
    End Function


    ''' <summary>
    ''' Each SetXColumnNull stores DBNull in its column, which is the only value its IsXColumnNull
    ''' treats as null. After this call the matching getter throws until a value is written again.
    ''' If the column's AllowDBNull is False, the assignment throws NoNullAllowedException.
    ''' </summary>
    Public Sub SetYoho_YJcodeColumnNull()
        ' System.Convert.DBNull is the DBNull.Value instance, so this write goes through the same
        ' indexer as the setter, with the same change events and the same row state change.
        Me(Me.m_Yohoyoryo_allTable.Yoho_YJcodeColumn) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_sikkan_codeColumnNull()
        ' Inside an edit the DBNull is only proposed: CancelEdit brings back the earlier value,
        ' and EndEdit makes the null current.
        Me(Me.m_Yohoyoryo_allTable.Yoho_sikkan_codeColumn) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_ryoho_kubunColumnNull()
        Me(Me.m_Yohoyoryo_allTable.Yoho_ryoho_kubunColumn) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_ryoho_codeColumnNull()
        Me(Me.m_Yohoyoryo_allTable.Yoho_ryoho_codeColumn) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_nenrei_taiju_menseki_kubunColumnNull()
        Me(Me.m_Yohoyoryo_allTable.Yoho_nenrei_taiju_menseki_kubunColumn) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_nenrei_kubun_codeColumnNull()
        Me(Me.m_Yohoyoryo_allTable.Yoho_nenrei_kubun_codeColumn) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_taiju_keisuColumnNull()
        Me(Me.m_Yohoyoryo_allTable.Yoho_taiju_keisuColumn) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_taihyomenseki_keisuColumnNull()
        Me(Me.m_Yohoyoryo_allTable.Yoho_taihyomenseki_keisuColumn) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_taihyomenseki_taniColumnNull()
        ' This clears the unit text only; a caller that also wants Yoho_taihyomenseki_keisu
        ' cleared must call both Set functions.
        Me(Me.m_Yohoyoryo_allTable.Yoho_taihyomenseki_taniColumn) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_toyoryo_kubunColumnNull()
        Me(Me.m_Yohoyoryo_allTable.Yoho_toyoryo_kubunColumn) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_toyokaisu_kubun_kagenColumnNull()
        Me(Me.m_Yohoyoryo_allTable.Yoho_toyokaisu_kubun_kagenColumn) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_toyokaisu_kubun_jogenColumnNull()
        Me(Me.m_Yohoyoryo_allTable.Yoho_toyokaisu_kubun_jogenColumn) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_toyokeiro1ColumnNull()
        Me(Me.m_Yohoyoryo_allTable.Yoho_toyokeiro1Column) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_toyokeiro2ColumnNull()
        Me(Me.m_Yohoyoryo_allTable.Yoho_toyokeiro2Column) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_toyokeiro3ColumnNull()
        Me(Me.m_Yohoyoryo_allTable.Yoho_toyokeiro3Column) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_toyokeiro4ColumnNull()
        Me(Me.m_Yohoyoryo_allTable.Yoho_toyokeiro4Column) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_toyokeiro5ColumnNull()
        Me(Me.m_Yohoyoryo_allTable.Yoho_toyokeiro5Column) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_toyokeiro6ColumnNull()
        Me(Me.m_Yohoyoryo_allTable.Yoho_toyokeiro6Column) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_toyokeiro7ColumnNull()
        ' Clearing slot 7 has no effect on slots 1 to 6, and calling it on a slot that is already
        ' null writes DBNull again.
        Me(Me.m_Yohoyoryo_allTable.Yoho_toyokeiro7Column) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_toyotaniColumnNull()
        Me(Me.m_Yohoyoryo_allTable.Yoho_toyotaniColumn) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_toyosaishoyoryoColumnNull()
        Me(Me.m_Yohoyoryo_allTable.Yoho_toyosaishoyoryoColumn) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_toyotujoyoryo_saishoColumnNull()
        Me(Me.m_Yohoyoryo_allTable.Yoho_toyotujoyoryo_saishoColumn) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_toyotujoyoryo_saidaiColumnNull()
        Me(Me.m_Yohoyoryo_allTable.Yoho_toyotujoyoryo_saidaiColumn) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_toyosaidaiyoryoColumnNull()
        ' This clears Yoho_toyosaidaiyoryo only; Yoho_toyosaidaiyoryo_sz keeps its value.
        Me(Me.m_Yohoyoryo_allTable.Yoho_toyosaidaiyoryoColumn) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_toyoshokiryo_saishoColumnNull()
        Me(Me.m_Yohoyoryo_allTable.Yoho_toyoshokiryo_saishoColumn) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_toyoshokiryo_saidaiColumnNull()
        Me(Me.m_Yohoyoryo_allTable.Yoho_toyoshokiryo_saidaiColumn) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_toyoijiryo_saishoColumnNull()
        Me(Me.m_Yohoyoryo_allTable.Yoho_toyoijiryo_saishoColumn) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_toyoijiryo_saidaiColumnNull()
        Me(Me.m_Yohoyoryo_allTable.Yoho_toyoijiryo_saidaiColumn) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_toyotani_szColumnNull()
        ' This clears only the _sz column; Yoho_toyotani keeps its value and stays readable.
        Me(Me.m_Yohoyoryo_allTable.Yoho_toyotani_szColumn) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_toyosaishoyoryo_szColumnNull()
        Me(Me.m_Yohoyoryo_allTable.Yoho_toyosaishoyoryo_szColumn) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_toyotujoyoryo_saisho_szColumnNull()
        Me(Me.m_Yohoyoryo_allTable.Yoho_toyotujoyoryo_saisho_szColumn) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_toyotujoyoryo_saidai_szColumnNull()
        Me(Me.m_Yohoyoryo_allTable.Yoho_toyotujoyoryo_saidai_szColumn) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_toyosaidaiyoryo_szColumnNull()
        Me(Me.m_Yohoyoryo_allTable.Yoho_toyosaidaiyoryo_szColumn) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_toyoshokiryo_saisho_szColumnNull()
        Me(Me.m_Yohoyoryo_allTable.Yoho_toyoshokiryo_saisho_szColumn) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_toyoshokiryo_saidai_szColumnNull()
        Me(Me.m_Yohoyoryo_allTable.Yoho_toyoshokiryo_saidai_szColumn) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_toyoijiryo_saisho_szColumnNull()
        Me(Me.m_Yohoyoryo_allTable.Yoho_toyoijiryo_saisho_szColumn) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_toyoijiryo_saidai_szColumnNull()
        Me(Me.m_Yohoyoryo_allTable.Yoho_toyoijiryo_saidai_szColumn) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_mujokentoyoryo_jogen_kubunColumnNull()
        Me(Me.m_Yohoyoryo_allTable.Yoho_mujokentoyoryo_jogen_kubunColumn) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_mujokentoyoryo_jogenColumnNull()
        ' This clears Yoho_mujokentoyoryo_jogen alone, so
        ' SetYoho_mujokentoyoryo_jogen_szColumnNull must also be called if both should be empty.
        Me(Me.m_Yohoyoryo_allTable.Yoho_mujokentoyoryo_jogenColumn) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_mujokentoyoryo_jogen_szColumnNull()
        Me(Me.m_Yohoyoryo_allTable.Yoho_mujokentoyoryo_jogen_szColumn) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_mujokentoyoryo__tani_kubunColumnNull()
        Me(Me.m_Yohoyoryo_allTable.Yoho_mujokentoyoryo__tani_kubunColumn) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_tujo_toyakunisu_jogenColumnNull()
        Me(Me.m_Yohoyoryo_allTable.Yoho_tujo_toyakunisu_jogenColumn) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_tujo_toyakunisu_kagenColumnNull()
        ' Outside an edit this raises RowChanging and RowChanged just like a setter, so handlers
        ' see a null write as an ordinary change.
        Me(Me.m_Yohoyoryo_allTable.Yoho_tujo_toyakunisu_kagenColumn) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_toyakunisu_jogenColumnNull()
        Me(Me.m_Yohoyoryo_allTable.Yoho_toyakunisu_jogenColumn) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_kyuyaku_nissu_kagenColumnNull()
        Me(Me.m_Yohoyoryo_allTable.Yoho_kyuyaku_nissu_kagenColumn) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_toyaku_kur_saishoColumnNull()
        Me(Me.m_Yohoyoryo_allTable.Yoho_toyaku_kur_saishoColumn) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_toyaku_kur_saidaiColumnNull()
        Me(Me.m_Yohoyoryo_allTable.Yoho_toyaku_kur_saidaiColumn) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_toyosokudo_kubunColumnNull()
        Me(Me.m_Yohoyoryo_allTable.Yoho_toyosokudo_kubunColumn) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_toyosokudo_jikan_keisuColumnNull()
        Me(Me.m_Yohoyoryo_allTable.Yoho_toyosokudo_jikan_keisuColumn) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_toyosokudo_jikan_keisu_taniColumnNull()
        Me(Me.m_Yohoyoryo_allTable.Yoho_toyosokudo_jikan_keisu_taniColumn) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_toyosokudo_taiju_keisuColumnNull()
        Me(Me.m_Yohoyoryo_allTable.Yoho_toyosokudo_taiju_keisuColumn) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_toyosokudo_taiju_keisu_taniColumnNull()
        Me(Me.m_Yohoyoryo_allTable.Yoho_toyosokudo_taiju_keisu_taniColumn) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_toyosokudo_taihyomenseki_keisuColumnNull()
        Me(Me.m_Yohoyoryo_allTable.Yoho_toyosokudo_taihyomenseki_keisuColumn) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_toyosokudo_taihyomenseki_keisu_taniColumnNull()
        ' This clears the unit only; Yoho_toyosokudo_taihyomenseki_keisu keeps its value.
        Me(Me.m_Yohoyoryo_allTable.Yoho_toyosokudo_taihyomenseki_keisu_taniColumn) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_tazai_heiyo_kubunColumnNull()
        Me(Me.m_Yohoyoryo_allTable.Yoho_tazai_heiyo_kubunColumn) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_tazai_heiyo_code1ColumnNull()
        Me(Me.m_Yohoyoryo_allTable.Yoho_tazai_heiyo_code1Column) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_tazai_heiyo_code2ColumnNull()
        Me(Me.m_Yohoyoryo_allTable.Yoho_tazai_heiyo_code2Column) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_tazai_heiyo_code3ColumnNull()
        ' This clears slot 3 only, so slots 1 and 2 may still hold codes after this call.
        Me(Me.m_Yohoyoryo_allTable.Yoho_tazai_heiyo_code3Column) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_tekigizogen_kubunColumnNull()
        Me(Me.m_Yohoyoryo_allTable.Yoho_tekigizogen_kubunColumn) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_setumeiColumnNull()
        ' This null differs from writing "": after an empty string, IsYoho_setumeiColumnNull stays
        ' False and the getter returns "" instead of throwing.
        Me(Me.m_Yohoyoryo_allTable.Yoho_setumeiColumn) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_bikouColumnNull()
        Me(Me.m_Yohoyoryo_allTable.Yoho_bikouColumn) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_kaitonichi_flagColumnNull()
        Me(Me.m_Yohoyoryo_allTable.Yoho_kaitonichi_flagColumn) = System.Convert.DBNull
    End Sub


    Public Sub SetYoho_yobi_flagColumnNull()
        ' On a Deleted row this throws DeletedRowInaccessibleException, as the setters do.
        Me(Me.m_Yohoyoryo_allTable.Yoho_yobi_flagColumn) = System.Convert.DBNull
    End Sub


    ''' <summary>
    ''' After this, Base_id cannot be read until a new Integer is assigned, because the getter has
    ''' no Nothing to return.
    ''' </summary>
    Public Sub SetBase_idColumnNull()
        Me(Me.m_Yohoyoryo_allTable.Base_idColumn) = System.Convert.DBNull
    End Sub


    ''' <summary>
    ''' After this, Create_date throws on read until a Date is assigned again.
    ''' </summary>
    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Yohoyoryo_allTable.Create_dateColumn) = System.Convert.DBNull
    End Sub


    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Yohoyoryo_allTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub


    Public Sub SetUpdate_dateColumnNull()
        ' Clearing Update_date leaves Update_user_id untouched; the row does not keep the two in
        ' step.
        Me(Me.m_Yohoyoryo_allTable.Update_dateColumn) = System.Convert.DBNull
    End Sub


    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Yohoyoryo_allTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub


    ''' <summary>
    ''' After this, Data_state throws on read. Code that switches on the state must check
    ''' IsData_stateColumnNull first.
    ''' </summary>
    Public Sub SetData_stateColumnNull()
        Me(Me.m_Yohoyoryo_allTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class
End Namespace
