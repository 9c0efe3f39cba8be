Namespace Schema
''' <summary>
''' DebuggerStepThrough makes the debugger step over the members below instead of into them.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Dosage_kaisu_viewTable
    Inherits DataTable

    ''' <summary>
    ''' Three cached column references, set by InitClass on construction and by InitVars after
    ''' Clone.
    ''' </summary>
    Private m_Medical_codeColumn As DataColumn
    Private m_NameColumn As DataColumn
    Private m_KaisuColumn As DataColumn

    Friend Sub New()
        MyBase.New("Dosage_kaisu_viewTable")
        Me.InitClass()
    End Sub

    Friend ReadOnly Property Medical_codeColumn() As DataColumn
        Get
            Return Me.m_Medical_codeColumn
        End Get
    End Property

    Friend ReadOnly Property NameColumn() As DataColumn
        Get
            Return Me.m_NameColumn
        End Get
    End Property

    Friend ReadOnly Property KaisuColumn() As DataColumn
        Get
            Return Me.m_KaisuColumn
        End Get
    End Property

    ''' <summary>
    ''' No key is defined, so rows repeating a Medical_code are all kept.
    ''' </summary>
    Public Sub AddDosage_kaisu_viewRow(ByVal row As Dosage_kaisu_viewRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone returns an empty copy built through CreateInstance; InitVars rebinds its
    ''' cached fields to its own columns.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Dosage_kaisu_viewTable = CType(MyBase.Clone, Dosage_kaisu_viewTable)
        cln.InitVars()
        Return cln
    End Function

    Protected Overrides Function CreateInstance() As DataTable
        Return New Dosage_kaisu_viewTable()
    End Function

    ''' <summary>
    ''' A name not present in Columns leaves its field Nothing.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Medical_codeColumn = Me.Columns("Medical_code")
        Me.m_NameColumn = Me.Columns("Name")
        Me.m_KaisuColumn = Me.Columns("Kaisu")
    End Sub

    ''' <summary>
    ''' Ordinals follow the add order: Medical_code 0, Name 1, Kaisu 2; all three allow DBNull and
    ''' map to XML elements.
    ''' </summary>
    Friend Sub InitClass()
        ' Medical_code is typed Integer in this table, so an assigned string must parse as a
        ' number or the assignment raises ArgumentException.
        Me.m_Medical_codeColumn = New DataColumn("Medical_code", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Medical_codeColumn)
        Me.m_NameColumn = New DataColumn("Name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_NameColumn)
        Me.m_KaisuColumn = New DataColumn("Kaisu", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_KaisuColumn)
    End Sub

    ''' <summary>
    ''' The cast succeeds because rows are built by NewRowFromBuilder; the row is detached until
    ''' AddDosage_kaisu_viewRow.
    ''' </summary>
    Public Function NewDosage_kaisu_viewRow() As Dosage_kaisu_viewRow
        Return CType(Me.NewRow, Dosage_kaisu_viewRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Dosage_kaisu_viewRow(builder)
    End Function

    ''' <summary>
    ''' Used by the base for row arrays such as those from Select.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Dosage_kaisu_viewRow)
    End Function
End Class
End Namespace
