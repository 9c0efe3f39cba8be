' Defines a DataTable of 33 columns: 27 nullable String columns from YJcode to
' Mujokentoyoryo_tani_kubun, a nullable Integer Base_id, and Create_date, Create_user_id,
' Update_date, Update_user_id and Data_state, which may not be null. The parameterless constructor
' builds the columns through InitClass and keeps one private field per column behind the Friend
' ...Column properties. InitVars instead binds those fields by name to columns that already exist,
' as after Clone. NewRowFromBuilder makes each row a Yohoyoryo_stage2Row, and the casts in the
' indexer and the row methods rely on that.
Namespace Schema
''' <summary>
''' DebuggerStepThrough makes the debugger step over this class's members instead of into them when
''' stepping through calling code.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Yohoyoryo_stage2Table
    Inherits DataTable
    Implements System.Collections.IEnumerable

#Region " Consructors "

    ''' <summary>
    ''' Builds the full column set. InitClass must run only once per instance, because adding a
    ''' second column with an existing name throws DuplicateNameException. CreateInstance uses this
    ''' constructor, so each instance the base class creates starts with these columns.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Yohoyoryo_stage2Table")
        InitClass()
    End Sub

    ''' <summary>
    ''' Copies only table-level settings from another table, with no columns, rows or constraints.
    ''' InitClass is not called, so every ...Column property returns Nothing until columns exist and
    ''' InitVars runs. Both table and table.DataSet are dereferenced, so a table without a DataSet
    ''' throws NullReferenceException.
    ''' </summary>
    Friend Sub New(ByVal table As DataTable)
        MyBase.New(table.TableName)
        ' CaseSensitive, Locale and Namespace are copied only when the source table differs from
        ' its DataSet. A value equal to the DataSet's is left unset here, so this table keeps its
        ' own default.
        If table.CaseSensitive <> table.DataSet.CaseSensitive Then
            Me.CaseSensitive = table.CaseSensitive
        End If
        ' Cultures are compared by their names. A table on "en-US" inside a DataSet on "ja-JP" has
        ' its Locale copied, while matching names skip the copy.
        If table.Locale.ToString() <> table.DataSet.Locale.ToString() Then
            Me.Locale = table.Locale
        End If
        If table.Namespace <> table.DataSet.Namespace Then
            Me.Namespace = table.Namespace
        End If
        ' Prefix, MinimumCapacity and DisplayExpression are copied whatever their values.
        Me.Prefix = table.Prefix
        Me.MinimumCapacity = table.MinimumCapacity
        Me.DisplayExpression = table.DisplayExpression
    End Sub

#End Region

#Region " Public Properties "

    ''' <summary>
    ''' Browsable(False) hides Count from property grids. The value is Rows.Count, which still
    ''' includes rows marked Deleted until their changes are accepted.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Count() As Integer
        Get
            Return Me.Rows.Count
        End Get
    End Property

    ''' <summary>
    ''' Indexes Rows by position, and an index outside 0 to Count - 1 throws
    ''' IndexOutOfRangeException. The cast holds for rows this table creates, since
    ''' NewRowFromBuilder builds them as Yohoyoryo_stage2Row.
    ''' </summary>
    Public Default ReadOnly Property Item(ByVal index As Integer) As Yohoyoryo_stage2Row
        Get
            Return CType(Me.Rows(index), Yohoyoryo_stage2Row)
        End Get
    End Property

#End Region

#Region " Privtate Constants "

#End Region

#Region " Friend Properties "
    ''' <summary>
    ''' Every column field belongs to this instance, so each property returns the column set by
    ''' its own InitClass or InitVars.
    ''' </summary>
    Private m_YJcodeColumn As DataColumn
    ''' <summary>
    ''' Like each ...Column property below, this returns Nothing on an instance built by the copy
    ''' constructor until the column exists and InitVars has run.
    ''' </summary>
    Friend ReadOnly Property YJcodeColumn() As DataColumn
        Get
            Return m_YJcodeColumn
        End Get
    End Property

    Private m_Nenrei_saishoColumn As DataColumn
    Friend ReadOnly Property Nenrei_saishoColumn() As DataColumn
        Get
            Return m_Nenrei_saishoColumn
        End Get
    End Property

    Private m_Nenrei_saidaiColumn As DataColumn
    Friend ReadOnly Property Nenrei_saidaiColumn() As DataColumn
        Get
            Return m_Nenrei_saidaiColumn
        End Get
    End Property

    Private m_Nichirei_saishoColumn As DataColumn
    Friend ReadOnly Property Nichirei_saishoColumn() As DataColumn
        Get
            Return m_Nichirei_saishoColumn
        End Get
    End Property

    Private m_Nichirei_saidaiColumn As DataColumn
    Friend ReadOnly Property Nichirei_saidaiColumn() As DataColumn
        Get
            Return m_Nichirei_saidaiColumn
        End Get
    End Property

    Private m_Taiju_keisuColumn As DataColumn
    Friend ReadOnly Property Taiju_keisuColumn() As DataColumn
        Get
            Return m_Taiju_keisuColumn
        End Get
    End Property

    Private m_Taihyomenseki_keisuColumn As DataColumn
    Friend ReadOnly Property Taihyomenseki_keisuColumn() As DataColumn
        Get
            Return m_Taihyomenseki_keisuColumn
        End Get
    End Property

    Private m_Taihyomenseki_taniColumn As DataColumn
    Friend ReadOnly Property Taihyomenseki_taniColumn() As DataColumn
        Get
            Return m_Taihyomenseki_taniColumn
        End Get
    End Property

    Private m_Toyoryo_kubunColumn As DataColumn
    Friend ReadOnly Property Toyoryo_kubunColumn() As DataColumn
        Get
            Return m_Toyoryo_kubunColumn
        End Get
    End Property

    Private m_Toyokaisu_kagenColumn As DataColumn
    Friend ReadOnly Property Toyokaisu_kagenColumn() As DataColumn
        Get
            Return m_Toyokaisu_kagenColumn
        End Get
    End Property

    Private m_Toyokaisu_jogenColumn As DataColumn
    Friend ReadOnly Property Toyokaisu_jogenColumn() As DataColumn
        Get
            Return m_Toyokaisu_jogenColumn
        End Get
    End Property

    Private m_Toyokeiro_daibunrui_codeColumn As DataColumn
    Friend ReadOnly Property Toyokeiro_daibunrui_codeColumn() As DataColumn
        Get
            Return m_Toyokeiro_daibunrui_codeColumn
        End Get
    End Property

    Private m_ToyokeiroColumn As DataColumn
    Friend ReadOnly Property ToyokeiroColumn() As DataColumn
        Get
            Return m_ToyokeiroColumn
        End Get
    End Property

    Private m_ToyotaniColumn As DataColumn
    Friend ReadOnly Property ToyotaniColumn() As DataColumn
        Get
            Return m_ToyotaniColumn
        End Get
    End Property

    Private m_ToyosaishoyoryoColumn As DataColumn
    Friend ReadOnly Property ToyosaishoyoryoColumn() As DataColumn
        Get
            Return m_ToyosaishoyoryoColumn
        End Get
    End Property

    Private m_Toyotujoyoryo_saishoColumn As DataColumn
    Friend ReadOnly Property Toyotujoyoryo_saishoColumn() As DataColumn
        Get
            Return m_Toyotujoyoryo_saishoColumn
        End Get
    End Property

    Private m_Toyotujoyoryo_saidaiColumn As DataColumn
    Friend ReadOnly Property Toyotujoyoryo_saidaiColumn() As DataColumn
        Get
            Return m_Toyotujoyoryo_saidaiColumn
        End Get
    End Property

    Private m_ToyosaidaiyoryoColumn As DataColumn
    Friend ReadOnly Property ToyosaidaiyoryoColumn() As DataColumn
        Get
            Return m_ToyosaidaiyoryoColumn
        End Get
    End Property

    Private m_Toyotani_szColumn As DataColumn
    Friend ReadOnly Property Toyotani_szColumn() As DataColumn
        Get
            Return m_Toyotani_szColumn
        End Get
    End Property

    Private m_Toyosaishoyoryo_szColumn As DataColumn
    Friend ReadOnly Property Toyosaishoyoryo_szColumn() As DataColumn
        Get
            Return m_Toyosaishoyoryo_szColumn
        End Get
    End Property

    Private m_Toyotujoyoryo_saisho_szColumn As DataColumn
    Friend ReadOnly Property Toyotujoyoryo_saisho_szColumn() As DataColumn
        Get
            Return m_Toyotujoyoryo_saisho_szColumn
        End Get
    End Property

    Private m_Toyotujoyoryo_saidai_szColumn As DataColumn
    Friend ReadOnly Property Toyotujoyoryo_saidai_szColumn() As DataColumn
        Get
            Return m_Toyotujoyoryo_saidai_szColumn
        End Get
    End Property

    Private m_Toyosaidaiyoryo_szColumn As DataColumn
    Friend ReadOnly Property Toyosaidaiyoryo_szColumn() As DataColumn
        Get
            Return m_Toyosaidaiyoryo_szColumn
        End Get
    End Property

    Private m_Mujokentoyoryo_jogen_kubunColumn As DataColumn
    Friend ReadOnly Property Mujokentoyoryo_jogen_kubunColumn() As DataColumn
        Get
            Return m_Mujokentoyoryo_jogen_kubunColumn
        End Get
    End Property

    Private m_Mujokentoyoryo_jogenColumn As DataColumn
    Friend ReadOnly Property Mujokentoyoryo_jogenColumn() As DataColumn
        Get
            Return m_Mujokentoyoryo_jogenColumn
        End Get
    End Property

    Private m_Mujokentoyoryo_jogen_szColumn As DataColumn
    Friend ReadOnly Property Mujokentoyoryo_jogen_szColumn() As DataColumn
        Get
            Return m_Mujokentoyoryo_jogen_szColumn
        End Get
    End Property

    Private m_Mujokentoyoryo_tani_kubunColumn As DataColumn
    Friend ReadOnly Property Mujokentoyoryo_tani_kubunColumn() As DataColumn
        Get
            Return m_Mujokentoyoryo_tani_kubunColumn
        End Get
    End Property

    ''' <summary>
    ''' Base_id holds Integer values and, like the String columns, accepts DBNull.
    ''' </summary>
    Private m_Base_idColumn As DataColumn
    Friend ReadOnly Property Base_idColumn() As DataColumn
        Get
            Return m_Base_idColumn
        End Get
    End Property

    ''' <summary>
    ''' Create_date and the four column fields after it are the only ones whose columns reject
    ''' DBNull.
    ''' </summary>
    Private m_Create_dateColumn As DataColumn
    Friend ReadOnly Property Create_dateColumn() As DataColumn
        Get
            Return m_Create_dateColumn
        End Get
    End Property

    Private m_Create_user_idColumn As DataColumn
    Friend ReadOnly Property Create_user_idColumn() As DataColumn
        Get
            Return m_Create_user_idColumn
        End Get
    End Property

    Private m_Update_dateColumn As DataColumn
    Friend ReadOnly Property Update_dateColumn() As DataColumn
        Get
            Return m_Update_dateColumn
        End Get
    End Property

    Private m_Update_user_idColumn As DataColumn
    Friend ReadOnly Property Update_user_idColumn() As DataColumn
        Get
            Return m_Update_user_idColumn
        End Get
    End Property

    ''' <summary>
    ''' Data_state is typed with the DataState enum rather than a primitive type.
    ''' </summary>
    Private m_Data_stateColumn As DataColumn
    Friend ReadOnly Property Data_stateColumn() As DataColumn
        Get
            Return m_Data_stateColumn
        End Get
    End Property

#End Region

#Region " Public Methods "

    ''' <summary>
    ''' Adds a row made by NewYohoyoryo_stage2Row. Rows.Add throws ArgumentException when the row
    ''' already belongs to a table. It throws NoNullAllowedException when any of Create_date,
    ''' Create_user_id, Update_date, Update_user_id or Data_state is still DBNull.
    ''' </summary>
    Public Sub AddYohoyoryo_stage2Row(ByVal row As Yohoyoryo_stage2Row)
        Me.Rows.Add(row)
    End Sub

    Public Function FindByPrimaryKey() As Yohoyoryo_stage2Row
        Return CType(Me.Rows.Find(New Object() {}), Yohoyoryo_stage2Row)
    End Function

    ''' <summary>
    ''' Lets For Each run over the table directly, yielding the rows of Rows in order as Object. A
    ''' loop variable declared as Yohoyoryo_stage2Row gets each row cast.
    ''' </summary>
    Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        Return Me.Rows.GetEnumerator()
    End Function

    ''' <summary>
    ''' The base Clone creates the new table through CreateInstance and copies the schema but no
    ''' rows. The cast holds because CreateInstance returns this type.
    ''' </summary>
    Public Overrides Function Clone() As System.Data.DataTable
        Dim cln As Yohoyoryo_stage2Table = CType(MyBase.Clone(), Yohoyoryo_stage2Table)
        ' This points the clone's column fields at its columns.
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' The base class calls this whenever it needs an empty table of the same type, as in Clone, so
    ''' the copy stays a Yohoyoryo_stage2Table rather than a plain DataTable.
    ''' </summary>
    Protected Overrides Function CreateInstance() As System.Data.DataTable
        Return New Yohoyoryo_stage2Table()
    End Function

    ''' <summary>
    ''' Binds each field by column name through Columns(name), which returns Nothing for a missing
    ''' name. A schema lacking a column therefore leaves that property Nothing instead of failing
    ''' here. A column rename must be made in both InitVars and InitClass, or the two lookups
    ''' disagree.
    ''' </summary>
    Friend Sub InitVars()
        m_YJcodeColumn = Me.Columns("YJcode")
        m_Nenrei_saishoColumn = Me.Columns("Nenrei_saisho")
        m_Nenrei_saidaiColumn = Me.Columns("Nenrei_saidai")
        m_Nichirei_saishoColumn = Me.Columns("Nichirei_saisho")
        m_Nichirei_saidaiColumn = Me.Columns("Nichirei_saidai")
        m_Taiju_keisuColumn = Me.Columns("Taiju_keisu")
        m_Taihyomenseki_keisuColumn = Me.Columns("Taihyomenseki_keisu")
        m_Taihyomenseki_taniColumn = Me.Columns("Taihyomenseki_tani")
        m_Toyoryo_kubunColumn = Me.Columns("Toyoryo_kubun")
        m_Toyokaisu_kagenColumn = Me.Columns("Toyokaisu_kagen")
        m_Toyokaisu_jogenColumn = Me.Columns("Toyokaisu_jogen")
        m_Toyokeiro_daibunrui_codeColumn = Me.Columns("Toyokeiro_daibunrui_code")
        m_ToyokeiroColumn = Me.Columns("Toyokeiro")
        m_ToyotaniColumn = Me.Columns("Toyotani")
        m_ToyosaishoyoryoColumn = Me.Columns("Toyosaishoyoryo")
        m_Toyotujoyoryo_saishoColumn = Me.Columns("Toyotujoyoryo_saisho")
        m_Toyotujoyoryo_saidaiColumn = Me.Columns("Toyotujoyoryo_saidai")
        m_ToyosaidaiyoryoColumn = Me.Columns("Toyosaidaiyoryo")
        m_Toyotani_szColumn = Me.Columns("Toyotani_sz")
        m_Toyosaishoyoryo_szColumn = Me.Columns("Toyosaishoyoryo_sz")
        m_Toyotujoyoryo_saisho_szColumn = Me.Columns("Toyotujoyoryo_saisho_sz")
        m_Toyotujoyoryo_saidai_szColumn = Me.Columns("Toyotujoyoryo_saidai_sz")
        m_Toyosaidaiyoryo_szColumn = Me.Columns("Toyosaidaiyoryo_sz")
        m_Mujokentoyoryo_jogen_kubunColumn = Me.Columns("Mujokentoyoryo_jogen_kubun")
        m_Mujokentoyoryo_jogenColumn = Me.Columns("Mujokentoyoryo_jogen")
        m_Mujokentoyoryo_jogen_szColumn = Me.Columns("Mujokentoyoryo_jogen_sz")
        m_Mujokentoyoryo_tani_kubunColumn = Me.Columns("Mujokentoyoryo_tani_kubun")
        m_Base_idColumn = Me.Columns("Base_id")
        m_Create_dateColumn = Me.Columns("Create_date")
        m_Create_user_idColumn = Me.Columns("Create_user_id")
        m_Update_dateColumn = Me.Columns("Update_date")
        m_Update_user_idColumn = Me.Columns("Update_user_id")
        m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Adds the 33 columns in this order, which fixes their ordinals: YJcode is ordinal 0 and
    ''' Data_state ordinal 32, and positional access such as ItemArray follows them. Each column is
    ''' a stored column (expression Nothing), mapped to an XML element, with its caption equal to
    ''' its name.
    ''' </summary>
    Friend Sub InitClass()
        ' The String columns start here. Each of the 27 accepts DBNull, which is also the value a
        ' new row holds in them until set.
        m_YJcodeColumn = New DataColumn("YJcode", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_YJcodeColumn)
        m_YJcodeColumn.AllowDBNull = True
        m_YJcodeColumn.Caption = "YJcode"

        m_Nenrei_saishoColumn = New DataColumn("Nenrei_saisho", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Nenrei_saishoColumn)
        m_Nenrei_saishoColumn.AllowDBNull = True
        m_Nenrei_saishoColumn.Caption = "Nenrei_saisho"

        m_Nenrei_saidaiColumn = New DataColumn("Nenrei_saidai", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Nenrei_saidaiColumn)
        m_Nenrei_saidaiColumn.AllowDBNull = True
        m_Nenrei_saidaiColumn.Caption = "Nenrei_saidai"

        m_Nichirei_saishoColumn = New DataColumn("Nichirei_saisho", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Nichirei_saishoColumn)
        m_Nichirei_saishoColumn.AllowDBNull = True
        m_Nichirei_saishoColumn.Caption = "Nichirei_saisho"

        m_Nichirei_saidaiColumn = New DataColumn("Nichirei_saidai", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Nichirei_saidaiColumn)
        m_Nichirei_saidaiColumn.AllowDBNull = True
        m_Nichirei_saidaiColumn.Caption = "Nichirei_saidai"

        m_Taiju_keisuColumn = New DataColumn("Taiju_keisu", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Taiju_keisuColumn)
        m_Taiju_keisuColumn.AllowDBNull = True
        m_Taiju_keisuColumn.Caption = "Taiju_keisu"

        m_Taihyomenseki_keisuColumn = New DataColumn("Taihyomenseki_keisu", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Taihyomenseki_keisuColumn)
        m_Taihyomenseki_keisuColumn.AllowDBNull = True
        m_Taihyomenseki_keisuColumn.Caption = "Taihyomenseki_keisu"

        m_Taihyomenseki_taniColumn = New DataColumn("Taihyomenseki_tani", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Taihyomenseki_taniColumn)
        m_Taihyomenseki_taniColumn.AllowDBNull = True
        m_Taihyomenseki_taniColumn.Caption = "Taihyomenseki_tani"

        m_Toyoryo_kubunColumn = New DataColumn("Toyoryo_kubun", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Toyoryo_kubunColumn)
        m_Toyoryo_kubunColumn.AllowDBNull = True
        m_Toyoryo_kubunColumn.Caption = "Toyoryo_kubun"

        m_Toyokaisu_kagenColumn = New DataColumn("Toyokaisu_kagen", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Toyokaisu_kagenColumn)
        m_Toyokaisu_kagenColumn.AllowDBNull = True
        m_Toyokaisu_kagenColumn.Caption = "Toyokaisu_kagen"

        m_Toyokaisu_jogenColumn = New DataColumn("Toyokaisu_jogen", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Toyokaisu_jogenColumn)
        m_Toyokaisu_jogenColumn.AllowDBNull = True
        m_Toyokaisu_jogenColumn.Caption = "Toyokaisu_jogen"

        m_Toyokeiro_daibunrui_codeColumn = New DataColumn("Toyokeiro_daibunrui_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Toyokeiro_daibunrui_codeColumn)
        m_Toyokeiro_daibunrui_codeColumn.AllowDBNull = True
        m_Toyokeiro_daibunrui_codeColumn.Caption = "Toyokeiro_daibunrui_code"

        m_ToyokeiroColumn = New DataColumn("Toyokeiro", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_ToyokeiroColumn)
        m_ToyokeiroColumn.AllowDBNull = True
        m_ToyokeiroColumn.Caption = "Toyokeiro"

        m_ToyotaniColumn = New DataColumn("Toyotani", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_ToyotaniColumn)
        m_ToyotaniColumn.AllowDBNull = True
        m_ToyotaniColumn.Caption = "Toyotani"

        m_ToyosaishoyoryoColumn = New DataColumn("Toyosaishoyoryo", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_ToyosaishoyoryoColumn)
        m_ToyosaishoyoryoColumn.AllowDBNull = True
        m_ToyosaishoyoryoColumn.Caption = "Toyosaishoyoryo"

        m_Toyotujoyoryo_saishoColumn = New DataColumn("Toyotujoyoryo_saisho", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Toyotujoyoryo_saishoColumn)
        m_Toyotujoyoryo_saishoColumn.AllowDBNull = True
        m_Toyotujoyoryo_saishoColumn.Caption = "Toyotujoyoryo_saisho"

        m_Toyotujoyoryo_saidaiColumn = New DataColumn("Toyotujoyoryo_saidai", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Toyotujoyoryo_saidaiColumn)
        m_Toyotujoyoryo_saidaiColumn.AllowDBNull = True
        m_Toyotujoyoryo_saidaiColumn.Caption = "Toyotujoyoryo_saidai"

        m_ToyosaidaiyoryoColumn = New DataColumn("Toyosaidaiyoryo", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_ToyosaidaiyoryoColumn)
        m_ToyosaidaiyoryoColumn.AllowDBNull = True
        m_ToyosaidaiyoryoColumn.Caption = "Toyosaidaiyoryo"

        m_Toyotani_szColumn = New DataColumn("Toyotani_sz", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Toyotani_szColumn)
        m_Toyotani_szColumn.AllowDBNull = True
        m_Toyotani_szColumn.Caption = "Toyotani_sz"

        m_Toyosaishoyoryo_szColumn = New DataColumn("Toyosaishoyoryo_sz", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Toyosaishoyoryo_szColumn)
        m_Toyosaishoyoryo_szColumn.AllowDBNull = True
        m_Toyosaishoyoryo_szColumn.Caption = "Toyosaishoyoryo_sz"

        m_Toyotujoyoryo_saisho_szColumn = New DataColumn("Toyotujoyoryo_saisho_sz", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Toyotujoyoryo_saisho_szColumn)
        m_Toyotujoyoryo_saisho_szColumn.AllowDBNull = True
        m_Toyotujoyoryo_saisho_szColumn.Caption = "Toyotujoyoryo_saisho_sz"

        m_Toyotujoyoryo_saidai_szColumn = New DataColumn("Toyotujoyoryo_saidai_sz", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Toyotujoyoryo_saidai_szColumn)
        m_Toyotujoyoryo_saidai_szColumn.AllowDBNull = True
        m_Toyotujoyoryo_saidai_szColumn.Caption = "Toyotujoyoryo_saidai_sz"

        m_Toyosaidaiyoryo_szColumn = New DataColumn("Toyosaidaiyoryo_sz", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Toyosaidaiyoryo_szColumn)
        m_Toyosaidaiyoryo_szColumn.AllowDBNull = True
        m_Toyosaidaiyoryo_szColumn.Caption = "Toyosaidaiyoryo_sz"

        m_Mujokentoyoryo_jogen_kubunColumn = New DataColumn("Mujokentoyoryo_jogen_kubun", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Mujokentoyoryo_jogen_kubunColumn)
        m_Mujokentoyoryo_jogen_kubunColumn.AllowDBNull = True
        m_Mujokentoyoryo_jogen_kubunColumn.Caption = "Mujokentoyoryo_jogen_kubun"

        m_Mujokentoyoryo_jogenColumn = New DataColumn("Mujokentoyoryo_jogen", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Mujokentoyoryo_jogenColumn)
        m_Mujokentoyoryo_jogenColumn.AllowDBNull = True
        m_Mujokentoyoryo_jogenColumn.Caption = "Mujokentoyoryo_jogen"

        m_Mujokentoyoryo_jogen_szColumn = New DataColumn("Mujokentoyoryo_jogen_sz", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Mujokentoyoryo_jogen_szColumn)
        m_Mujokentoyoryo_jogen_szColumn.AllowDBNull = True
        m_Mujokentoyoryo_jogen_szColumn.Caption = "Mujokentoyoryo_jogen_sz"

        m_Mujokentoyoryo_tani_kubunColumn = New DataColumn("Mujokentoyoryo_tani_kubun", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Mujokentoyoryo_tani_kubunColumn)
        m_Mujokentoyoryo_tani_kubunColumn.AllowDBNull = True
        m_Mujokentoyoryo_tani_kubunColumn.Caption = "Mujokentoyoryo_tani_kubun"

        m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Base_idColumn)
        m_Base_idColumn.AllowDBNull = True
        m_Base_idColumn.Caption = "Base_id"

        ' From Create_date on, AllowDBNull is False and no DefaultValue is set, so DBNull stays in
        ' these five columns until the caller fills them. Adding a row with any of them empty, or
        ' ending an edit that leaves one empty, throws NoNullAllowedException.
        m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Create_dateColumn)
        m_Create_dateColumn.AllowDBNull = False
        m_Create_dateColumn.Caption = "Create_date"

        m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Create_user_idColumn)
        m_Create_user_idColumn.AllowDBNull = False
        m_Create_user_idColumn.Caption = "Create_user_id"

        m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Update_dateColumn)
        m_Update_dateColumn.AllowDBNull = False
        m_Update_dateColumn.Caption = "Update_date"

        m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Update_user_idColumn)
        m_Update_user_idColumn.AllowDBNull = False
        m_Update_user_idColumn.Caption = "Update_user_id"

        ' The DataType is the DataState enum, so values read back from this column come out as
        ' that enum. Like the four columns before it, it has no default.
        m_Data_stateColumn = New DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Data_stateColumn)
        m_Data_stateColumn.AllowDBNull = False
        m_Data_stateColumn.Caption = "Data_state"
    End Sub

    ''' <summary>
    ''' Returns a detached row from NewRow. The row has this table's schema but is not in Rows until
    ''' it is passed to AddYohoyoryo_stage2Row, and every column starts as DBNull.
    ''' </summary>
    Public Function NewYohoyoryo_stage2Row() As Yohoyoryo_stage2Row
        Return CType(Me.NewRow(), Yohoyoryo_stage2Row)
    End Function

    ''' <summary>
    ''' Each row the base class creates for this table, through NewRow or when loading data, goes
    ''' through this override. That is what makes the Yohoyoryo_stage2Row casts in this class hold.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Yohoyoryo_stage2Row(builder)
    End Function

    ''' <summary>
    ''' Reports the row type to the base class, which uses it when it builds arrays of rows, for
    ''' example from Select.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Yohoyoryo_stage2Row)
    End Function

    ''' <summary>
    ''' This override and the three below only call the base class, which raises the matching
    ''' RowChanged, RowChanging, RowDeleted or RowDeleting event. Per-table handling would go here,
    ''' and keeping the MyBase call keeps those events raised.
    ''' </summary>
    Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
        MyBase.OnRowChanged(e)
    End Sub

    Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
        MyBase.OnRowChanging(e)
    End Sub

    Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
        MyBase.OnRowDeleted(e)
    End Sub

    Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
        MyBase.OnRowDeleting(e)
    End Sub

    ''' <summary>
    ''' Rows.Remove takes the row out of the table at once instead of marking it Deleted, so no
    ''' deletion is left for a later update to send. row.Delete is the call that records one.
    ''' </summary>
    Public Sub RemoveYohoyoryo_stage2Row(ByVal row As Yohoyoryo_stage2Row)
        Me.Rows.Remove(row)
    End Sub

    Public Function AddYohoyoryo_stage2Row() As Yohoyoryo_stage2Row
        Dim row As Yohoyoryo_stage2Row = CType(Me.NewRow(), Yohoyoryo_stage2Row)
        row.ItemArray = New Object() {0}
        Me.Rows.Add(row)
        Return row
    End Function

#End Region

End Class
End Namespace
