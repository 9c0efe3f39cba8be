Imports System.ComponentModel

Namespace Schema
    ''' <summary>
    ''' The debugger steps over every member of this class, so breakpoints set inside it are not hit
    ''' when stepping through calling code.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Reservation_viewTable
        Inherits System.Data.DataTable
        Implements System.Collections.IEnumerable

#Region "プライベートフィールド"
      ''' <summary>
      ''' These column fields belong to this instance, so each table reads and writes its own
      ''' references. Its own InitClass or InitVars call decides which columns they point to.
      ''' </summary>
      Private m_Reservation_idColumn As System.Data.DataColumn
      ''' <summary>
      ''' Int32 column at ItemArray index 1, just after Reservation_id at index 0. It is nullable,
      ''' so a row where it was never set reads back as DBNull.Value.
      ''' </summary>
      Private m_Patient_idColumn As System.Data.DataColumn
      ''' <summary>
      ''' DateTime column at index 2. It holds a full DateTime value, unlike Start_time and
      ''' End_time, which are typed as String.
      ''' </summary>
      Private m_Reservation_dateColumn As System.Data.DataColumn
      ''' <summary>
      ''' Int32 column at index 3. It is stored next to Advertise_name at index 4, but nothing in
      ''' this table links the id to the name.
      ''' </summary>
      Private m_Advertise_idColumn As System.Data.DataColumn
      Private m_Advertise_nameColumn As System.Data.DataColumn
      Private m_Cancel_reasonColumn As System.Data.DataColumn
      ''' <summary>
      ''' String column at index 6. Like the other String columns here, it sets no MaxLength, so any
      ''' length is accepted.
      ''' </summary>
      Private m_RemarksColumn As System.Data.DataColumn
      Private m_Online_reservation_memoColumn As System.Data.DataColumn
      ''' <summary>
      ''' Int32 column at index 8, nullable like every column before Create_date.
      ''' </summary>
      Private m_Reservation_line_idColumn As System.Data.DataColumn
      ''' <summary>
      ''' Points at the column at index 9. That column is typed as FENDAZA.Common.Enums.MedicalItem,
      ''' not as Int32.
      ''' </summary>
      Private m_Medical_item_kbnColumn As System.Data.DataColumn
      ''' <summary>
      ''' Int32 column at index 10. Treatment_name follows it at index 11.
      ''' </summary>
      Private m_Treatment_idColumn As System.Data.DataColumn
      Private m_Treatment_nameColumn As System.Data.DataColumn
      Private m_Course_idColumn As System.Data.DataColumn
      Private m_Actions_idColumn As System.Data.DataColumn
      Private m_Actions_nameColumn As System.Data.DataColumn
      Private m_Room_idColumn As System.Data.DataColumn
      Private m_Room_nameColumn As System.Data.DataColumn
      ''' <summary>
      ''' Int32 column at index 17. It is paired with Treatment_staff_name at index 18.
      ''' </summary>
      Private m_Treatment_staff_idColumn As System.Data.DataColumn
      Private m_Treatment_staff_nameColumn As System.Data.DataColumn
      ''' <summary>
      ''' String column at index 19. Its text is never parsed, so any string, including an empty
      ''' one, is accepted.
      ''' </summary>
      Private m_Start_timeColumn As System.Data.DataColumn
      Private m_End_timeColumn As System.Data.DataColumn
      ''' <summary>
      ''' Boolean column at index 21. Because it is nullable it has three states: True, False and
      ''' DBNull.Value.
      ''' </summary>
      Private m_Cancel_flagColumn As System.Data.DataColumn
      Private m_Cancel_dateColumn As System.Data.DataColumn
      Private m_Current_status_idColumn As System.Data.DataColumn
      Private m_Current_status_nameColumn As System.Data.DataColumn
      Private m_Accept_timeColumn As System.Data.DataColumn
      ''' <summary>
      ''' Int32 column at index 26. It comes right after Accept_time at index 25.
      ''' </summary>
      Private m_Accept_seqColumn As System.Data.DataColumn
      ''' <summary>
      ''' Points at the column at index 27, which is typed as FENDAZA.Common.Enums.CourseAccountKbn.
      ''' </summary>
      Private m_Course_account_kbnColumn As System.Data.DataColumn
      Private m_Account_flagColumn As System.Data.DataColumn
      ''' <summary>
      ''' DateTime column at index 29. Unlike Start_time, it is stored as a date value, not as text.
      ''' </summary>
      Private m_Treatment_start_timeColumn As System.Data.DataColumn
      Private m_Treatment_end_timeColumn As System.Data.DataColumn
      Private m_Account_timeColumn As System.Data.DataColumn
      Private m_Online_reservation_idColumn As System.Data.DataColumn
      Private m_Reception_dateColumn As System.Data.DataColumn
      Private m_Online_reservation_check_flagColumn As System.Data.DataColumn
      ''' <summary>
      ''' Boolean column at index 35, nullable like the other flag columns.
      ''' </summary>
      Private m_Video_chat_flagColumn As System.Data.DataColumn
      ''' <summary>
      ''' Base_id at index 36 is the last column that allows nulls.
      ''' </summary>
      Private m_Base_idColumn As System.Data.DataColumn
      ''' <summary>
      ''' Create_date at index 37 is the first of the five columns, indexes 37 to 41, that reject
      ''' DBNull.
      ''' </summary>
      Private m_Create_dateColumn As System.Data.DataColumn
      Private m_Create_user_idColumn As System.Data.DataColumn
      Private m_Update_dateColumn As System.Data.DataColumn
      Private m_Update_user_idColumn As System.Data.DataColumn
      ''' <summary>
      ''' Data_state at index 41 is the last of the 42 columns, so a full ItemArray for this table
      ''' has length 42.
      ''' </summary>
      Private m_Data_stateColumn As System.Data.DataColumn
#End Region

#Region "コンストラクタ"
        ''' <summary>
        ''' Builds the full schema through InitClass, so a table created here is ready for
        ''' NewReservation_viewRow and AddReservation_viewRow.
        ''' </summary>
        Friend Sub New()
            ' The table name is fixed here. Every table built through this constructor, including
            ' those made by CreateInstance and Clone, therefore starts with the same TableName.
            ' Two of them cannot share one DataSet unless one is renamed first.
            MyBase.New("Reservation_viewTable")
            ' InitClass must run exactly once per instance. A second call would add columns whose
            ' names already exist, and DataColumnCollection would throw DuplicateNameException.
            Me.InitClass()
        End Sub
        ''' <summary>
        ''' Copies only table-level settings from the given table, not its columns or rows, and does
        ''' not call InitClass. The given table must belong to a DataSet because its DataSet's
        ''' settings are read.
        ''' </summary>
        Friend Sub New(ByVal table As System.Data.DataTable)
            ' The name comes from the source table, so it can differ from the fixed name the
            ' parameterless constructor uses. TableName is read before any DataSet property, so a
            ' Nothing argument fails on this line first.
            MyBase.New(table.TableName)
            ' Case sensitivity is copied only when the source table overrides its DataSet's
            ' setting.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                ' Example: source table True and its DataSet False, so True is copied. If both are
                ' False, this table keeps its own default.
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by culture name, not by object identity.
            If (table.Locale.ToString() <> table.DataSet.Locale.ToString()) Then
                ' Example: source table ja-JP and its DataSet en-US, so ja-JP is copied. If both
                ' are ja-JP, the names match and this table keeps its own default locale.
                Me.Locale = table.Locale
            End If
            ' The namespace is copied only when it differs from the owning DataSet's namespace.
            If (table.Namespace <> table.DataSet.Namespace) Then
                ' Example: source namespace "a" and DataSet namespace "b", so "a" is copied. If
                ' the two are equal, the new table keeps its default namespace.
                Me.Namespace = table.Namespace
            End If
            ' Prefix, minimum capacity and display expression are always copied.
            Me.Prefix = table.Prefix
            ' MinimumCapacity only reserves room for that many rows. No rows are added.
            Me.MinimumCapacity = table.MinimumCapacity
            ' After this constructor every column field is still Nothing, because neither
            ' InitClass nor InitVars runs. The column accessors return Nothing until InitVars
            ' binds them to columns added some other way.
            Me.DisplayExpression = table.DisplayExpression
        End Sub
