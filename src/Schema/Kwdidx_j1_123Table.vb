' Defines a typed DataTable of Kwdidx_j1_123Row objects with eight columns: two required string
' codes, a nullable Base_id, creation and update dates and user ids, and a Data_state enum column.
' The parameterless constructor runs InitClass, which creates every column and keeps a reference
' to each in the instance fields. InitVars later looks the same columns up by name, as Clone needs
' after the base copy. Rows are made by NewKwdidx_j1_123Row through NewRowFromBuilder, attached
' with AddKwdidx_j1_123Row, and read through the Item indexer or For Each.
Option Explicit On
Option Strict On

Namespace Schema
''' <summary>
''' The debugger steps over, not into, this class's members.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Kwdidx_j1_123Table
	Inherits System.Data.DataTable
    Implements System.Collections.IEnumerable


	''' <summary>
	''' These fields belong to this instance. Each Kwdidx_j1_123Table holds its own column
	''' references, set by its own InitClass or InitVars.
	''' </summary>
	Private m_Kwd_wrd_codeColumn As System.Data.DataColumn
	Private m_Bun_noColumn As System.Data.DataColumn
    Private m_Base_idColumn As System.Data.DataColumn
	Private m_Create_dateColumn As System.Data.DataColumn
	Private m_Create_user_idColumn As System.Data.DataColumn
	Private m_Update_dateColumn As System.Data.DataColumn
	Private m_Update_user_idColumn As System.Data.DataColumn
	Private m_Data_stateColumn As System.Data.DataColumn


    ''' <summary>
    ''' InitClass has to run here so that the column fields are set before NewKwdidx_j1_123Row is
    ''' used.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Kwdidx_j1_123Table")
        InitClass()
    End Sub

    ''' <summary>
    ''' Copies table-level settings only; no columns are added, so every column field is Nothing
    ''' until InitVars runs on a table holding the named columns.
    ''' </summary>
    Friend Sub New(ByVal table As System.Data.DataTable)
        MyBase.New(table.TableName)
        ' table.DataSet must not be Nothing, because each test reads it; a value is copied only
        ' when it differs, so a value equal to the DataSet's keeps being inherited from it.
        If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
            CaseSensitive = table.CaseSensitive
        End If
        ' Locales are compared by culture name, so equal names copy nothing even for separate
        ' CultureInfo objects.
        If (table.Locale.ToString() <> table.DataSet.Locale.ToString()) Then
            Locale = table.Locale
        End If
        If (table.Namespace <> table.DataSet.Namespace) Then
            Me.Namespace = table.Namespace
        End If
        Prefix = table.Prefix
        MinimumCapacity = table.MinimumCapacity
        DisplayExpression = table.DisplayExpression
    End Sub

    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Count() As Integer
        Get
            ' Hidden from property grids by Browsable(False); it is 0 for an empty table.
            Return Rows.Count
        End Get
    End Property

    Default Public ReadOnly Property Item(ByVal index As Integer) As Kwdidx_j1_123Row
        Get
            ' Throws for an index outside 0 to Count minus 1; the cast is sound because this table
            ' makes only Kwdidx_j1_123Row rows.
            Return CType(Rows(index), Kwdidx_j1_123Row)
        End Get
    End Property

    ''' <summary>
    ''' These column accessors return Nothing after the copy constructor until InitVars has run.
    ''' </summary>
    Friend ReadOnly Property Kwd_wrd_codeColumn() As System.Data.DataColumn
        Get
            Return m_Kwd_wrd_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Bun_noColumn() As System.Data.DataColumn
        Get
            Return m_Bun_noColumn
        End Get
    End Property

    Friend ReadOnly Property Base_idColumn() As System.Data.DataColumn
        Get
            Return m_Base_idColumn
        End Get
    End Property

    Friend ReadOnly Property Create_dateColumn() As System.Data.DataColumn
        Get
            Return m_Create_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Create_user_idColumn() As System.Data.DataColumn
        Get
            Return m_Create_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Update_dateColumn() As System.Data.DataColumn
        Get
            Return m_Update_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Update_user_idColumn() As System.Data.DataColumn
        Get
            Return m_Update_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Data_stateColumn() As System.Data.DataColumn
        Get
            Return m_Data_stateColumn
        End Get
    End Property

    ''' <summary>
    ''' The row must come from this table's NewKwdidx_j1_123Row and not be attached; Rows.Add also
    ''' throws while Kwd_wrd_code, Bun_no, either date, either user id or Data_state is DBNull.
    ''' </summary>
    Public Overloads Sub AddKwdidx_j1_123Row(ByVal row As Kwdidx_j1_123Row)
        Rows.Add(row)
    End Sub

    Public Overloads Function FindByPrimaryKey() As Kwdidx_j1_123Row
        Return CType(Rows.Find(New Object(-1) {}), Kwdidx_j1_123Row)
    End Function

	''' <summary>
	''' Gives For Each the rows in collection order, each castable to Kwdidx_j1_123Row.
	''' </summary>
	Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
		Return Me.Rows.GetEnumerator
	End Function

    ''' <summary>
    ''' InitVars rebinds the column fields to the clone's columns.
    ''' </summary>
    Public Overrides Function Clone() As System.Data.DataTable
        ' The base Clone creates the copy by calling CreateInstance, so this cast holds.
        Dim cln As Kwdidx_j1_123Table = CType(MyBase.Clone, Kwdidx_j1_123Table)
        cln.InitVars()
        Return cln
    End Function

    Protected Overrides Function CreateInstance() As System.Data.DataTable
        Return New Kwdidx_j1_123Table
    End Function

    ''' <summary>
    ''' Each lookup returns Nothing when the name is absent, leaving that field Nothing without
    ''' raising an error.
    ''' </summary>
    Friend Sub InitVars()
        m_Kwd_wrd_codeColumn = Columns("Kwd_wrd_code")
        m_Bun_noColumn = Columns("Bun_no")
        m_Base_idColumn = Columns("Base_id")
        m_Create_dateColumn = Columns("Create_date")
        m_Create_user_idColumn = Columns("Create_user_id")
        m_Update_dateColumn = Columns("Update_date")
        m_Update_user_idColumn = Columns("Update_user_id")
        m_Data_stateColumn = Columns("Data_state")
    End Sub

    Friend Sub InitClass()
        ' Add order fixes the ordinals, Kwd_wrd_code at 0 through Data_state at 7; only Base_id
        ' allows DBNull, so a row needs seven values set before Rows.Add accepts it.
        m_Kwd_wrd_codeColumn = New System.Data.DataColumn("Kwd_wrd_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Columns.Add(m_Kwd_wrd_codeColumn)
        m_Kwd_wrd_codeColumn.AllowDBNull = False
        m_Kwd_wrd_codeColumn.Caption = "Kwd_wrd_code"
        m_Bun_noColumn = New System.Data.DataColumn("Bun_no", GetType(String), Nothing, System.Data.MappingType.Element)
        Columns.Add(m_Bun_noColumn)
        m_Bun_noColumn.AllowDBNull = False
        m_Bun_noColumn.Caption = "Bun_no"
        m_Base_idColumn = New System.Data.DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Columns.Add(m_Base_idColumn)
        m_Base_idColumn.AllowDBNull = True
        m_Base_idColumn.Caption = "Base_id"
        m_Create_dateColumn = New System.Data.DataColumn("Create_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
        Columns.Add(m_Create_dateColumn)
        m_Create_dateColumn.AllowDBNull = False
        m_Create_dateColumn.Caption = "Create_date"
        m_Create_user_idColumn = New System.Data.DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Columns.Add(m_Create_user_idColumn)
        m_Create_user_idColumn.AllowDBNull = False
        m_Create_user_idColumn.Caption = "Create_user_id"
        m_Update_dateColumn = New System.Data.DataColumn("Update_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
        Columns.Add(m_Update_dateColumn)
        m_Update_dateColumn.AllowDBNull = False
        m_Update_dateColumn.Caption = "Update_date"
        m_Update_user_idColumn = New System.Data.DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Columns.Add(m_Update_user_idColumn)
        m_Update_user_idColumn.AllowDBNull = False
        m_Update_user_idColumn.Caption = "Update_user_id"
        ' Data_state holds FENDAZA.Common.Enums.DataState values.
        m_Data_stateColumn = New System.Data.DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Columns.Add(m_Data_stateColumn)
        m_Data_stateColumn.AllowDBNull = False
        m_Data_stateColumn.Caption = "Data_state"
    End Sub

    ''' <summary>
    ''' The row starts detached with every column DBNull; it joins Rows only when it is added.
    ''' </summary>
    Public Function NewKwdidx_j1_123Row() As Kwdidx_j1_123Row
        Return CType(NewRow, Kwdidx_j1_123Row)
    End Function

    ''' <summary>
    ''' The base NewRow calls this, giving each row the typed class that Item and the row casts rely
    ''' on.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
        Return New Kwdidx_j1_123Row(builder)
    End Function

    ''' <summary>
    ''' The base class builds row arrays of this element type.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Kwdidx_j1_123Row)
    End Function

    ''' <summary>
    ''' These four overrides forward to the base, which raises the public row events; removing the
    ''' MyBase call would silence them.
    ''' </summary>
    Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
        MyBase.OnRowChanged(e)
    End Sub

    Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
        MyBase.OnRowChanging(e)
    End Sub

    Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
        MyBase.OnRowDeleted(e)
    End Sub

    Protected Overrides Sub OnRowDeleting(ByVal e As System.Data.DataRowChangeEventArgs)
        MyBase.OnRowDeleting(e)
    End Sub

    ''' <summary>
    ''' Rows.Remove detaches the row at once, so no Deleted row is left behind for a later update.
    ''' </summary>
    Public Sub RemoveKwdidx_j1_123Row(ByVal row As Kwdidx_j1_123Row)
        Rows.Remove(row)
    End Sub

    Public Overloads Function AddKwdidx_j1_123Row() As Kwdidx_j1_123Row
        Dim row As Kwdidx_j1_123Row = CType(NewRow, Kwdidx_j1_123Row)
        row.ItemArray = New Object() {0}
        Rows.Add(row)
        Return row
    End Function
End Class
End Namespace
