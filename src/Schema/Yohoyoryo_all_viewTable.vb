Namespace Schema
''' <summary>
''' Typed DataTable with twenty-one String columns, each held in its own field. The constructor
''' names the table and runs InitClass to build the columns. Clone and CreateInstance let the base
''' DataTable copy it as this same type. NewRowFromBuilder and GetRowType make every row it creates
''' a Yohoyoryo_all_viewRow. DebuggerStepThrough makes the debugger step over this class's code
''' rather than into it.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Yohoyoryo_all_viewTable
    Inherits DataTable

    ''' <summary>
    ''' Each field caches the DataColumn object for one column, so rows can be indexed by object
    ''' instead of by name. InitClass creates these objects and InitVars looks them up again. A
    ''' column that is added or renamed must therefore change in four places together: this field
    ''' list, its property, InitClass and InitVars.
    ''' </summary>
    Private m_Drug_codeColumn As DataColumn
    Private m_Drug_nameColumn As DataColumn
    Private m_Yoho_nenrei_taiju_menseki_kubunColumn As DataColumn
    Private m_Yoho_nenrei_kubun_codeColumn As DataColumn
    Private m_Nenrei_kubun_meiColumn As DataColumn
    Private m_Nenrei_kubun_nenrei_kansan_saishoColumn As DataColumn
    Private m_Nenrei_kubun_nenrei_kansan_saidaiColumn As DataColumn
    Private m_Nenrei_kubun_nissu_kansan_saishoColumn As DataColumn
    Private m_Nenrei_kubun_nissu_kansa_saidaiColumn As DataColumn
    Private m_Yoho_taiju_keisuColumn As DataColumn
    Private m_Yoho_taihyomenseki_keisuColumn As DataColumn
    Private m_Yoho_toyoryo_kubunColumn As DataColumn
    Private m_Yoho_toyokaisu_kubun_jogenColumn As DataColumn
    Private m_Toyokaisu_meiColumn As DataColumn
    Private m_Toyokaisu_keisuColumn As DataColumn
    Private m_Yoho_toyakunisu_jogenColumn As DataColumn
    Private m_Tani_meiColumn As DataColumn
    Private m_Tani_mei_szColumn As DataColumn
    Private m_Yoho_toyosaidaiyoryo_szColumn As DataColumn
    Private m_Yoho_mujokentoyoryo_jogen_kubunColumn As DataColumn
    Private m_Yoho_mujokentoyoryo_jogen_szColumn As DataColumn

    ''' <summary>
    ''' Friend, so only code in the same assembly can create the table. The base constructor sets
    ''' the table name. InitClass has to run here so that every column exists before NewRow or a row
    ''' builder is used.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Yohoyoryo_all_viewTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' This and the following Friend accessors return the cached column objects unchanged. After
    ''' construction they point at the columns InitClass added. After Clone they hold whatever
    ''' InitVars found by name.
    ''' </summary>
    Friend ReadOnly Property Drug_codeColumn() As DataColumn
        Get
            Return Me.m_Drug_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Drug_nameColumn() As DataColumn
        Get
            Return Me.m_Drug_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_nenrei_taiju_menseki_kubunColumn() As DataColumn
        Get
            Return Me.m_Yoho_nenrei_taiju_menseki_kubunColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_nenrei_kubun_codeColumn() As DataColumn
        Get
            Return Me.m_Yoho_nenrei_kubun_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Nenrei_kubun_meiColumn() As DataColumn
        Get
            Return Me.m_Nenrei_kubun_meiColumn
        End Get
    End Property

    Friend ReadOnly Property Nenrei_kubun_nenrei_kansan_saishoColumn() As DataColumn
        Get
            Return Me.m_Nenrei_kubun_nenrei_kansan_saishoColumn
        End Get
    End Property

    Friend ReadOnly Property Nenrei_kubun_nenrei_kansan_saidaiColumn() As DataColumn
        Get
            Return Me.m_Nenrei_kubun_nenrei_kansan_saidaiColumn
        End Get
    End Property

    Friend ReadOnly Property Nenrei_kubun_nissu_kansan_saishoColumn() As DataColumn
        Get
            Return Me.m_Nenrei_kubun_nissu_kansan_saishoColumn
        End Get
    End Property

    Friend ReadOnly Property Nenrei_kubun_nissu_kansa_saidaiColumn() As DataColumn
        Get
            Return Me.m_Nenrei_kubun_nissu_kansa_saidaiColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_taiju_keisuColumn() As DataColumn
        Get
            Return Me.m_Yoho_taiju_keisuColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_taihyomenseki_keisuColumn() As DataColumn
        Get
            Return Me.m_Yoho_taihyomenseki_keisuColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_toyoryo_kubunColumn() As DataColumn
        Get
            Return Me.m_Yoho_toyoryo_kubunColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_toyokaisu_kubun_jogenColumn() As DataColumn
        Get
            Return Me.m_Yoho_toyokaisu_kubun_jogenColumn
        End Get
    End Property

    Friend ReadOnly Property Toyokaisu_meiColumn() As DataColumn
        Get
            Return Me.m_Toyokaisu_meiColumn
        End Get
    End Property

    Friend ReadOnly Property Toyokaisu_keisuColumn() As DataColumn
        Get
            Return Me.m_Toyokaisu_keisuColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_toyakunisu_jogenColumn() As DataColumn
        Get
            Return Me.m_Yoho_toyakunisu_jogenColumn
        End Get
    End Property

    Friend ReadOnly Property Tani_meiColumn() As DataColumn
        Get
            Return Me.m_Tani_meiColumn
        End Get
    End Property

    Friend ReadOnly Property Tani_mei_szColumn() As DataColumn
        Get
            Return Me.m_Tani_mei_szColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_toyosaidaiyoryo_szColumn() As DataColumn
        Get
            Return Me.m_Yoho_toyosaidaiyoryo_szColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_mujokentoyoryo_jogen_kubunColumn() As DataColumn
        Get
            Return Me.m_Yoho_mujokentoyoryo_jogen_kubunColumn
        End Get
    End Property

    Friend ReadOnly Property Yoho_mujokentoyoryo_jogen_szColumn() As DataColumn
        Get
            Return Me.m_Yoho_mujokentoyoryo_jogen_szColumn
        End Get
    End Property

    ''' <summary>
    ''' Takes a row made by NewYohoyoryo_all_viewRow, which starts out detached. The base Rows
    ''' collection rejects a row that already belongs to a table.
    ''' </summary>
    Public Sub AddYohoyoryo_all_viewRow(ByVal row As Yohoyoryo_all_viewRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' MyBase.Clone obtains its new instance through CreateInstance, so the CType cannot fail.
    ''' InitVars then looks each column up by name so the clone's accessors match the columns the
    ''' clone actually holds. The clone copies no data rows.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Yohoyoryo_all_viewTable = CType(MyBase.Clone, Yohoyoryo_all_viewTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' The base class calls this whenever it needs a fresh table of this kind, including during
    ''' Clone. Returning this type instead of a plain DataTable is what lets Clone cast its result.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Yohoyoryo_all_viewTable()
    End Function

    ''' <summary>
    ''' Looks up each column by exact name. DataColumnCollection returns Nothing for a name it does
    ''' not hold, so a mistyped string here leaves the field Nothing instead of raising an error.
    ''' Every string must match the one used in InitClass character for character.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Drug_codeColumn = Me.Columns("Drug_code")
        Me.m_Drug_nameColumn = Me.Columns("Drug_name")
        Me.m_Yoho_nenrei_taiju_menseki_kubunColumn = Me.Columns("Yoho_nenrei_taiju_menseki_kubun")
        Me.m_Yoho_nenrei_kubun_codeColumn = Me.Columns("Yoho_nenrei_kubun_code")
        Me.m_Nenrei_kubun_meiColumn = Me.Columns("Nenrei_kubun_mei")
        Me.m_Nenrei_kubun_nenrei_kansan_saishoColumn = Me.Columns("Nenrei_kubun_nenrei_kansan_saisho")
        Me.m_Nenrei_kubun_nenrei_kansan_saidaiColumn = Me.Columns("Nenrei_kubun_nenrei_kansan_saidai")
        Me.m_Nenrei_kubun_nissu_kansan_saishoColumn = Me.Columns("Nenrei_kubun_nissu_kansan_saisho")
        Me.m_Nenrei_kubun_nissu_kansa_saidaiColumn = Me.Columns("Nenrei_kubun_nissu_kansa_saidai")
        Me.m_Yoho_taiju_keisuColumn = Me.Columns("Yoho_taiju_keisu")
        Me.m_Yoho_taihyomenseki_keisuColumn = Me.Columns("Yoho_taihyomenseki_keisu")
        Me.m_Yoho_toyoryo_kubunColumn = Me.Columns("Yoho_toyoryo_kubun")
        Me.m_Yoho_toyokaisu_kubun_jogenColumn = Me.Columns("Yoho_toyokaisu_kubun_jogen")
        Me.m_Toyokaisu_meiColumn = Me.Columns("Toyokaisu_mei")
        Me.m_Toyokaisu_keisuColumn = Me.Columns("Toyokaisu_keisu")
        Me.m_Yoho_toyakunisu_jogenColumn = Me.Columns("Yoho_toyakunisu_jogen")
        Me.m_Tani_meiColumn = Me.Columns("Tani_mei")
        Me.m_Tani_mei_szColumn = Me.Columns("Tani_mei_sz")
        Me.m_Yoho_toyosaidaiyoryo_szColumn = Me.Columns("Yoho_toyosaidaiyoryo_sz")
        Me.m_Yoho_mujokentoyoryo_jogen_kubunColumn = Me.Columns("Yoho_mujokentoyoryo_jogen_kubun")
        Me.m_Yoho_mujokentoyoryo_jogen_szColumn = Me.Columns("Yoho_mujokentoyoryo_jogen_sz")
    End Sub

    ''' <summary>
    ''' Each column is created and then added immediately, so the order of these Add calls fixes the
    ''' ordinals: Drug_code is 0 and Yoho_mujokentoyoryo_jogen_sz is 20. Every column is typed
    ''' String, with Nothing as its expression (so nothing is computed) and element mapping for XML.
    ''' Values therefore arrive as text or DBNull, and any caller needing numbers must convert them
    ''' itself.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Drug_codeColumn = New DataColumn("Drug_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Drug_codeColumn)
        Me.m_Drug_nameColumn = New DataColumn("Drug_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Drug_nameColumn)
        Me.m_Yoho_nenrei_taiju_menseki_kubunColumn = New DataColumn("Yoho_nenrei_taiju_menseki_kubun", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Yoho_nenrei_taiju_menseki_kubunColumn)
        Me.m_Yoho_nenrei_kubun_codeColumn = New DataColumn("Yoho_nenrei_kubun_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Yoho_nenrei_kubun_codeColumn)
        Me.m_Nenrei_kubun_meiColumn = New DataColumn("Nenrei_kubun_mei", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Nenrei_kubun_meiColumn)
        Me.m_Nenrei_kubun_nenrei_kansan_saishoColumn = New DataColumn("Nenrei_kubun_nenrei_kansan_saisho", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Nenrei_kubun_nenrei_kansan_saishoColumn)
        Me.m_Nenrei_kubun_nenrei_kansan_saidaiColumn = New DataColumn("Nenrei_kubun_nenrei_kansan_saidai", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Nenrei_kubun_nenrei_kansan_saidaiColumn)
        Me.m_Nenrei_kubun_nissu_kansan_saishoColumn = New DataColumn("Nenrei_kubun_nissu_kansan_saisho", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Nenrei_kubun_nissu_kansan_saishoColumn)
        Me.m_Nenrei_kubun_nissu_kansa_saidaiColumn = New DataColumn("Nenrei_kubun_nissu_kansa_saidai", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Nenrei_kubun_nissu_kansa_saidaiColumn)
        Me.m_Yoho_taiju_keisuColumn = New DataColumn("Yoho_taiju_keisu", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Yoho_taiju_keisuColumn)
        Me.m_Yoho_taihyomenseki_keisuColumn = New DataColumn("Yoho_taihyomenseki_keisu", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Yoho_taihyomenseki_keisuColumn)
        Me.m_Yoho_toyoryo_kubunColumn = New DataColumn("Yoho_toyoryo_kubun", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Yoho_toyoryo_kubunColumn)
        Me.m_Yoho_toyokaisu_kubun_jogenColumn = New DataColumn("Yoho_toyokaisu_kubun_jogen", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Yoho_toyokaisu_kubun_jogenColumn)
        Me.m_Toyokaisu_meiColumn = New DataColumn("Toyokaisu_mei", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Toyokaisu_meiColumn)
        Me.m_Toyokaisu_keisuColumn = New DataColumn("Toyokaisu_keisu", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Toyokaisu_keisuColumn)
        Me.m_Yoho_toyakunisu_jogenColumn = New DataColumn("Yoho_toyakunisu_jogen", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Yoho_toyakunisu_jogenColumn)
        Me.m_Tani_meiColumn = New DataColumn("Tani_mei", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tani_meiColumn)
        Me.m_Tani_mei_szColumn = New DataColumn("Tani_mei_sz", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tani_mei_szColumn)
        Me.m_Yoho_toyosaidaiyoryo_szColumn = New DataColumn("Yoho_toyosaidaiyoryo_sz", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Yoho_toyosaidaiyoryo_szColumn)
        Me.m_Yoho_mujokentoyoryo_jogen_kubunColumn = New DataColumn("Yoho_mujokentoyoryo_jogen_kubun", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Yoho_mujokentoyoryo_jogen_kubunColumn)
        Me.m_Yoho_mujokentoyoryo_jogen_szColumn = New DataColumn("Yoho_mujokentoyoryo_jogen_sz", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Yoho_mujokentoyoryo_jogen_szColumn)
    End Sub

    ''' <summary>
    ''' NewRow builds the row through NewRowFromBuilder, which is why the CType always holds. The
    ''' returned row is detached until it is passed to AddYohoyoryo_all_viewRow.
    ''' </summary>
    Public Function NewYohoyoryo_all_viewRow() As Yohoyoryo_all_viewRow
        Return CType(Me.NewRow, Yohoyoryo_all_viewRow)
    End Function

    ''' <summary>
    ''' The base class calls this for each row it creates, both through NewRow and when data is
    ''' loaded. That is how every row of this table becomes the typed row class.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Yohoyoryo_all_viewRow(builder)
    End Function

    ''' <summary>
    ''' Tells the base DataTable which row class to use wherever it creates typed row arrays.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Yohoyoryo_all_viewRow)
    End Function
End Class
End Namespace
