Namespace Schema
''' <summary>
''' The DebuggerStepThrough attribute makes the debugger step over the members of this class rather
''' than into them.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Inspection_data_seq_viewTable
    Inherits DataTable

    Private m_InspectionColumn As DataColumn
    Private m_SeqColumn As DataColumn

    Friend Sub New()
        MyBase.New("Inspection_data_seq_viewTable")
        Me.InitClass()
    End Sub

    Friend ReadOnly Property InspectionColumn() As DataColumn
        Get
            Return Me.m_InspectionColumn
        End Get
    End Property

    Friend ReadOnly Property SeqColumn() As DataColumn
        Get
            Return Me.m_SeqColumn
        End Get
    End Property

    Public Sub AddInspection_data_seq_viewRow(ByVal row As Inspection_data_seq_viewRow)
        Me.Rows.Add(row)
    End Sub

    Public Overrides Function Clone() As DataTable
        Dim cln As Inspection_data_seq_viewTable = CType(MyBase.Clone, Inspection_data_seq_viewTable)
        ' Re-binds both column fields by name to the columns of the copy, so the accessors on the
        ' clone return the clone's own columns.
        cln.InitVars()
        Return cln
    End Function

    Protected Overrides Function CreateInstance() As DataTable
        Return New Inspection_data_seq_viewTable()
    End Function

    Friend Sub InitVars()
        ' Lookups are by column name, so these names must match the ones used in InitClass; a name
        ' that is not found leaves its field as Nothing.
        Me.m_InspectionColumn = Me.Columns("Inspection")
        Me.m_SeqColumn = Me.Columns("Seq")
    End Sub

    Friend Sub InitClass()
        Me.m_InspectionColumn = New DataColumn("Inspection", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_InspectionColumn)
        ' Seq is a String column here, so sorting on it orders text, not numbers: "10" sorts
        ' before "9".
        Me.m_SeqColumn = New DataColumn("Seq", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_SeqColumn)
    End Sub

    Public Function NewInspection_data_seq_viewRow() As Inspection_data_seq_viewRow
        ' NewRow builds the row through NewRowFromBuilder below, which is why this cast to the
        ' typed row succeeds.
        Return CType(Me.NewRow, Inspection_data_seq_viewRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Inspection_data_seq_viewRow(builder)
    End Function

    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Inspection_data_seq_viewRow)
    End Function
End Class
End Namespace
