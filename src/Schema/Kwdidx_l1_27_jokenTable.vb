Namespace Schema
''' <summary>
''' Typed DataTable with eleven columns, all created once in InitClass and cached in the fields
''' below. The attribute makes the debugger step over this class's members rather than into them.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Kwdidx_l1_27_jokenTable
    Inherits DataTable

    ''' <summary>
    ''' Each field holds the same DataColumn object that sits in Columns. InitClass sets it on
    ''' construction and InitVars resets it on a clone; it stays Nothing if InitVars finds no column
    ''' with the expected name.
    ''' </summary>
    Private m_Kwd_prm_code1Column As DataColumn
    Private m_Kwd_prm_code2Column As DataColumn
    Private m_Kwd_bunsho_noColumn As DataColumn
    Private m_JokenflagColumn As DataColumn
    Private m_BunshoColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Friend, so only code in this assembly creates the table directly. The base constructor sets
    ''' TableName before InitClass adds the columns, which fixes their ordinals in declaration
    ''' order: Kwd_prm_code1 is 0 and Data_state is 10.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Kwdidx_l1_27_jokenTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Returns the cached column so callers can index rows without a name lookup. It is meaningful
    ''' only after InitClass or InitVars has run.
    ''' </summary>
    Friend ReadOnly Property Kwd_prm_code1Column() As DataColumn
        Get
            Return Me.m_Kwd_prm_code1Column
        End Get
    End Property

    Friend ReadOnly Property Kwd_prm_code2Column() As DataColumn
        Get
            Return Me.m_Kwd_prm_code2Column
        End Get
    End Property

    Friend ReadOnly Property Kwd_bunsho_noColumn() As DataColumn
        Get
            Return Me.m_Kwd_bunsho_noColumn
        End Get
    End Property

    Friend ReadOnly Property JokenflagColumn() As DataColumn
        Get
            Return Me.m_JokenflagColumn
        End Get
    End Property

    Friend ReadOnly Property BunshoColumn() As DataColumn
        Get
            Return Me.m_BunshoColumn
        End Get
    End Property

    Friend ReadOnly Property Base_idColumn() As DataColumn
        Get
            Return Me.m_Base_idColumn
        End Get
    End Property

    Friend ReadOnly Property Create_dateColumn() As DataColumn
        Get
            Return Me.m_Create_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Create_user_idColumn() As DataColumn
        Get
            Return Me.m_Create_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Update_dateColumn() As DataColumn
        Get
            Return Me.m_Update_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Update_user_idColumn() As DataColumn
        Get
            Return Me.m_Update_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Data_stateColumn() As DataColumn
        Get
            Return Me.m_Data_stateColumn
        End Get
    End Property

    ''' <summary>
    ''' Attaches a detached row, normally one from NewKwdidx_l1_27_jokenRow. DataRowCollection.Add
    ''' throws ArgumentException for a row that already belongs to this or another table. No primary
    ''' key or unique constraint is defined, so rows with equal values are all accepted.
    ''' </summary>
    Public Sub AddKwdidx_l1_27_jokenRow(ByVal row As Kwdidx_l1_27_jokenRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone copies the schema into an instance obtained from CreateInstance. InitVars
    ''' then points the cached fields at the clone's own Columns entries, so the clone's typed
    ''' properties do not return this table's columns.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Kwdidx_l1_27_jokenTable = CType(MyBase.Clone, Kwdidx_l1_27_jokenTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' The base class calls this whenever it needs an empty instance of the same type, as in Clone.
    ''' The copy therefore keeps this class and its row type.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Kwdidx_l1_27_jokenTable()
    End Function

    ''' <summary>
    ''' Looks each column up by name; the string must match the name given in InitClass. A mismatch
    ''' leaves that field Nothing without any error until it is used.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Kwd_prm_code1Column = Me.Columns("Kwd_prm_code1")
        Me.m_Kwd_prm_code2Column = Me.Columns("Kwd_prm_code2")
        Me.m_Kwd_bunsho_noColumn = Me.Columns("Kwd_bunsho_no")
        Me.m_JokenflagColumn = Me.Columns("Jokenflag")
        Me.m_BunshoColumn = Me.Columns("Bunsho")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Every column gets no expression, so values are stored rather than computed, and
    ''' MappingType.Element, so each is written as a child element in XML. Codes and texts are
    ''' String, the flag and ids Integer, the dates DateTime, and Data_state uses the DataState enum
    ''' type.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Kwd_prm_code1Column = New DataColumn("Kwd_prm_code1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Kwd_prm_code1Column)
        Me.m_Kwd_prm_code2Column = New DataColumn("Kwd_prm_code2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Kwd_prm_code2Column)
        Me.m_Kwd_bunsho_noColumn = New DataColumn("Kwd_bunsho_no", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Kwd_bunsho_noColumn)
        Me.m_JokenflagColumn = New DataColumn("Jokenflag", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_JokenflagColumn)
        Me.m_BunshoColumn = New DataColumn("Bunsho", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_BunshoColumn)
        Me.m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Base_idColumn)
        Me.m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_dateColumn)
        Me.m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_user_idColumn)
        Me.m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_dateColumn)
        Me.m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_user_idColumn)
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow builds the row through NewRowFromBuilder below, so the CType cast matches. The row
    ''' carries this table's schema but stays outside Rows until it is passed to
    ''' AddKwdidx_l1_27_jokenRow.
    ''' </summary>
    Public Function NewKwdidx_l1_27_jokenRow() As Kwdidx_l1_27_jokenRow
        Return CType(Me.NewRow, Kwdidx_l1_27_jokenRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Kwdidx_l1_27_jokenRow(builder)
    End Function

    ''' <summary>
    ''' The base class uses this type when it creates arrays of rows, such as those Select returns.
    ''' Those arrays can therefore be cast to Kwdidx_l1_27_jokenRow().
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Kwdidx_l1_27_jokenRow)
    End Function
End Class
End Namespace
