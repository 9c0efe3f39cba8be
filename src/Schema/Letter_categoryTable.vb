Namespace Schema
''' <summary>
''' Typed DataTable of nine columns: an Integer id, a name, an Integer Seq, Base_id, and the shared
''' audit and Data_state columns.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Letter_categoryTable
    Inherits DataTable

    ''' <summary>
    ''' Each field is the column object in Columns, assigned in InitClass and re-read in InitVars
    ''' after a clone.
    ''' </summary>
    Private m_Letter_category_idColumn As DataColumn
    Private m_Letter_category_nameColumn As DataColumn
    Private m_SeqColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' The base constructor names the table before InitClass adds the columns. Letter_category_id
    ''' is therefore ordinal 0 and Data_state ordinal 8.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Letter_categoryTable")
        Me.InitClass()
    End Sub

    Friend ReadOnly Property Letter_category_idColumn() As DataColumn
        Get
            Return Me.m_Letter_category_idColumn
        End Get
    End Property

    Friend ReadOnly Property Letter_category_nameColumn() As DataColumn
        Get
            Return Me.m_Letter_category_nameColumn
        End Get
    End Property

    ''' <summary>
    ''' Seq is an Integer column. Its values are not ordered or checked by this table; any sorting
    ''' has to be requested, for example through Select or a DataView.
    ''' </summary>
    Friend ReadOnly Property SeqColumn() As DataColumn
        Get
            Return Me.m_SeqColumn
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
    ''' The row must not already belong to a table, or DataRowCollection.Add throws. No key or
    ''' unique constraint exists, so duplicate ids and Seq values are allowed.
    ''' </summary>
    Public Sub AddLetter_categoryRow(ByVal row As Letter_categoryRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone fills an instance from CreateInstance with a copy of the schema. InitVars
    ''' then aims the nine fields at that instance's columns.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Letter_categoryTable = CType(MyBase.Clone, Letter_categoryTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Supplies the base class with an empty Letter_categoryTable, so copies keep this class and
    ''' its row type.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Letter_categoryTable()
    End Function

    ''' <summary>
    ''' Each lookup string must equal the name in InitClass; otherwise the field is set to Nothing
    ''' without error.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Letter_category_idColumn = Me.Columns("Letter_category_id")
        Me.m_Letter_category_nameColumn = Me.Columns("Letter_category_name")
        Me.m_SeqColumn = Me.Columns("Seq")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' All nine columns store values rather than expressions and serialise as XML elements. Ids and
    ''' Seq are Integer, dates DateTime, the name String, and Data_state the DataState enum.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Letter_category_idColumn = New DataColumn("Letter_category_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Letter_category_idColumn)
        Me.m_Letter_category_nameColumn = New DataColumn("Letter_category_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Letter_category_nameColumn)
        Me.m_SeqColumn = New DataColumn("Seq", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_SeqColumn)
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
    ''' NewRow goes through NewRowFromBuilder, so the cast to Letter_categoryRow matches. The row
    ''' stays detached until AddLetter_categoryRow.
    ''' </summary>
    Public Function NewLetter_categoryRow() As Letter_categoryRow
        Return CType(Me.NewRow, Letter_categoryRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Letter_categoryRow(builder)
    End Function

    ''' <summary>
    ''' The base class uses this type for row arrays such as Select results, so those arrays hold
    ''' Letter_categoryRow.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Letter_categoryRow)
    End Function
End Class
End Namespace
