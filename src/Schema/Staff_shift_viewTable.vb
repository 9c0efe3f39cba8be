Namespace Schema
''' <summary>
''' Typed table of three columns: Data_id, Date and Shift_id. The attribute makes the debugger step
''' over its members instead of into them.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Staff_shift_viewTable
    Inherits DataTable

    Private m_Data_idColumn As DataColumn
    Private m_DateColumn As DataColumn
    Private m_Shift_idColumn As DataColumn

    ''' <summary>
    ''' Only code in this assembly can call this constructor. InitClass runs here, so the column
    ''' fields are set before any row can be created.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Staff_shift_viewTable")
        Me.InitClass()
    End Sub

    Friend ReadOnly Property Data_idColumn() As DataColumn
        Get
            Return Me.m_Data_idColumn
        End Get
    End Property

    Friend ReadOnly Property DateColumn() As DataColumn
        Get
            Return Me.m_DateColumn
        End Get
    End Property

    Friend ReadOnly Property Shift_idColumn() As DataColumn
        Get
            Return Me.m_Shift_idColumn
        End Get
    End Property

    Public Sub AddStaff_shift_viewRow(ByVal row As Staff_shift_viewRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone builds the copy through CreateInstance and copies the schema into it.
    ''' InitVars then re-reads each field by name, so the copy's fields point at the columns the
    ''' copy actually holds.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Staff_shift_viewTable = CType(MyBase.Clone, Staff_shift_viewTable)
        cln.InitVars()
        Return cln
    End Function

    Protected Overrides Function CreateInstance() As DataTable
        Return New Staff_shift_viewTable()
    End Function

    ''' <summary>
    ''' The Columns indexer yields Nothing for an unknown name, so these strings must match the
    ''' names given in InitClass exactly.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Data_idColumn = Me.Columns("Data_id")
        Me.m_DateColumn = Me.Columns("Date")
        Me.m_Shift_idColumn = Me.Columns("Shift_id")
    End Sub

    Friend Sub InitClass()
        Me.m_Data_idColumn = New DataColumn("Data_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_idColumn)
        ' Date is typed String, not Date, so the table does no date parsing or checking on it.
        Me.m_DateColumn = New DataColumn("Date", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_DateColumn)
        Me.m_Shift_idColumn = New DataColumn("Shift_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Shift_idColumn)
    End Sub

    ''' <summary>
    ''' NewRow builds the row through NewRowFromBuilder, which is why this cast succeeds. The row
    ''' stays detached until it is passed to AddStaff_shift_viewRow.
    ''' </summary>
    Public Function NewStaff_shift_viewRow() As Staff_shift_viewRow
        Return CType(Me.NewRow, Staff_shift_viewRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Staff_shift_viewRow(builder)
    End Function

    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Staff_shift_viewRow)
    End Function
End Class
End Namespace
