Namespace Schema
''' <summary>
''' DebuggerStepThrough makes the debugger skip over this class's members when stepping through code
''' that uses the table.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Shift_viewTable
    Inherits DataTable

    ''' <summary>
    ''' These four fields are the whole schema of the table; each is assigned in InitClass and again
    ''' in InitVars on a clone.
    ''' </summary>
    Private m_Data_idColumn As DataColumn
    Private m_Shift_idColumn As DataColumn
    Private m_Start_dateColumn As DataColumn
    Private m_End_dateColumn As DataColumn

    ''' <summary>
    ''' The table is named "Shift_viewTable" and gets its four columns before the constructor
    ''' returns; the constructor is Friend, so only this assembly creates one directly.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Shift_viewTable")
        Me.InitClass()
    End Sub

    Friend ReadOnly Property Data_idColumn() As DataColumn
        Get
            Return Me.m_Data_idColumn
        End Get
    End Property

    Friend ReadOnly Property Shift_idColumn() As DataColumn
        Get
            Return Me.m_Shift_idColumn
        End Get
    End Property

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
    ''' The row must have come from NewShift_viewRow on this table; adding a row that is already in
    ''' a table raises an exception.
    ''' </summary>
    Public Sub AddShift_viewRow(ByVal row As Shift_viewRow)
        Me.Rows.Add(row)
    End Sub

    Public Overrides Function Clone() As DataTable
        Dim cln As Shift_viewTable = CType(MyBase.Clone, Shift_viewTable)
        ' After the base copy, InitVars looks up the clone's columns by name so the typed
        ' properties point at them and not at the source table's columns.
        cln.InitVars()
        Return cln
    End Function

    Protected Overrides Function CreateInstance() As DataTable
        Return New Shift_viewTable()
    End Function

    Friend Sub InitVars()
        Me.m_Data_idColumn = Me.Columns("Data_id")
        Me.m_Shift_idColumn = Me.Columns("Shift_id")
        Me.m_Start_dateColumn = Me.Columns("Start_date")
        Me.m_End_dateColumn = Me.Columns("End_date")
    End Sub

    ''' <summary>
    ''' Data_id and Shift_id are Integer and Start_date and End_date are Date; nothing here requires
    ''' End_date to fall on or after Start_date, and every column accepts DBNull.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Data_idColumn = New DataColumn("Data_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_idColumn)
        Me.m_Shift_idColumn = New DataColumn("Shift_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Shift_idColumn)
        Me.m_Start_dateColumn = New DataColumn("Start_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Start_dateColumn)
        Me.m_End_dateColumn = New DataColumn("End_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_End_dateColumn)
    End Sub

    ''' <summary>
    ''' The returned row is detached, so it is not in Rows until AddShift_viewRow adds it.
    ''' </summary>
    Public Function NewShift_viewRow() As Shift_viewRow
        Return CType(Me.NewRow, Shift_viewRow)
    End Function

    ''' <summary>
    ''' Each row DataTable builds for this table becomes a Shift_viewRow, which is what makes the
    ''' cast in NewShift_viewRow valid.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Shift_viewRow(builder)
    End Function

    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Shift_viewRow)
    End Function
End Class
End Namespace
