Namespace Schema
''' <summary>
''' A typed ADO.NET DataTable that fixes the 31-column schema of a reservation line and exposes each
''' column through a field-backed property. The constructor names the table and calls InitClass,
''' which builds every column, adds it in a fixed order and stores it in its field. Clone lets the
''' base class build the copy through CreateInstance, then calls InitVars to point the copy's fields
''' at the copy's own columns by name. Row creation runs from NewRow through NewRowFromBuilder, so
''' every row is a Reservation_lineRow, and GetRowType reports that type to the base class.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Reservation_lineTable
    Inherits DataTable

    ''' <summary>
    ''' Each column field is set in two places: InitClass sets it when it creates the column, and
    ''' InitVars sets it again by name lookup. Adding a column means adding a field, a property, a
    ''' line in InitClass and a line in InitVars with the same name string.
    ''' </summary>
    Private m_Reservation_line_idColumn As DataColumn
    Private m_Reservation_idColumn As DataColumn
    Private m_Reservation_dateColumn As DataColumn
    Private m_Medical_item_kbnColumn As DataColumn
    Private m_Treatment_idColumn As DataColumn
    Private m_Course_idColumn As DataColumn
    Private m_Actions_idColumn As DataColumn
    Private m_Room_idColumn As DataColumn
    Private m_Treatment_staff_idColumn As DataColumn
    ''' <summary>
    ''' Start_time and End_time are created as String columns, unlike the Date-typed time columns
    ''' below, so code reading them gets text and not a Date.
    ''' </summary>
    Private m_Start_timeColumn As DataColumn
    Private m_End_timeColumn As DataColumn
    Private m_Cancel_flagColumn As DataColumn
    Private m_Cancel_dateColumn As DataColumn
    Private m_Current_status_idColumn As DataColumn
    Private m_Accept_timeColumn As DataColumn
    Private m_Accept_seqColumn As DataColumn
    Private m_Course_account_kbnColumn As DataColumn
    Private m_Update_flagColumn As DataColumn
    Private m_Treatment_start_timeColumn As DataColumn
    Private m_Treatment_end_timeColumn As DataColumn
    Private m_Account_timeColumn As DataColumn
    Private m_Online_reservation_idColumn As DataColumn
    Private m_Online_reservation_check_flagColumn As DataColumn
    Private m_CommentColumn As DataColumn
    Private m_Accept_time2Column As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Friend, so only code in this assembly can create the table. The base constructor sets
    ''' TableName to "Reservation_lineTable" before InitClass runs, so the columns are added to an
    ''' already named table.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Reservation_lineTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Returns the stored column object, not a lookup. On a fresh table it is the instance
    ''' InitClass created; on a clone it is whatever InitVars found under that name.
    ''' </summary>
    Friend ReadOnly Property Reservation_line_idColumn() As DataColumn
        Get
            Return Me.m_Reservation_line_idColumn
        End Get
    End Property

    Friend ReadOnly Property Reservation_idColumn() As DataColumn
        Get
            Return Me.m_Reservation_idColumn
        End Get
    End Property

    Friend ReadOnly Property Reservation_dateColumn() As DataColumn
        Get
            Return Me.m_Reservation_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Medical_item_kbnColumn() As DataColumn
        Get
            Return Me.m_Medical_item_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Treatment_idColumn() As DataColumn
        Get
            Return Me.m_Treatment_idColumn
        End Get
    End Property

    Friend ReadOnly Property Course_idColumn() As DataColumn
        Get
            Return Me.m_Course_idColumn
        End Get
    End Property

    Friend ReadOnly Property Actions_idColumn() As DataColumn
        Get
            Return Me.m_Actions_idColumn
        End Get
    End Property

    Friend ReadOnly Property Room_idColumn() As DataColumn
        Get
            Return Me.m_Room_idColumn
        End Get
    End Property

    Friend ReadOnly Property Treatment_staff_idColumn() As DataColumn
        Get
            Return Me.m_Treatment_staff_idColumn
        End Get
    End Property

    Friend ReadOnly Property Start_timeColumn() As DataColumn
        Get
            Return Me.m_Start_timeColumn
        End Get
    End Property

    Friend ReadOnly Property End_timeColumn() As DataColumn
        Get
            Return Me.m_End_timeColumn
        End Get
    End Property

    Friend ReadOnly Property Cancel_flagColumn() As DataColumn
        Get
            Return Me.m_Cancel_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Cancel_dateColumn() As DataColumn
        Get
            Return Me.m_Cancel_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Current_status_idColumn() As DataColumn
        Get
            Return Me.m_Current_status_idColumn
        End Get
    End Property

    Friend ReadOnly Property Accept_timeColumn() As DataColumn
        Get
            Return Me.m_Accept_timeColumn
        End Get
    End Property

    Friend ReadOnly Property Accept_seqColumn() As DataColumn
        Get
            Return Me.m_Accept_seqColumn
        End Get
    End Property

    Friend ReadOnly Property Course_account_kbnColumn() As DataColumn
        Get
            Return Me.m_Course_account_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Update_flagColumn() As DataColumn
        Get
            Return Me.m_Update_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Treatment_start_timeColumn() As DataColumn
        Get
            Return Me.m_Treatment_start_timeColumn
        End Get
    End Property

    Friend ReadOnly Property Treatment_end_timeColumn() As DataColumn
        Get
            Return Me.m_Treatment_end_timeColumn
        End Get
    End Property

    Friend ReadOnly Property Account_timeColumn() As DataColumn
        Get
            Return Me.m_Account_timeColumn
        End Get
    End Property

    Friend ReadOnly Property Online_reservation_idColumn() As DataColumn
        Get
            Return Me.m_Online_reservation_idColumn
        End Get
    End Property

    Friend ReadOnly Property Online_reservation_check_flagColumn() As DataColumn
        Get
            Return Me.m_Online_reservation_check_flagColumn
        End Get
    End Property

    Friend ReadOnly Property CommentColumn() As DataColumn
        Get
            Return Me.m_CommentColumn
        End Get
    End Property

    Friend ReadOnly Property Accept_time2Column() As DataColumn
        Get
            Return Me.m_Accept_time2Column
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
    ''' Rows.Add attaches the row to this table; the base class throws if the row already belongs to
    ''' a table or is already in this one. Rows should come from NewReservation_lineRow on this same
    ''' table so they carry this schema.
    ''' </summary>
    Public Sub AddReservation_lineRow(ByVal row As Reservation_lineRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' MyBase.Clone copies the schema into a table made by CreateInstance, so the CType cast
    ''' succeeds. InitVars then rebinds the copy's fields by column name; without it, the typed
    ''' properties of the copy would not be tied to the copy's own Columns collection.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Reservation_lineTable = CType(MyBase.Clone, Reservation_lineTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' The base class calls this when it needs a new empty table of the same kind, as in Clone.
    ''' Returning the typed class keeps the copy a Reservation_lineTable, which the cast in Clone
    ''' depends on.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Reservation_lineTable()
    End Function

    ''' <summary>
    ''' Looks each column up by its name in this table's Columns collection. The
    ''' DataColumnCollection string indexer returns Nothing for an unknown name, so a misspelled
    ''' name here would leave that field and its property as Nothing and no error would be raised at
    ''' this point.
    ''' </summary>
    Friend Sub InitVars()
        ' The name strings must match those passed to New DataColumn in InitClass exactly; the
        ' lookup is by name, not by position.
        Me.m_Reservation_line_idColumn = Me.Columns("Reservation_line_id")
        Me.m_Reservation_idColumn = Me.Columns("Reservation_id")
        Me.m_Reservation_dateColumn = Me.Columns("Reservation_date")
        Me.m_Medical_item_kbnColumn = Me.Columns("Medical_item_kbn")
        Me.m_Treatment_idColumn = Me.Columns("Treatment_id")
        Me.m_Course_idColumn = Me.Columns("Course_id")
        Me.m_Actions_idColumn = Me.Columns("Actions_id")
        Me.m_Room_idColumn = Me.Columns("Room_id")
        Me.m_Treatment_staff_idColumn = Me.Columns("Treatment_staff_id")
        Me.m_Start_timeColumn = Me.Columns("Start_time")
        Me.m_End_timeColumn = Me.Columns("End_time")
        Me.m_Cancel_flagColumn = Me.Columns("Cancel_flag")
        Me.m_Cancel_dateColumn = Me.Columns("Cancel_date")
        Me.m_Current_status_idColumn = Me.Columns("Current_status_id")
        Me.m_Accept_timeColumn = Me.Columns("Accept_time")
        Me.m_Accept_seqColumn = Me.Columns("Accept_seq")
        Me.m_Course_account_kbnColumn = Me.Columns("Course_account_kbn")
        Me.m_Update_flagColumn = Me.Columns("Update_flag")
        Me.m_Treatment_start_timeColumn = Me.Columns("Treatment_start_time")
        Me.m_Treatment_end_timeColumn = Me.Columns("Treatment_end_time")
        Me.m_Account_timeColumn = Me.Columns("Account_time")
        Me.m_Online_reservation_idColumn = Me.Columns("Online_reservation_id")
        Me.m_Online_reservation_check_flagColumn = Me.Columns("Online_reservation_check_flag")
        Me.m_CommentColumn = Me.Columns("Comment")
        Me.m_Accept_time2Column = Me.Columns("Accept_time2")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Builds the whole schema once per table; calling it a second time would try to add columns
    ''' whose names already exist, which the base collection rejects. Each column has no expression
    ''' (Nothing) and uses MappingType.Element, so it is written as a child element in XML. No
    ''' column sets AllowDBNull, a default value or a unique constraint, and no primary key is
    ''' declared, so any of the 31 columns may hold DBNull.
    ''' </summary>
    Friend Sub InitClass()
        ' Columns.Add appends, so the order of these calls sets the ordinals: Reservation_line_id
        ' is column 0, Reservation_id is 1, and Data_state, added last, is 30. Reordering these
        ' lines changes the index positions seen by code that reads columns by ordinal.
        Me.m_Reservation_line_idColumn = New DataColumn("Reservation_line_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reservation_line_idColumn)
        Me.m_Reservation_idColumn = New DataColumn("Reservation_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reservation_idColumn)
        Me.m_Reservation_dateColumn = New DataColumn("Reservation_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reservation_dateColumn)
        ' Typed with a project enum, so the column stores enum values rather than plain integers;
        ' the same holds for Course_account_kbn and Data_state.
        Me.m_Medical_item_kbnColumn = New DataColumn("Medical_item_kbn", GetType(Global.FENDAZA.Common.Enums.MedicalItem), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Medical_item_kbnColumn)
        Me.m_Treatment_idColumn = New DataColumn("Treatment_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Treatment_idColumn)
        Me.m_Course_idColumn = New DataColumn("Course_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Course_idColumn)
        Me.m_Actions_idColumn = New DataColumn("Actions_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Actions_idColumn)
        Me.m_Room_idColumn = New DataColumn("Room_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Room_idColumn)
        Me.m_Treatment_staff_idColumn = New DataColumn("Treatment_staff_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Treatment_staff_idColumn)
        Me.m_Start_timeColumn = New DataColumn("Start_time", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Start_timeColumn)
        Me.m_End_timeColumn = New DataColumn("End_time", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_End_timeColumn)
        ' Boolean columns such as Cancel_flag, Update_flag and Online_reservation_check_flag start
        ' as DBNull in a new row, not False, because no default value is set.
        Me.m_Cancel_flagColumn = New DataColumn("Cancel_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Cancel_flagColumn)
        Me.m_Cancel_dateColumn = New DataColumn("Cancel_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Cancel_dateColumn)
        Me.m_Current_status_idColumn = New DataColumn("Current_status_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Current_status_idColumn)
        Me.m_Accept_timeColumn = New DataColumn("Accept_time", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Accept_timeColumn)
        Me.m_Accept_seqColumn = New DataColumn("Accept_seq", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Accept_seqColumn)
        Me.m_Course_account_kbnColumn = New DataColumn("Course_account_kbn", GetType(Global.FENDAZA.Common.Enums.CourseAccountKbn), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Course_account_kbnColumn)
        Me.m_Update_flagColumn = New DataColumn("Update_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_flagColumn)
        Me.m_Treatment_start_timeColumn = New DataColumn("Treatment_start_time", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Treatment_start_timeColumn)
        Me.m_Treatment_end_timeColumn = New DataColumn("Treatment_end_time", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Treatment_end_timeColumn)
        Me.m_Account_timeColumn = New DataColumn("Account_time", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Account_timeColumn)
        Me.m_Online_reservation_idColumn = New DataColumn("Online_reservation_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Online_reservation_idColumn)
        Me.m_Online_reservation_check_flagColumn = New DataColumn("Online_reservation_check_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Online_reservation_check_flagColumn)
        Me.m_CommentColumn = New DataColumn("Comment", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_CommentColumn)
        ' Accept_time2 is a separate Date column alongside Accept_time; both are independent
        ' fields in the row with nothing in this table linking their values.
        Me.m_Accept_time2Column = New DataColumn("Accept_time2", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Accept_time2Column)
        Me.m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Base_idColumn)
        ' The four audit columns (Create_date, Create_user_id, Update_date, Update_user_id) are
        ' ordinary columns here; nothing in this class fills them, so whoever builds or saves a
        ' row must set them.
        Me.m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_dateColumn)
        Me.m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_user_idColumn)
        Me.m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_dateColumn)
        Me.m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_user_idColumn)
        ' Data_state is the last column added, giving it ordinal 30 of 31.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow goes through NewRowFromBuilder below, so the object it returns is a
    ''' Reservation_lineRow and this cast succeeds. The row has this table's schema but stays
    ''' detached until AddReservation_lineRow or Rows.Add is called.
    ''' </summary>
    Public Function NewReservation_lineRow() As Reservation_lineRow
        Return CType(Me.NewRow, Reservation_lineRow)
    End Function

    ''' <summary>
    ''' The base class calls this hook whenever it makes a row, from NewRow or while loading data.
    ''' Returning the typed row here is what makes every row in this table a Reservation_lineRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Reservation_lineRow(builder)
    End Function

    ''' <summary>
    ''' Lets the base class know the row type so that row arrays it creates internally are typed as
    ''' Reservation_lineRow; it must name the same class as NewRowFromBuilder returns.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Reservation_lineRow)
    End Function
End Class
End Namespace
