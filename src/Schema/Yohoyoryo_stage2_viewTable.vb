Namespace Schema
''' <summary>
''' Typed DataTable with twelve String columns, built the same way as Yohoyoryo_all_viewTable. The
''' constructor runs InitClass, Clone rebinds the fields through InitVars, and NewRowFromBuilder
''' with GetRowType make every row a Yohoyoryo_stage2_viewRow. Only Drug_code, Drug_name and
''' Tani_mei_sz have the same names in both tables, so any copy between the two must map the other
''' columns by name.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Yohoyoryo_stage2_viewTable
    Inherits DataTable

    ''' <summary>
    ''' One cached column object per column, set by InitClass and refreshed by InitVars. A rename
    ''' must change the field, its property and both of those methods together.
    ''' </summary>
    Private m_Drug_codeColumn As DataColumn
    Private m_Drug_nameColumn As DataColumn
    Private m_Nenrei_saishoColumn As DataColumn
    Private m_Nenrei_saidaiColumn As DataColumn
    Private m_Taiju_keisuColumn As DataColumn
    Private m_Taihyomenseki_keisuColumn As DataColumn
    Private m_Toyoryo_kubunColumn As DataColumn
    Private m_Toyokaisu_jogenColumn As DataColumn
    Private m_Tani_mei_szColumn As DataColumn
    Private m_Toyosaidaiyoryo_szColumn As DataColumn
    Private m_Mujokentoyoryo_jogen_kubunColumn As DataColumn
    Private m_Mujokentoyoryo_jogen_szColumn As DataColumn

    ''' <summary>
    ''' Friend, so only code in the same assembly can create the table. InitClass runs before the
    ''' table is used, so the columns exist before any row is made.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Yohoyoryo_stage2_viewTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' This and the following accessors return the cached columns. After Clone they hold whatever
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

    Friend ReadOnly Property Nenrei_saishoColumn() As DataColumn
        Get
            Return Me.m_Nenrei_saishoColumn
        End Get
    End Property

    Friend ReadOnly Property Nenrei_saidaiColumn() As DataColumn
        Get
            Return Me.m_Nenrei_saidaiColumn
        End Get
    End Property

    Friend ReadOnly Property Taiju_keisuColumn() As DataColumn
        Get
            Return Me.m_Taiju_keisuColumn
        End Get
    End Property

    Friend ReadOnly Property Taihyomenseki_keisuColumn() As DataColumn
        Get
            Return Me.m_Taihyomenseki_keisuColumn
        End Get
    End Property

    Friend ReadOnly Property Toyoryo_kubunColumn() As DataColumn
        Get
            Return Me.m_Toyoryo_kubunColumn
        End Get
    End Property

    Friend ReadOnly Property Toyokaisu_jogenColumn() As DataColumn
        Get
            Return Me.m_Toyokaisu_jogenColumn
        End Get
    End Property

    Friend ReadOnly Property Tani_mei_szColumn() As DataColumn
        Get
            Return Me.m_Tani_mei_szColumn
        End Get
    End Property

    Friend ReadOnly Property Toyosaidaiyoryo_szColumn() As DataColumn
        Get
            Return Me.m_Toyosaidaiyoryo_szColumn
        End Get
    End Property

    Friend ReadOnly Property Mujokentoyoryo_jogen_kubunColumn() As DataColumn
        Get
            Return Me.m_Mujokentoyoryo_jogen_kubunColumn
        End Get
    End Property

    Friend ReadOnly Property Mujokentoyoryo_jogen_szColumn() As DataColumn
        Get
            Return Me.m_Mujokentoyoryo_jogen_szColumn
        End Get
    End Property

    ''' <summary>
    ''' Attaches a row made by NewYohoyoryo_stage2_viewRow. A row that already belongs to a table is
    ''' refused by the base collection.
    ''' </summary>
    Public Sub AddYohoyoryo_stage2_viewRow(ByVal row As Yohoyoryo_stage2_viewRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The instance comes from CreateInstance, so the cast holds. InitVars realigns the fields with
    ''' the clone's own columns, and no data rows are copied.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Yohoyoryo_stage2_viewTable = CType(MyBase.Clone, Yohoyoryo_stage2_viewTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Used by the base class whenever it needs a fresh table of this kind, including during Clone.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Yohoyoryo_stage2_viewTable()
    End Function

    ''' <summary>
    ''' A name missing from Columns yields Nothing instead of an error, so these strings must match
    ''' InitClass exactly.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Drug_codeColumn = Me.Columns("Drug_code")
        Me.m_Drug_nameColumn = Me.Columns("Drug_name")
        Me.m_Nenrei_saishoColumn = Me.Columns("Nenrei_saisho")
        Me.m_Nenrei_saidaiColumn = Me.Columns("Nenrei_saidai")
        Me.m_Taiju_keisuColumn = Me.Columns("Taiju_keisu")
        Me.m_Taihyomenseki_keisuColumn = Me.Columns("Taihyomenseki_keisu")
        Me.m_Toyoryo_kubunColumn = Me.Columns("Toyoryo_kubun")
        Me.m_Toyokaisu_jogenColumn = Me.Columns("Toyokaisu_jogen")
        Me.m_Tani_mei_szColumn = Me.Columns("Tani_mei_sz")
        Me.m_Toyosaidaiyoryo_szColumn = Me.Columns("Toyosaidaiyoryo_sz")
        Me.m_Mujokentoyoryo_jogen_kubunColumn = Me.Columns("Mujokentoyoryo_jogen_kubun")
        Me.m_Mujokentoyoryo_jogen_szColumn = Me.Columns("Mujokentoyoryo_jogen_sz")
    End Sub

    ''' <summary>
    ''' The order of the Add calls sets the ordinals: Drug_code is 0 and Mujokentoyoryo_jogen_sz is
    ''' 11. Every column is String with no expression and XML element mapping, so callers convert
    ''' numeric values themselves.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Drug_codeColumn = New DataColumn("Drug_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Drug_codeColumn)
        Me.m_Drug_nameColumn = New DataColumn("Drug_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Drug_nameColumn)
        Me.m_Nenrei_saishoColumn = New DataColumn("Nenrei_saisho", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Nenrei_saishoColumn)
        Me.m_Nenrei_saidaiColumn = New DataColumn("Nenrei_saidai", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Nenrei_saidaiColumn)
        Me.m_Taiju_keisuColumn = New DataColumn("Taiju_keisu", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Taiju_keisuColumn)
        Me.m_Taihyomenseki_keisuColumn = New DataColumn("Taihyomenseki_keisu", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Taihyomenseki_keisuColumn)
        Me.m_Toyoryo_kubunColumn = New DataColumn("Toyoryo_kubun", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Toyoryo_kubunColumn)
        Me.m_Toyokaisu_jogenColumn = New DataColumn("Toyokaisu_jogen", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Toyokaisu_jogenColumn)
        Me.m_Tani_mei_szColumn = New DataColumn("Tani_mei_sz", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tani_mei_szColumn)
        Me.m_Toyosaidaiyoryo_szColumn = New DataColumn("Toyosaidaiyoryo_sz", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Toyosaidaiyoryo_szColumn)
        Me.m_Mujokentoyoryo_jogen_kubunColumn = New DataColumn("Mujokentoyoryo_jogen_kubun", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Mujokentoyoryo_jogen_kubunColumn)
        Me.m_Mujokentoyoryo_jogen_szColumn = New DataColumn("Mujokentoyoryo_jogen_sz", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Mujokentoyoryo_jogen_szColumn)
    End Sub

    ''' <summary>
    ''' The CType holds because NewRow goes through NewRowFromBuilder. The row stays detached until
    ''' it is added.
    ''' </summary>
    Public Function NewYohoyoryo_stage2_viewRow() As Yohoyoryo_stage2_viewRow
        Return CType(Me.NewRow, Yohoyoryo_stage2_viewRow)
    End Function

    ''' <summary>
    ''' Called for every row the base class creates, including rows filled during loading.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Yohoyoryo_stage2_viewRow(builder)
    End Function

    ''' <summary>
    ''' Names the typed row class for the base DataTable.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Yohoyoryo_stage2_viewRow)
    End Function
End Class
End Namespace