#End Region

#Region "パブリックプロパティ"
        ''' <summary>
        ''' Hidden from designers and property grids. It returns the live row count, including rows
        ''' marked Deleted.
        ''' </summary>
        <System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                ' This equals Rows.Count, so the valid indexes for Item run from 0 to Count - 1.
                ' Example: Count 3 allows indexes 0, 1 and 2.
                Return Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Indexes by position in Rows and throws when the index is out of range. The cast holds
        ''' because NewRowFromBuilder creates only Reservation_viewRow instances.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As Reservation_viewRow
            Get
                ' Rows marked Deleted are still returned here. Reading their current values throws
                ' DeletedRowInaccessibleException, so check RowState before reading.
                Return CType(Rows(index), Reservation_viewRow)
            End Get
        End Property

#Region "フィールドカラム"
        ''' <summary>
        ''' The column accessors return this instance's fields as they are.
        ''' </summary>
        Friend ReadOnly Property Reservation_idColumn() As System.Data.DataColumn
            Get
                ' Returns Nothing on a table built by the copy constructor until InitVars has run
                ' on it.
                Return m_Reservation_idColumn
            End Get
        End Property

        Friend ReadOnly Property Patient_idColumn() As System.Data.DataColumn
            Get
                ' The Int32 column at index 1. A caller reading it as a value type must test for
                ' DBNull first.
                Return m_Patient_idColumn
            End Get
        End Property

        Friend ReadOnly Property Reservation_dateColumn() As System.Data.DataColumn
            Get
                ' Returns the DateTime column. Comparisons and sorts on it follow date order, not
                ' text order.
                Return m_Reservation_dateColumn
            End Get
        End Property

        Friend ReadOnly Property Advertise_idColumn() As System.Data.DataColumn
            Get
                Return m_Advertise_idColumn
            End Get
        End Property

        Friend ReadOnly Property Advertise_nameColumn() As System.Data.DataColumn
            Get
                Return m_Advertise_nameColumn
            End Get
        End Property

        Friend ReadOnly Property Cancel_reasonColumn() As System.Data.DataColumn
            Get
                Return m_Cancel_reasonColumn
            End Get
        End Property

        Friend ReadOnly Property RemarksColumn() As System.Data.DataColumn
            Get
                Return m_RemarksColumn
            End Get
        End Property

        Friend ReadOnly Property Online_reservation_memoColumn() As System.Data.DataColumn
            Get
                Return m_Online_reservation_memoColumn
            End Get
        End Property

        Friend ReadOnly Property Reservation_line_idColumn() As System.Data.DataColumn
            Get
                ' The Int32 column at index 8. Like the other accessors, it returns whatever
                ' InitVars or InitClass last stored.
                Return m_Reservation_line_idColumn
            End Get
        End Property

        Friend ReadOnly Property Medical_item_kbnColumn() As System.Data.DataColumn
            Get
                ' The returned column's DataType is FENDAZA.Common.Enums.MedicalItem, so code that
                ' builds filters or values for it must use that enum.
                Return m_Medical_item_kbnColumn
            End Get
        End Property

        Friend ReadOnly Property Treatment_idColumn() As System.Data.DataColumn
            Get
                ' The Int32 column at index 10.
                Return m_Treatment_idColumn
            End Get
        End Property

        Friend ReadOnly Property Treatment_nameColumn() As System.Data.DataColumn
            Get
                Return m_Treatment_nameColumn
            End Get
        End Property

        Friend ReadOnly Property Course_idColumn() As System.Data.DataColumn
            Get
                Return m_Course_idColumn
            End Get
        End Property

        Friend ReadOnly Property Actions_idColumn() As System.Data.DataColumn
            Get
                Return m_Actions_idColumn
            End Get
        End Property

        Friend ReadOnly Property Actions_nameColumn() As System.Data.DataColumn
            Get
                Return m_Actions_nameColumn
            End Get
        End Property

        Friend ReadOnly Property Room_idColumn() As System.Data.DataColumn
            Get
                Return m_Room_idColumn
            End Get
        End Property

        Friend ReadOnly Property Room_nameColumn() As System.Data.DataColumn
            Get
                Return m_Room_nameColumn
            End Get
        End Property

        Friend ReadOnly Property Treatment_staff_idColumn() As System.Data.DataColumn
            Get
                Return m_Treatment_staff_idColumn
            End Get
        End Property

        Friend ReadOnly Property Treatment_staff_nameColumn() As System.Data.DataColumn
            Get
                Return m_Treatment_staff_nameColumn
            End Get
        End Property

        Friend ReadOnly Property Start_timeColumn() As System.Data.DataColumn
            Get
                ' Start_time is String-typed, so sorting on it compares text. Example: "9:00"
                ' sorts after "10:00" because '9' is greater than '1'.
                Return m_Start_timeColumn
            End Get
        End Property

        Friend ReadOnly Property End_timeColumn() As System.Data.DataColumn
            Get
                ' End_time is also text, so it sorts the same way as Start_time.
                Return m_End_timeColumn
            End Get
        End Property

        Friend ReadOnly Property Cancel_flagColumn() As System.Data.DataColumn
            Get
                ' A Boolean column that allows DBNull. A filter such as "Cancel_flag = False" does
                ' not match rows where it is null.
                Return m_Cancel_flagColumn
            End Get
        End Property

        Friend ReadOnly Property Cancel_dateColumn() As System.Data.DataColumn
            Get
                Return m_Cancel_dateColumn
            End Get
        End Property

        Friend ReadOnly Property Current_status_idColumn() As System.Data.DataColumn
            Get
                Return m_Current_status_idColumn
            End Get
        End Property

        Friend ReadOnly Property Current_status_nameColumn() As System.Data.DataColumn
            Get
                Return m_Current_status_nameColumn
            End Get
        End Property

        Friend ReadOnly Property Accept_timeColumn() As System.Data.DataColumn
            Get
                Return m_Accept_timeColumn
            End Get
        End Property

        Friend ReadOnly Property Accept_seqColumn() As System.Data.DataColumn
            Get
                ' The Int32 column at index 26.
                Return m_Accept_seqColumn
            End Get
        End Property

        Friend ReadOnly Property Course_account_kbnColumn() As System.Data.DataColumn
            Get
                ' The column typed as FENDAZA.Common.Enums.CourseAccountKbn.
                Return m_Course_account_kbnColumn
            End Get
        End Property

        Friend ReadOnly Property Account_flagColumn() As System.Data.DataColumn
            Get
                Return m_Account_flagColumn
            End Get
        End Property

        Friend ReadOnly Property Treatment_start_timeColumn() As System.Data.DataColumn
            Get
                ' The DateTime counterpart to the text-based Start_time column.
                Return m_Treatment_start_timeColumn
            End Get
        End Property

        Friend ReadOnly Property Treatment_end_timeColumn() As System.Data.DataColumn
            Get
                Return m_Treatment_end_timeColumn
            End Get
        End Property

        Friend ReadOnly Property Account_timeColumn() As System.Data.DataColumn
            Get
                Return m_Account_timeColumn
            End Get
        End Property

        Friend ReadOnly Property Online_reservation_idColumn() As System.Data.DataColumn
            Get
                Return m_Online_reservation_idColumn
            End Get
        End Property

        Friend ReadOnly Property Reception_dateColumn() As System.Data.DataColumn
            Get
                Return m_Reception_dateColumn
            End Get
        End Property

        Friend ReadOnly Property Online_reservation_check_flagColumn() As System.Data.DataColumn
            Get
                Return m_Online_reservation_check_flagColumn
            End Get
        End Property

        Friend ReadOnly Property Video_chat_flagColumn() As System.Data.DataColumn
            Get
                Return m_Video_chat_flagColumn
            End Get
        End Property

        Friend ReadOnly Property Base_idColumn() As System.Data.DataColumn
            Get
                ' Base_id, the last nullable column.
                Return m_Base_idColumn
            End Get
        End Property

        Friend ReadOnly Property Create_dateColumn() As System.Data.DataColumn
            Get
                ' Create_date rejects DBNull, so every row already in the table has a value in
                ' this column.
                Return m_Create_dateColumn
            End Get
        End Property

        Friend ReadOnly Property Create_user_idColumn() As System.Data.DataColumn
            Get
                ' Non-null Int32 column at index 38.
                Return m_Create_user_idColumn
            End Get
        End Property

        Friend ReadOnly Property Update_dateColumn() As System.Data.DataColumn
            Get
                ' Non-null DateTime column at index 39.
                Return m_Update_dateColumn
            End Get
        End Property

        Friend ReadOnly Property Update_user_idColumn() As System.Data.DataColumn
            Get
                ' Non-null Int32 column at index 40.
                Return m_Update_user_idColumn
            End Get
        End Property

        Friend ReadOnly Property Data_stateColumn() As System.Data.DataColumn
            Get
                ' The last column, non-null and typed as FENDAZA.Common.Enums.DataState.
                Return m_Data_stateColumn
            End Get
        End Property
