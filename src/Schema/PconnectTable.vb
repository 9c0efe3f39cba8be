Namespace Schema
''' <summary>
''' The debugger steps over the members of this class instead of entering them.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class PconnectTable
    Inherits DataTable

    ''' <summary>
    ''' These eighteen fields cache the columns made in InitClass. Each one has a Friend property
    ''' with the same name minus the prefix, so it can be read only inside the assembly.
    ''' </summary>
    Private m_Pconnect_idColumn As DataColumn
    Private m_Start_dateColumn As DataColumn
    Private m_End_dateColumn As DataColumn
    Private m_Point_entryColumn As DataColumn
    Private m_Point_visitColumn As DataColumn
    Private m_Birthmonth_cntColumn As DataColumn
    Private m_Point_birthmonthColumn As DataColumn
    Private m_Location_idColumn As DataColumn
    Private m_Location_nameColumn As DataColumn
    Private m_LatitudeColumn As DataColumn
    Private m_LongitudeColumn As DataColumn
    Private m_Mail_addressColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Sets the table name and builds all eighteen columns; because the constructor is Friend, code
    ''' outside the assembly gets new instances only by cloning an existing one.
    ''' </summary>
    Friend Sub New()
        MyBase.New("PconnectTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Returns the cached column, which is usable as an indexer key on a row for direct access
    ''' instead of a lookup by name; it is Nothing after InitVars if the cloned schema lacks the
    ''' name.
    ''' </summary>
    Friend ReadOnly Property Pconnect_idColumn() As DataColumn
        Get
            Return Me.m_Pconnect_idColumn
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

    Friend ReadOnly Property Point_entryColumn() As DataColumn
        Get
            Return Me.m_Point_entryColumn
        End Get
    End Property

    Friend ReadOnly Property Point_visitColumn() As DataColumn
        Get
            Return Me.m_Point_visitColumn
        End Get
    End Property

    Friend ReadOnly Property Birthmonth_cntColumn() As DataColumn
        Get
            Return Me.m_Birthmonth_cntColumn
        End Get
    End Property

    Friend ReadOnly Property Point_birthmonthColumn() As DataColumn
        Get
            Return Me.m_Point_birthmonthColumn
        End Get
    End Property

    Friend ReadOnly Property Location_idColumn() As DataColumn
        Get
            Return Me.m_Location_idColumn
        End Get
    End Property

    Friend ReadOnly Property Location_nameColumn() As DataColumn
        Get
            Return Me.m_Location_nameColumn
        End Get
    End Property

    Friend ReadOnly Property LatitudeColumn() As DataColumn
        Get
            Return Me.m_LatitudeColumn
        End Get
    End Property

    Friend ReadOnly Property LongitudeColumn() As DataColumn
        Get
            Return Me.m_LongitudeColumn
        End Get
    End Property

    Friend ReadOnly Property Mail_addressColumn() As DataColumn
        Get
            Return Me.m_Mail_addressColumn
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

    Public Sub AddPconnectRow(ByVal row As PconnectRow)
        ' Attaches a row made by NewPconnectRow on this table; DataRowCollection.Add rejects a row
        ' owned by another table or already added, and the row's state becomes Added.
        Me.Rows.Add(row)
    End Sub

    Public Overrides Function Clone() As DataTable
        ' The base Clone returns a new PconnectTable from CreateInstance with a copy of the
        ' columns and no rows; InitVars must run before any column property is read on the copy,
        ' or the properties could refer to this table's columns instead.
        Dim cln As PconnectTable = CType(MyBase.Clone, PconnectTable)
        cln.InitVars()
        Return cln
    End Function

    Protected Overrides Function CreateInstance() As DataTable
        ' Returning this class keeps DataTable operations such as Clone and Copy producing a
        ' PconnectTable rather than a plain DataTable, which the cast in Clone depends on.
        Return New PconnectTable()
    End Function

    ''' <summary>
    ''' Each lookup uses the same literal name as in InitClass; if a name were changed in only one
    ''' place, the matching field would be Nothing on clones while the original table still worked.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Pconnect_idColumn = Me.Columns("Pconnect_id")
        Me.m_Start_dateColumn = Me.Columns("Start_date")
        Me.m_End_dateColumn = Me.Columns("End_date")
        Me.m_Point_entryColumn = Me.Columns("Point_entry")
        Me.m_Point_visitColumn = Me.Columns("Point_visit")
        Me.m_Birthmonth_cntColumn = Me.Columns("Birthmonth_cnt")
        Me.m_Point_birthmonthColumn = Me.Columns("Point_birthmonth")
        Me.m_Location_idColumn = Me.Columns("Location_id")
        Me.m_Location_nameColumn = Me.Columns("Location_name")
        Me.m_LatitudeColumn = Me.Columns("Latitude")
        Me.m_LongitudeColumn = Me.Columns("Longitude")
        Me.m_Mail_addressColumn = Me.Columns("Mail_address")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    Friend Sub InitClass()
        ' Ordinals follow this sequence: Pconnect_id 0, Start_date 1, End_date 2, Point_entry 3,
        ' Point_visit 4, Birthmonth_cnt 5, Point_birthmonth 6, Location_id 7, Location_name 8,
        ' Latitude 9, Longitude 10, Mail_address 11, then Base_id 12 through Data_state 17.
        ' Inserting a column shifts the ordinals after it.
        Me.m_Pconnect_idColumn = New DataColumn("Pconnect_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Pconnect_idColumn)
        ' Start_date and End_date are separate Date columns, and the table sets no relation
        ' between them, so the table accepts any pair, including an End_date before Start_date.
        Me.m_Start_dateColumn = New DataColumn("Start_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Start_dateColumn)
        Me.m_End_dateColumn = New DataColumn("End_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_End_dateColumn)
        ' The point columns use Decimal, so fractional point values are held in base ten without
        ' binary floating point rounding; Birthmonth_cnt beside them is an Integer count.
        Me.m_Point_entryColumn = New DataColumn("Point_entry", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Point_entryColumn)
        Me.m_Point_visitColumn = New DataColumn("Point_visit", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Point_visitColumn)
        Me.m_Birthmonth_cntColumn = New DataColumn("Birthmonth_cnt", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Birthmonth_cntColumn)
        Me.m_Point_birthmonthColumn = New DataColumn("Point_birthmonth", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Point_birthmonthColumn)
        Me.m_Location_idColumn = New DataColumn("Location_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Location_idColumn)
        Me.m_Location_nameColumn = New DataColumn("Location_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Location_nameColumn)
        ' Latitude and Longitude are Decimal rather than Double, so the digits that are stored are
        ' the digits read back; no range limit is set on either column.
        Me.m_LatitudeColumn = New DataColumn("Latitude", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_LatitudeColumn)
        Me.m_LongitudeColumn = New DataColumn("Longitude", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_LongitudeColumn)
        ' Mail_address is plain text. The column sets no length limit and does no format check.
        Me.m_Mail_addressColumn = New DataColumn("Mail_address", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Mail_addressColumn)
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
        ' Data_state is typed with the DataState enum, which is shared with the other schema
        ' tables.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    Public Function NewPconnectRow() As PconnectRow
        ' NewRow goes through NewRowFromBuilder below, so the result is always a PconnectRow; it
        ' is detached until passed to AddPconnectRow.
        Return CType(Me.NewRow, PconnectRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        ' DataTable calls this for every row it creates for the table, so each row in this table
        ' is a PconnectRow.
        Return New PconnectRow(builder)
    End Function

    Protected Overrides Function GetRowType() As System.Type
        ' Reports PconnectRow as the row class, so row arrays the base class allocates for this
        ' table are typed to match.
        Return GetType(PconnectRow)
    End Function
End Class
End Namespace