#End Region
#End Region

#Region "パブリックメソッド"
        ''' <summary>
        ''' The row must be detached and not already in another table, and every non-null column
        ''' needs a value set before it is added. These are Create_date, Create_user_id,
        ''' Update_date, Update_user_id and Data_state. Otherwise Rows.Add throws.
        ''' </summary>
        Public Sub AddReservation_viewRow(ByVal row As Reservation_viewRow)
            ' Example: a row from NewReservation_viewRow with only Reservation_id set is rejected,
            ' because Create_date is still DBNull. Once added, the row's RowState becomes Added.
            ' Adding the same row a second time throws, because it is no longer detached.
            Me.Rows.Add(row)
        End Sub

        Public Function FindByPrimaryKey() As Reservation_viewRow
            Return CType(Me.Rows.Find(New Object() {}), Reservation_viewRow)
        End Function

        ''' <summary>
        ''' Enumerates the underlying DataRowCollection. Items come back typed as Object and can be
        ''' cast to Reservation_viewRow.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            ' The enumerator walks the live collection. Adding or removing rows during a For Each
            ' over this table throws InvalidOperationException. Rows marked Deleted are still
            ' yielded.
            Return Me.Rows.GetEnumerator()
        End Function

        ''' <summary>
        ''' The base Clone copies the schema without rows. InitVars then points the column fields at
        ''' the clone's columns.
        ''' </summary>
        Public Overrides Function Clone() As System.Data.DataTable
            ' MyBase.Clone creates the new instance through CreateInstance, which is why the cast
            ' to Reservation_viewTable holds.
            Dim cln As Reservation_viewTable = CType(MyBase.Clone, Reservation_viewTable)
            ' CreateInstance runs InitClass, and the base Clone clears those columns before
            ' copying the schema. The fields InitClass set therefore no longer belong to the
            ' clone, and InitVars looks them up again by name.
            cln.InitVars()
            ' The returned clone has the same 42 columns as this table and no rows.
            Return cln
        End Function

        ''' <summary>
        ''' The base Clone and other framework paths call this, so they get this typed table instead
        ''' of a plain DataTable.
        ''' </summary>
        Protected Overrides Function CreateInstance() As System.Data.DataTable
            ' Runs the parameterless constructor, so the returned table already holds all 42
            ' columns from InitClass.
            Return New Reservation_viewTable()
        End Function

        ''' <summary>
        ''' Looks up each column by the exact name InitClass uses. A renamed or missing column
        ''' leaves its field set to Nothing, and the field only fails when it is first used.
        ''' </summary>
        Friend Sub InitVars()

            ' Each lookup stands alone, so one missing column does not stop the others from
            ' binding.
            m_Reservation_idColumn = MyBase.Columns("Reservation_id")
            m_Patient_idColumn = MyBase.Columns("Patient_id")
            m_Reservation_dateColumn = MyBase.Columns("Reservation_date")
            m_Advertise_idColumn = MyBase.Columns("Advertise_id")
            m_Advertise_nameColumn = MyBase.Columns("Advertise_name")
            m_Cancel_reasonColumn = MyBase.Columns("Cancel_reason")
            m_RemarksColumn = MyBase.Columns("Remarks")
            m_Online_reservation_memoColumn = MyBase.Columns("Online_reservation_memo")
            m_Reservation_line_idColumn = MyBase.Columns("Reservation_line_id")
            ' The lookup is by name only. The column's enum DataType is not checked here.
            m_Medical_item_kbnColumn = MyBase.Columns("Medical_item_kbn")
            m_Treatment_idColumn = MyBase.Columns("Treatment_id")
            m_Treatment_nameColumn = MyBase.Columns("Treatment_name")
            m_Course_idColumn = MyBase.Columns("Course_id")
            m_Actions_idColumn = MyBase.Columns("Actions_id")
            m_Actions_nameColumn = MyBase.Columns("Actions_name")
            m_Room_idColumn = MyBase.Columns("Room_id")
            m_Room_nameColumn = MyBase.Columns("Room_name")
            m_Treatment_staff_idColumn = MyBase.Columns("Treatment_staff_id")
            m_Treatment_staff_nameColumn = MyBase.Columns("Treatment_staff_name")
            m_Start_timeColumn = MyBase.Columns("Start_time")
            m_End_timeColumn = MyBase.Columns("End_time")
            m_Cancel_flagColumn = MyBase.Columns("Cancel_flag")
            m_Cancel_dateColumn = MyBase.Columns("Cancel_date")
            m_Current_status_idColumn = MyBase.Columns("Current_status_id")
            m_Current_status_nameColumn = MyBase.Columns("Current_status_name")
            m_Accept_timeColumn = MyBase.Columns("Accept_time")
            m_Accept_seqColumn = MyBase.Columns("Accept_seq")
            m_Course_account_kbnColumn = MyBase.Columns("Course_account_kbn")
            m_Account_flagColumn = MyBase.Columns("Account_flag")
            m_Treatment_start_timeColumn = MyBase.Columns("Treatment_start_time")
            m_Treatment_end_timeColumn = MyBase.Columns("Treatment_end_time")
            m_Account_timeColumn = MyBase.Columns("Account_time")
            m_Online_reservation_idColumn = MyBase.Columns("Online_reservation_id")
            m_Reception_dateColumn = MyBase.Columns("Reception_date")
            m_Online_reservation_check_flagColumn = MyBase.Columns("Online_reservation_check_flag")
            m_Video_chat_flagColumn = MyBase.Columns("Video_chat_flag")
            m_Base_idColumn = MyBase.Columns("Base_id")
            ' The non-null audit columns are bound the same way. A Nothing field here means the
            ' schema lacks the column, not that it allows nulls.
            m_Create_dateColumn = MyBase.Columns("Create_date")
            m_Create_user_idColumn = MyBase.Columns("Create_user_id")
            m_Update_dateColumn = MyBase.Columns("Update_date")
            m_Update_user_idColumn = MyBase.Columns("Update_user_id")
            ' After this line every field refers to the column of that name currently in Columns.
            ' Run it again whenever columns are replaced.
            m_Data_stateColumn = MyBase.Columns("Data_state")
        End Sub

        ''' <summary>
        ''' Column order here is the ItemArray order: Reservation_id is at index 0 and Data_state is
        ''' last. Changing the order shifts every positional value.
        ''' </summary>
        Friend Sub InitClass()

            ' Every column up to Base_id allows nulls. Callers must check for DBNull before
            ' reading these as value types.
            m_Reservation_idColumn = New System.Data.DataColumn("Reservation_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            ' The column is added before AllowDBNull and Caption are set. Its ordinal is its
            ' position in Columns, 0 here.
            MyBase.Columns.Add(m_Reservation_idColumn)
            ' True is also a new DataColumn's default, so this line states the rule explicitly
            ' rather than changing it.
            m_Reservation_idColumn.AllowDBNull = True
            ' Caption is set to the same text as ColumnName, which is also what Caption returns
            ' when never set.
            m_Reservation_idColumn.Caption = "Reservation_id"

            ' Nothing as the expression makes this a stored column, not a computed one.
            ' MappingType.Element writes it as a child element when the table is saved as XML.
            m_Patient_idColumn = New System.Data.DataColumn("Patient_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            ' Ordinal 1. Moving this block would change Patient_id's position in ItemArray.
            MyBase.Columns.Add(m_Patient_idColumn)
            m_Patient_idColumn.AllowDBNull = True
            m_Patient_idColumn.Caption = "Patient_id"

            ' A DateTime column with no DefaultValue, so new rows hold DBNull.Value here.
            m_Reservation_dateColumn = New System.Data.DataColumn("Reservation_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Reservation_dateColumn)
            m_Reservation_dateColumn.AllowDBNull = True
            m_Reservation_dateColumn.Caption = "Reservation_date"

            m_Advertise_idColumn = New System.Data.DataColumn("Advertise_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Advertise_idColumn)
            m_Advertise_idColumn.AllowDBNull = True
            m_Advertise_idColumn.Caption = "Advertise_id"

            ' String column. No MaxLength is set, so the column accepts any length.
            m_Advertise_nameColumn = New System.Data.DataColumn("Advertise_name", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Advertise_nameColumn)
            m_Advertise_nameColumn.AllowDBNull = True
            m_Advertise_nameColumn.Caption = "Advertise_name"

            m_Cancel_reasonColumn = New System.Data.DataColumn("Cancel_reason", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Cancel_reasonColumn)
            m_Cancel_reasonColumn.AllowDBNull = True
            m_Cancel_reasonColumn.Caption = "Cancel_reason"

            m_RemarksColumn = New System.Data.DataColumn("Remarks", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_RemarksColumn)
            m_RemarksColumn.AllowDBNull = True
            m_RemarksColumn.Caption = "Remarks"

            m_Online_reservation_memoColumn = New System.Data.DataColumn("Online_reservation_memo", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Online_reservation_memoColumn)
            m_Online_reservation_memoColumn.AllowDBNull = True
            m_Online_reservation_memoColumn.Caption = "Online_reservation_memo"

            m_Reservation_line_idColumn = New System.Data.DataColumn("Reservation_line_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Reservation_line_idColumn)
            m_Reservation_line_idColumn.AllowDBNull = True
            m_Reservation_line_idColumn.Caption = "Reservation_line_id"

            ' This column is typed as the enum, not Int32, so assigned values must be the enum or
            ' convert to it.
            m_Medical_item_kbnColumn = New System.Data.DataColumn("Medical_item_kbn", GetType(FENDAZA.Common.Enums.MedicalItem), Nothing, System.Data.MappingType.Element)
            ' Ordinal 9. Reordering the blocks above would shift this index.
            MyBase.Columns.Add(m_Medical_item_kbnColumn)
            m_Medical_item_kbnColumn.AllowDBNull = True
            m_Medical_item_kbnColumn.Caption = "Medical_item_kbn"

            ' Int32 column at ordinal 10.
            m_Treatment_idColumn = New System.Data.DataColumn("Treatment_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Treatment_idColumn)
            m_Treatment_idColumn.AllowDBNull = True
            m_Treatment_idColumn.Caption = "Treatment_id"

            m_Treatment_nameColumn = New System.Data.DataColumn("Treatment_name", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Treatment_nameColumn)
            m_Treatment_nameColumn.AllowDBNull = True
            m_Treatment_nameColumn.Caption = "Treatment_name"

            ' Int32 column at ordinal 12.
            m_Course_idColumn = New System.Data.DataColumn("Course_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Course_idColumn)
            m_Course_idColumn.AllowDBNull = True
            m_Course_idColumn.Caption = "Course_id"

            m_Actions_idColumn = New System.Data.DataColumn("Actions_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Actions_idColumn)
            m_Actions_idColumn.AllowDBNull = True
            m_Actions_idColumn.Caption = "Actions_id"

            m_Actions_nameColumn = New System.Data.DataColumn("Actions_name", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Actions_nameColumn)
            m_Actions_nameColumn.AllowDBNull = True
            m_Actions_nameColumn.Caption = "Actions_name"

            ' Int32 column at ordinal 15. Room_name follows at 16.
            m_Room_idColumn = New System.Data.DataColumn("Room_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Room_idColumn)
            m_Room_idColumn.AllowDBNull = True
            m_Room_idColumn.Caption = "Room_id"

            m_Room_nameColumn = New System.Data.DataColumn("Room_name", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Room_nameColumn)
            m_Room_nameColumn.AllowDBNull = True
            m_Room_nameColumn.Caption = "Room_name"

            m_Treatment_staff_idColumn = New System.Data.DataColumn("Treatment_staff_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Treatment_staff_idColumn)
            m_Treatment_staff_idColumn.AllowDBNull = True
            m_Treatment_staff_idColumn.Caption = "Treatment_staff_id"

            m_Treatment_staff_nameColumn = New System.Data.DataColumn("Treatment_staff_name", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Treatment_staff_nameColumn)
            m_Treatment_staff_nameColumn.AllowDBNull = True
            m_Treatment_staff_nameColumn.Caption = "Treatment_staff_name"

            ' Start_time and End_time are stored as strings and are never parsed here.
            ' Treatment_start_time and Treatment_end_time, by contrast, are DateTime columns.
            m_Start_timeColumn = New System.Data.DataColumn("Start_time", GetType(System.String), Nothing, System.Data.MappingType.Element)
            ' Ordinal 19. End_time follows at 20.
            MyBase.Columns.Add(m_Start_timeColumn)
            m_Start_timeColumn.AllowDBNull = True
            m_Start_timeColumn.Caption = "Start_time"

            m_End_timeColumn = New System.Data.DataColumn("End_time", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_End_timeColumn)
            m_End_timeColumn.AllowDBNull = True
            m_End_timeColumn.Caption = "End_time"

            ' Boolean column at ordinal 21. With nulls allowed, it holds True, False or
            ' DBNull.Value.
            m_Cancel_flagColumn = New System.Data.DataColumn("Cancel_flag", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Cancel_flagColumn)
            m_Cancel_flagColumn.AllowDBNull = True
            m_Cancel_flagColumn.Caption = "Cancel_flag"

            ' DateTime column at ordinal 22, right after Cancel_flag.
            m_Cancel_dateColumn = New System.Data.DataColumn("Cancel_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Cancel_dateColumn)
            m_Cancel_dateColumn.AllowDBNull = True
            m_Cancel_dateColumn.Caption = "Cancel_date"

            ' Int32 column at ordinal 23.
            m_Current_status_idColumn = New System.Data.DataColumn("Current_status_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Current_status_idColumn)
            m_Current_status_idColumn.AllowDBNull = True
            m_Current_status_idColumn.Caption = "Current_status_id"

            m_Current_status_nameColumn = New System.Data.DataColumn("Current_status_name", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Current_status_nameColumn)
            m_Current_status_nameColumn.AllowDBNull = True
            m_Current_status_nameColumn.Caption = "Current_status_name"

            ' DateTime column at ordinal 25.
            m_Accept_timeColumn = New System.Data.DataColumn("Accept_time", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Accept_timeColumn)
            m_Accept_timeColumn.AllowDBNull = True
            m_Accept_timeColumn.Caption = "Accept_time"

            m_Accept_seqColumn = New System.Data.DataColumn("Accept_seq", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Accept_seqColumn)
            m_Accept_seqColumn.AllowDBNull = True
            m_Accept_seqColumn.Caption = "Accept_seq"

            ' Enum-typed column, like Medical_item_kbn above.
            m_Course_account_kbnColumn = New System.Data.DataColumn("Course_account_kbn", GetType(FENDAZA.Common.Enums.CourseAccountKbn), Nothing, System.Data.MappingType.Element)
            ' Ordinal 27.
            MyBase.Columns.Add(m_Course_account_kbnColumn)
            m_Course_account_kbnColumn.AllowDBNull = True
            m_Course_account_kbnColumn.Caption = "Course_account_kbn"

            ' Boolean column at ordinal 28.
            m_Account_flagColumn = New System.Data.DataColumn("Account_flag", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Account_flagColumn)
            m_Account_flagColumn.AllowDBNull = True
            m_Account_flagColumn.Caption = "Account_flag"

            m_Treatment_start_timeColumn = New System.Data.DataColumn("Treatment_start_time", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Treatment_start_timeColumn)
            m_Treatment_start_timeColumn.AllowDBNull = True
            m_Treatment_start_timeColumn.Caption = "Treatment_start_time"

            m_Treatment_end_timeColumn = New System.Data.DataColumn("Treatment_end_time", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Treatment_end_timeColumn)
            m_Treatment_end_timeColumn.AllowDBNull = True
            m_Treatment_end_timeColumn.Caption = "Treatment_end_time"

            ' DateTime column at ordinal 31.
            m_Account_timeColumn = New System.Data.DataColumn("Account_time", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Account_timeColumn)
            m_Account_timeColumn.AllowDBNull = True
            m_Account_timeColumn.Caption = "Account_time"

            ' Int32 column at ordinal 32.
            m_Online_reservation_idColumn = New System.Data.DataColumn("Online_reservation_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Online_reservation_idColumn)
            m_Online_reservation_idColumn.AllowDBNull = True
            m_Online_reservation_idColumn.Caption = "Online_reservation_id"

            m_Reception_dateColumn = New System.Data.DataColumn("Reception_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Reception_dateColumn)
            m_Reception_dateColumn.AllowDBNull = True
            m_Reception_dateColumn.Caption = "Reception_date"

            ' Boolean column at ordinal 34.
            m_Online_reservation_check_flagColumn = New System.Data.DataColumn("Online_reservation_check_flag", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Online_reservation_check_flagColumn)
            m_Online_reservation_check_flagColumn.AllowDBNull = True
            m_Online_reservation_check_flagColumn.Caption = "Online_reservation_check_flag"

            ' Boolean column at ordinal 35.
            m_Video_chat_flagColumn = New System.Data.DataColumn("Video_chat_flag", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Video_chat_flagColumn)
            m_Video_chat_flagColumn.AllowDBNull = True
            m_Video_chat_flagColumn.Caption = "Video_chat_flag"

            ' Ordinal 36. This is the last column where a new row may keep DBNull.Value.
            m_Base_idColumn = New System.Data.DataColumn("Base_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Base_idColumn)
            m_Base_idColumn.AllowDBNull = True
            m_Base_idColumn.Caption = "Base_id"

            ' The audit columns from here on, and Data_state, reject nulls. A row cannot be added
            ' until all five are set.
            m_Create_dateColumn = New System.Data.DataColumn("Create_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            ' Ordinal 37.
            MyBase.Columns.Add(m_Create_dateColumn)
            ' Setting AllowDBNull to False after Add works only because the table has no rows yet.
            ' On a table whose rows hold a null in this column, the assignment would throw.
            m_Create_dateColumn.AllowDBNull = False
            m_Create_dateColumn.Caption = "Create_date"

            ' Int32 column at ordinal 38. It is non-null like Create_date.
            m_Create_user_idColumn = New System.Data.DataColumn("Create_user_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Create_user_idColumn)
            m_Create_user_idColumn.AllowDBNull = False
            m_Create_user_idColumn.Caption = "Create_user_id"

            ' DateTime column at ordinal 39.
            m_Update_dateColumn = New System.Data.DataColumn("Update_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Update_dateColumn)
            m_Update_dateColumn.AllowDBNull = False
            m_Update_dateColumn.Caption = "Update_date"

            ' Int32 column at ordinal 40.
            m_Update_user_idColumn = New System.Data.DataColumn("Update_user_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Update_user_idColumn)
            m_Update_user_idColumn.AllowDBNull = False
            m_Update_user_idColumn.Caption = "Update_user_id"

            ' Enum-typed and non-null, so every row must carry a Data_state value.
            m_Data_stateColumn = New System.Data.DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
            ' Ordinal 41, the last column. The schema ends with 42 columns.
            MyBase.Columns.Add(m_Data_stateColumn)
            ' Data_state has no DefaultValue, so a new row starts with DBNull here and cannot be
            ' added until it is set.
            m_Data_stateColumn.AllowDBNull = False
            m_Data_stateColumn.Caption = "Data_state"

        End Sub

        ''' <summary>
        ''' The new row is detached and uses this table's schema. It joins the table only through
        ''' AddReservation_viewRow.
        ''' </summary>
        Public Function NewReservation_viewRow() As Reservation_viewRow
            ' NewRow goes through NewRowFromBuilder, so the cast holds. Because InitClass sets no
            ' DefaultValue, every column starts as DBNull.Value, and the five non-null columns
            ' must be filled before the row is added.
            Return CType(Me.NewRow, Reservation_viewRow)
        End Function

        ''' <summary>
        ''' The framework calls this for every new row, which is what makes the casts to
        ''' Reservation_viewRow valid.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
            ' Returning any other DataRow type here would make the casts in Item,
            ' NewReservation_viewRow and AddReservation_viewRow fail.
            Return New Reservation_viewRow(builder)
        End Function

        ''' <summary>
        ''' Tells the framework which row type this table holds, so row arrays it creates are typed
        ''' to match.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            ' This must name the same type that NewRowFromBuilder creates, so that row arrays
            ' built by the framework, such as those from Select, can hold these rows.
            Return GetType(Reservation_viewRow)
        End Function

        ''' <summary>
        ''' This override and the three below only forward to the base. The RowChanged, RowChanging,
        ''' RowDeleted and RowDeleting events are still raised as usual.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
            ' RowChanged is raised after the change has been applied to the row.
            MyBase.OnRowChanged(e)
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
            ' RowChanging is raised before the change is applied. An exception thrown by a handler
            ' stops the change.
            MyBase.OnRowChanging(e)
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
            ' RowDeleted is raised after the row has been marked Deleted.
            MyBase.OnRowDeleted(e)
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As System.Data.DataRowChangeEventArgs)
            ' RowDeleting is raised before the row is marked. An exception thrown by a handler
            ' leaves the row as it was.
            MyBase.OnRowDeleting(e)
        End Sub

        ''' <summary>
        ''' Rows.Remove drops the row at once instead of marking it Deleted, so a later adapter
        ''' update sends no delete for it. It throws if the row is not in this table.
        ''' </summary>
        Public Sub RemoveReservation_viewRow(ByVal row As Reservation_viewRow)
            ' After removal the row is Detached and can be added again through
            ' AddReservation_viewRow.
            Me.Rows.Remove(row)
        End Sub

        Public Function AddReservation_viewRow() As Reservation_viewRow
            ' NewRow goes through NewRowFromBuilder, so this cast holds, as it does in
            ' NewReservation_viewRow.
            Dim row As Reservation_viewRow = CType(Me.NewRow, Reservation_viewRow)
            ' A one-element array sets only index 0, Reservation_id, to 0. Columns at indexes 1 to
            ' 41 keep DBNull.Value.
            row.ItemArray = New Object(0) {0}
            Me.Rows.Add(row)
            Return row
        End Function
#End Region

    End Class
End Namespace
