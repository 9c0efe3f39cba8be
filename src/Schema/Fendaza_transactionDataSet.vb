' Wraps rows of two DataTables, one of supporting master entries and one of symptom template
' entries, in typed classes whose properties read and write named columns through the base DataRow
' indexer. Each row casts its owning table to the matching typed table class once, in the
' constructor, and keeps it in a field. Every accessor then uses that cached table to fetch its
' DataColumn object. Each column gets three members: a property that casts the stored object to a
' .NET type, an IsXColumnNull test, and a SetXColumnNull that stores DBNull. The getters cast
' without checking for DBNull, so callers must run the matching IsNull test before reading any
' column that may be empty.
Namespace Schema


    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over this class's members, so stepping into a
    ''' property or null helper from calling code passes over its one-line body instead of entering
    ''' it. The class is a typed row: it adds named, typed access to the columns of a
    ''' Supporting_masterTable and holds no data of its own beyond the cached table.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Supporting_masterRow
        Inherits DataRow

        ''' <summary>
        ''' Typed reference to the owning table, assigned once in the constructor and never
        ''' reassigned here. Every property, IsNull test and SetNull method reads its DataColumn
        ''' from this field, so the field must be set before any accessor runs.
        ''' </summary>
        Private m_Supporting_masterTable As Supporting_masterTable
        ''' <summary>
        ''' Friend, so only code in the same assembly can call it. DataRowBuilder instances are
        ''' supplied by a DataTable when it builds a row, so rows of this class come from the table
        ''' rather than from callers constructing them directly.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            ' The base constructor must run first because it ties the row to its table; Me.Table
            ' on the next line only has a value after this call.
            MyBase.New(rb)
            ' CType throws InvalidCastException if the builder's table is not a
            ' Supporting_masterTable, so a row of this class can exist only inside that table
            ' type. Caching the cast here saves repeating it on each of the many property calls
            ' below.
            Me.m_Supporting_masterTable = CType(Me.Table, Supporting_masterTable)
        End Sub

#Region "Property"
        ''' <summary>
        ''' Each property in this region follows one pattern: the getter reads the column's current
        ''' value through the DataRow indexer and casts it with CType, and the setter writes back
        ''' through the same indexer. A column holding DBNull makes the getter throw
        ''' InvalidCastException instead of returning Nothing or an empty string, so test
        ''' IsHenkou_kbnColumnNull, or the matching test for another column, before reading.
        ''' </summary>
        Public Property Henkou_kbn() As String
            Get
                Return CType(Me(Me.m_Supporting_masterTable.Henkou_kbnColumn), String)
            End Get

            Set(ByVal value As String)
                ' Writing through the indexer raises the table's ColumnChanging and ColumnChanged
                ' events. For an attached row whose RowState is Unchanged, it also moves the row
                ' to Modified. A value the column cannot convert to its data type raises an
                ' exception at this assignment, not later.
                Me(Me.m_Supporting_masterTable.Henkou_kbnColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' Read like the other String columns: a DBNull code throws on Get, so a row loaded with an
        ''' empty code must be tested with IsMaster_codeColumnNull first.
        ''' </summary>
        Public Property Master_code() As String
            Get
                Return CType(Me(Me.m_Supporting_masterTable.Master_codeColumn), String)
            End Get

            Set(ByVal value As String)
                Me(Me.m_Supporting_masterTable.Master_codeColumn) = value
            End Set
        End Property
        Public Property Master_name() As String
            Get
                Return CType(Me(Me.m_Supporting_masterTable.Master_nameColumn), String)
            End Get

            Set(ByVal value As String)
                Me(Me.m_Supporting_masterTable.Master_nameColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' The unit and group columns come in three numbered pairs, and in each pair the unit is
        ''' Integer and the group is String. For example, if Inclusive_unit2 holds DBNull, reading
        ''' it throws rather than giving 0, while a group string that holds DBNull throws too; both
        ''' need their IsNull test.
        ''' </summary>
        Public Property Inclusive_unit1() As Integer
            Get
                ' CType unboxes the stored value to Integer; there is no fallback, so DBNull here
                ' is an exception, not zero.
                Return CType(Me(Me.m_Supporting_masterTable.Inclusive_unit1Column), Integer)
            End Get

            Set(ByVal value As Integer)
                ' The Integer parameter cannot carry an empty value, so this setter can never
                ' clear the column; SetInclusive_unit1ColumnNull does that.
                Me(Me.m_Supporting_masterTable.Inclusive_unit1Column) = value
            End Set
        End Property
        ''' <summary>
        ''' Group 1 belongs with unit 1 above by number only; nothing in this class checks that a
        ''' pair is filled or cleared together.
        ''' </summary>
        Public Property Inclusive_group1() As String
            Get
                Return CType(Me(Me.m_Supporting_masterTable.Inclusive_group1Column), String)
            End Get

            Set(ByVal value As String)
                Me(Me.m_Supporting_masterTable.Inclusive_group1Column) = value
            End Set
        End Property
        Public Property Inclusive_unit2() As Integer
            Get
                Return CType(Me(Me.m_Supporting_masterTable.Inclusive_unit2Column), Integer)
            End Get

            Set(ByVal value As Integer)
                Me(Me.m_Supporting_masterTable.Inclusive_unit2Column) = value
            End Set
        End Property
        Public Property Inclusive_group2() As String
            Get
                Return CType(Me(Me.m_Supporting_masterTable.Inclusive_group2Column), String)
            End Get

            Set(ByVal value As String)
                Me(Me.m_Supporting_masterTable.Inclusive_group2Column) = value
            End Set
        End Property
        Public Property Inclusive_unit3() As Integer
            Get
                Return CType(Me(Me.m_Supporting_masterTable.Inclusive_unit3Column), Integer)
            End Get

            Set(ByVal value As Integer)
                Me(Me.m_Supporting_masterTable.Inclusive_unit3Column) = value
            End Set
        End Property
        Public Property Inclusive_group3() As String
            Get
                Return CType(Me(Me.m_Supporting_masterTable.Inclusive_group3Column), String)
            End Get

            Set(ByVal value As String)
                Me(Me.m_Supporting_masterTable.Inclusive_group3Column) = value
            End Set
        End Property
        ''' <summary>
        ''' Revolt_oneday, Revolt_month, Revolt_synchro and Revolt_week are all exposed as String.
        ''' Any numeric or flag meaning they carry has to be parsed by the caller.
        ''' </summary>
        Public Property Revolt_oneday() As String
            Get
                Return CType(Me(Me.m_Supporting_masterTable.Revolt_onedayColumn), String)
            End Get

            Set(ByVal value As String)
                Me(Me.m_Supporting_masterTable.Revolt_onedayColumn) = value
            End Set
        End Property
        Public Property Revolt_month() As String
            Get
                Return CType(Me(Me.m_Supporting_masterTable.Revolt_monthColumn), String)
            End Get

            Set(ByVal value As String)
                Me(Me.m_Supporting_masterTable.Revolt_monthColumn) = value
            End Set
        End Property
        Public Property Revolt_synchro() As String
            Get
                Return CType(Me(Me.m_Supporting_masterTable.Revolt_synchroColumn), String)
            End Get

            Set(ByVal value As String)
                Me(Me.m_Supporting_masterTable.Revolt_synchroColumn) = value
            End Set
        End Property
        Public Property Revolt_week() As String
            Get
                Return CType(Me(Me.m_Supporting_masterTable.Revolt_weekColumn), String)
            End Get

            Set(ByVal value As String)
                Me(Me.m_Supporting_masterTable.Revolt_weekColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' The six Revolt_other columns mix types: numbers 3 and 5 are Integer and the other four
        ''' are String. Code that loops over them generically must allow for both getter types.
        ''' </summary>
        Public Property Revolt_other1() As String
            Get
                Return CType(Me(Me.m_Supporting_masterTable.Revolt_other1Column), String)
            End Get

            Set(ByVal value As String)
                Me(Me.m_Supporting_masterTable.Revolt_other1Column) = value
            End Set
        End Property
        Public Property Revolt_other2() As String
            Get
                Return CType(Me(Me.m_Supporting_masterTable.Revolt_other2Column), String)
            End Get

            Set(ByVal value As String)
                Me(Me.m_Supporting_masterTable.Revolt_other2Column) = value
            End Set
        End Property
        ''' <summary>
        ''' Integer, unlike its String neighbours 2 and 4, so this column can only be emptied
        ''' through SetRevolt_other3ColumnNull.
        ''' </summary>
        Public Property Revolt_other3() As Integer
            Get
                Return CType(Me(Me.m_Supporting_masterTable.Revolt_other3Column), Integer)
            End Get

            Set(ByVal value As Integer)
                Me(Me.m_Supporting_masterTable.Revolt_other3Column) = value
            End Set
        End Property
        Public Property Revolt_other4() As String
            Get
                Return CType(Me(Me.m_Supporting_masterTable.Revolt_other4Column), String)
            End Get

            Set(ByVal value As String)
                Me(Me.m_Supporting_masterTable.Revolt_other4Column) = value
            End Set
        End Property
        ''' <summary>
        ''' Second Integer column in the Revolt_other set; the same DBNull rule applies as for
        ''' Revolt_other3.
        ''' </summary>
        Public Property Revolt_other5() As Integer
            Get
                Return CType(Me(Me.m_Supporting_masterTable.Revolt_other5Column), Integer)
            End Get

            Set(ByVal value As Integer)
                Me(Me.m_Supporting_masterTable.Revolt_other5Column) = value
            End Set
        End Property
        Public Property Revolt_other6() As String
            Get
                Return CType(Me(Me.m_Supporting_masterTable.Revolt_other6Column), String)
            End Get

            Set(ByVal value As String)
                Me(Me.m_Supporting_masterTable.Revolt_other6Column) = value
            End Set
        End Property

        Public Property Hosp() As String
            Get
                Return CType(Me(Me.m_Supporting_masterTable.HospColumn), String)
            End Get

            Set(ByVal value As String)
                Me(Me.m_Supporting_masterTable.HospColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Exposed as String, so whatever the column holds comes back as text and needs converting
        ''' before any arithmetic.
        ''' </summary>
        Public Property Calculate_limit() As String
            Get
                Return CType(Me(Me.m_Supporting_masterTable.Calculate_limitColumn), String)
            End Get

            Set(ByVal value As String)
                Me(Me.m_Supporting_masterTable.Calculate_limitColumn) = value
            End Set
        End Property

        Public Property Other1() As String
            Get
                Return CType(Me(Me.m_Supporting_masterTable.Other1Column), String)
            End Get

            Set(ByVal value As String)
                Me(Me.m_Supporting_masterTable.Other1Column) = value
            End Set
        End Property
        Public Property Other2() As String
            Get
                Return CType(Me(Me.m_Supporting_masterTable.Other2Column), String)
            End Get

            Set(ByVal value As String)
                Me(Me.m_Supporting_masterTable.Other2Column) = value
            End Set
        End Property

        Public Property Other3() As String
            Get
                Return CType(Me(Me.m_Supporting_masterTable.Other3Column), String)
            End Get

            Set(ByVal value As String)
                Me(Me.m_Supporting_masterTable.Other3Column) = value
            End Set
        End Property
        Public Property Other4() As String
            Get
                Return CType(Me(Me.m_Supporting_masterTable.Other4Column), String)
            End Get

            Set(ByVal value As String)
                Me(Me.m_Supporting_masterTable.Other4Column) = value
            End Set
        End Property
        ''' <summary>
        ''' Henkou_date and Haishi_date are typed String, while Start_date and End_date below are
        ''' typed Date. Comparing one kind with the other needs an explicit parse of the string.
        ''' </summary>
        Public Property Henkou_date() As String
            Get
                Return CType(Me(Me.m_Supporting_masterTable.Henkou_dateColumn), String)
            End Get

            Set(ByVal value As String)
                Me(Me.m_Supporting_masterTable.Henkou_dateColumn) = value
            End Set
        End Property
        Public Property Haishi_date() As String
            Get
                Return CType(Me(Me.m_Supporting_masterTable.Haishi_dateColumn), String)
            End Get

            Set(ByVal value As String)
                Me(Me.m_Supporting_masterTable.Haishi_dateColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' CType to Date from the stored object; a DBNull start date throws, so use
        ''' IsStart_dateColumnNull to detect an open value.
        ''' </summary>
        Public Property Start_date() As Date
            Get
                Return CType(Me(Me.m_Supporting_masterTable.Start_dateColumn), Date)
            End Get

            Set(ByVal value As Date)
                Me(Me.m_Supporting_masterTable.Start_dateColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' Nothing here checks End_date against Start_date; any ordering between them is left to
        ''' the caller.
        ''' </summary>
        Public Property End_date() As Date
            Get
                Return CType(Me(Me.m_Supporting_masterTable.End_dateColumn), Date)
            End Get

            Set(ByVal value As Date)
                Me(Me.m_Supporting_masterTable.End_dateColumn) = value
            End Set
        End Property


        ''' <summary>
        ''' The creation and update columns get no automatic values from this class. They hold only
        ''' what a caller assigns or what was loaded into the table.
        ''' </summary>
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Supporting_masterTable.Create_dateColumn), Date)
            End Get

            Set(ByVal value As Date)
                Me(Me.m_Supporting_masterTable.Create_dateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer like Update_user_id below; an unset id throws on read rather than returning 0.
        ''' </summary>
        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Supporting_masterTable.Create_user_idColumn), Integer)
            End Get

            Set(ByVal value As Integer)
                Me(Me.m_Supporting_masterTable.Create_user_idColumn) = value
            End Set
        End Property
        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Supporting_masterTable.Update_dateColumn), Date)
            End Get

            Set(ByVal value As Date)
                Me(Me.m_Supporting_masterTable.Update_dateColumn) = value
            End Set
        End Property
        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Supporting_masterTable.Update_user_idColumn), Integer)
            End Get

            Set(ByVal value As Integer)
                Me(Me.m_Supporting_masterTable.Update_user_idColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The getter casts the stored value to the DataState enum. An enum cast does not check
        ''' that the number matches a declared member, so an unexpected stored number comes back as
        ''' an undeclared DataState value rather than failing.
        ''' </summary>
        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                Return CType(Me(Me.m_Supporting_masterTable.Data_stateColumn), FENDAZA.Common.Enums.DataState)
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.DataState)
                ' The enum is boxed and handed to the indexer, which converts it to the column's
                ' data type when it stores it.
                Me(Me.m_Supporting_masterTable.Data_stateColumn) = value
            End Set
        End Property

#End Region
#Region "IsNull"
        ''' <summary>
        ''' Each test in this region asks DataRow.IsNull about the current value of one column. It
        ''' returns True only for DBNull, so an empty string or a 0 counts as present. Call the test
        ''' before the matching getter whenever the column may be empty.
        ''' </summary>
        Public Function IsHenkou_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Supporting_masterTable.Henkou_kbnColumn)
        End Function
        Public Function IsMaster_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Supporting_masterTable.Master_codeColumn)
        End Function
        Public Function IsMaster_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Supporting_masterTable.Master_nameColumn)
        End Function
        ''' <summary>
        ''' Matters most for the Integer unit columns, whose getters cannot represent an empty value
        ''' and throw on DBNull.
        ''' </summary>
        Public Function IsInclusive_unit1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Supporting_masterTable.Inclusive_unit1Column)
        End Function
        Public Function IsInclusive_group1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Supporting_masterTable.Inclusive_group1Column)
        End Function
        Public Function IsInclusive_unit2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Supporting_masterTable.Inclusive_unit2Column)
        End Function
        Public Function IsInclusive_group2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Supporting_masterTable.Inclusive_group2Column)
        End Function
        Public Function IsInclusive_unit3ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Supporting_masterTable.Inclusive_unit3Column)
        End Function
        Public Function IsInclusive_group3ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Supporting_masterTable.Inclusive_group3Column)
        End Function
        Public Function IsRevolt_onedayColumnNull() As Boolean
            Return Me.IsNull(Me.m_Supporting_masterTable.Revolt_onedayColumn)
        End Function
        Public Function IsRevolt_monthColumnNull() As Boolean
            Return Me.IsNull(Me.m_Supporting_masterTable.Revolt_monthColumn)
        End Function
        Public Function IsRevolt_synchroColumnNull() As Boolean
            Return Me.IsNull(Me.m_Supporting_masterTable.Revolt_synchroColumn)
        End Function
        Public Function IsRevolt_weekColumnNull() As Boolean
            Return Me.IsNull(Me.m_Supporting_masterTable.Revolt_weekColumn)
        End Function
        Public Function IsRevolt_other1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Supporting_masterTable.Revolt_other1Column)
        End Function
        Public Function IsRevolt_other2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Supporting_masterTable.Revolt_other2Column)
        End Function
        ''' <summary>
        ''' Needed before reading Revolt_other3, one of only two Integer columns in the Revolt_other
        ''' set.
        ''' </summary>
        Public Function IsRevolt_other3ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Supporting_masterTable.Revolt_other3Column)
        End Function
        Public Function IsRevolt_other4ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Supporting_masterTable.Revolt_other4Column)
        End Function
        Public Function IsRevolt_other5ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Supporting_masterTable.Revolt_other5Column)
        End Function
        Public Function IsRevolt_other6ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Supporting_masterTable.Revolt_other6Column)
        End Function
        Public Function IsHospColumnNull() As Boolean
            Return Me.IsNull(Me.m_Supporting_masterTable.HospColumn)
        End Function
        Public Function IsCalculate_limitColumnNull() As Boolean
            Return Me.IsNull(Me.m_Supporting_masterTable.Calculate_limitColumn)
        End Function
        Public Function IsOther1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Supporting_masterTable.Other1Column)
        End Function
        Public Function IsOther2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Supporting_masterTable.Other2Column)
        End Function
        Public Function IsOther3ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Supporting_masterTable.Other3Column)
        End Function
        Public Function IsOther4ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Supporting_masterTable.Other4Column)
        End Function
        Public Function IsHenkou_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Supporting_masterTable.Henkou_dateColumn)
        End Function
        Public Function IsHaishi_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Supporting_masterTable.Haishi_dateColumn)
        End Function
        ''' <summary>
        ''' Checks the Date column behind Start_date; a False result means the getter will return a
        ''' real Date.
        ''' </summary>
        Public Function IsStart_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Supporting_masterTable.Start_dateColumn)
        End Function
        Public Function IsEnd_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Supporting_masterTable.End_dateColumn)
        End Function


        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Supporting_masterTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Supporting_masterTable.Create_user_idColumn)
        End Function
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Supporting_masterTable.Update_dateColumn)
        End Function
        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Supporting_masterTable.Update_user_idColumn)
        End Function
        ''' <summary>
        ''' Test this before reading Data_state; the enum getter throws on DBNull like the others.
        ''' </summary>
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Supporting_masterTable.Data_stateColumn)
        End Function


#End Region
#Region "SetNull"
        ''' <summary>
        ''' Each method in this region writes System.Convert.DBNull, the same object as
        ''' DBNull.Value, through the indexer. That marks the column as empty, and the change raises
        ''' the same events and RowState change as any other write. If the column disallows nulls,
        ''' the write throws NoNullAllowedException.
        ''' </summary>
        Public Sub SetHenkou_kbnColumnNull()
            Me(Me.m_Supporting_masterTable.Henkou_kbnColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetMaster_codeColumnNull()
            Me(Me.m_Supporting_masterTable.Master_codeColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetMaster_nameColumnNull()
            Me(Me.m_Supporting_masterTable.Master_nameColumn) = System.Convert.DBNull
        End Sub
        ''' <summary>
        ''' The Integer setter cannot store an empty value, so this is how the typed API empties
        ''' unit 1.
        ''' </summary>
        Public Sub SetInclusive_unit1ColumnNull()
            Me(Me.m_Supporting_masterTable.Inclusive_unit1Column) = System.Convert.DBNull
        End Sub
        Public Sub SetInclusive_group1ColumnNull()
            Me(Me.m_Supporting_masterTable.Inclusive_group1Column) = System.Convert.DBNull
        End Sub
        Public Sub SetInclusive_unit2ColumnNull()
            Me(Me.m_Supporting_masterTable.Inclusive_unit2Column) = System.Convert.DBNull
        End Sub
        Public Sub SetInclusive_group2ColumnNull()
            Me(Me.m_Supporting_masterTable.Inclusive_group2Column) = System.Convert.DBNull
        End Sub
        Public Sub SetInclusive_unit3ColumnNull()
            Me(Me.m_Supporting_masterTable.Inclusive_unit3Column) = System.Convert.DBNull
        End Sub
        Public Sub SetInclusive_group3ColumnNull()
            Me(Me.m_Supporting_masterTable.Inclusive_group3Column) = System.Convert.DBNull
        End Sub
        Public Sub SetRevolt_onedayColumnNull()
            Me(Me.m_Supporting_masterTable.Revolt_onedayColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetRevolt_monthColumnNull()
            Me(Me.m_Supporting_masterTable.Revolt_monthColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetRevolt_synchroColumnNull()
            Me(Me.m_Supporting_masterTable.Revolt_synchroColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetRevolt_weekColumnNull()
            Me(Me.m_Supporting_masterTable.Revolt_weekColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetRevolt_other1ColumnNull()
            Me(Me.m_Supporting_masterTable.Revolt_other1Column) = System.Convert.DBNull
        End Sub
        Public Sub SetRevolt_other2ColumnNull()
            Me(Me.m_Supporting_masterTable.Revolt_other2Column) = System.Convert.DBNull
        End Sub
        ''' <summary>
        ''' Clears one of the two Integer Revolt_other columns, which have no other way to become
        ''' empty through their properties.
        ''' </summary>
        Public Sub SetRevolt_other3ColumnNull()
            Me(Me.m_Supporting_masterTable.Revolt_other3Column) = System.Convert.DBNull
        End Sub
        Public Sub SetRevolt_other4ColumnNull()
            Me(Me.m_Supporting_masterTable.Revolt_other4Column) = System.Convert.DBNull
        End Sub
        Public Sub SetRevolt_other5ColumnNull()
            Me(Me.m_Supporting_masterTable.Revolt_other5Column) = System.Convert.DBNull
        End Sub
        Public Sub SetRevolt_other6ColumnNull()
            Me(Me.m_Supporting_masterTable.Revolt_other6Column) = System.Convert.DBNull
        End Sub
        Public Sub SetHospColumnNull()
            Me(Me.m_Supporting_masterTable.HospColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetCalculate_limitColumnNull()
            Me(Me.m_Supporting_masterTable.Calculate_limitColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetOther1ColumnNull()
            Me(Me.m_Supporting_masterTable.Other1Column) = System.Convert.DBNull
        End Sub
        Public Sub SetOther2ColumnNull()
            Me(Me.m_Supporting_masterTable.Other2Column) = System.Convert.DBNull
        End Sub
        Public Sub SetOther3ColumnNull()
            Me(Me.m_Supporting_masterTable.Other3Column) = System.Convert.DBNull
        End Sub
        Public Sub SetOther4ColumnNull()
            Me(Me.m_Supporting_masterTable.Other4Column) = System.Convert.DBNull
        End Sub
        Public Sub SetHenkou_dateColumnNull()
            Me(Me.m_Supporting_masterTable.Henkou_dateColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetHaishi_dateColumnNull()
            Me(Me.m_Supporting_masterTable.Haishi_dateColumn) = System.Convert.DBNull
        End Sub
        ''' <summary>
        ''' After this call IsStart_dateColumnNull returns True and the Start_date getter throws
        ''' until a new Date is assigned.
        ''' </summary>
        Public Sub SetStart_dateColumnNull()
            Me(Me.m_Supporting_masterTable.Start_dateColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetEnd_dateColumnNull()
            Me(Me.m_Supporting_masterTable.End_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Supporting_masterTable.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Supporting_masterTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Supporting_masterTable.Update_dateColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Supporting_masterTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub
        ''' <summary>
        ''' After clearing, Data_state reads throw until a new DataState value is assigned.
        ''' </summary>
        Public Sub SetData_stateColumnNull()
            Me(Me.m_Supporting_masterTable.Data_stateColumn) = System.Convert.DBNull
        End Sub
#End Region


    End Class


    ''' <summary>
    ''' Typed row for a Symptom_templateTable, built the same way as Supporting_masterRow: a cached
    ''' typed table, casting getters, setters through the indexer, and paired null helpers.
    ''' DebuggerStepThrough again makes the debugger step over these short members.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Symptom_templateRow
        Inherits DataRow

        ''' <summary>
        ''' Set once by the constructor and used by every accessor below to fetch the column
        ''' objects.
        ''' </summary>
        Private m_Symptom_templateTable As Symptom_templateTable
        ''' <summary>
        ''' Friend like the other row's constructor; the DataRowBuilder comes from the table when it
        ''' builds a row.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' The cast throws InvalidCastException unless the owning table is a
            ' Symptom_templateTable, which ties this row class to that table type.
            Me.m_Symptom_templateTable = CType(Me.Table, Symptom_templateTable)
        End Sub

#Region "Property"
        ''' <summary>
        ''' Integer id; a DBNull value throws on read, so new rows whose id is not yet filled must
        ''' be tested with IsSymptom_template_idColumnNull.
        ''' </summary>
        Public Property Symptom_template_id() As Integer
            Get
                Return CType(Me(Me.m_Symptom_templateTable.Symptom_template_idColumn), Integer)
            End Get

            Set(ByVal value As Integer)
                Me(Me.m_Symptom_templateTable.Symptom_template_idColumn) = value
            End Set
        End Property

        Public Property Symptom_template_name() As String
            Get
                Return CType(Me(Me.m_Symptom_templateTable.Symptom_template_nameColumn), String)
            End Get

            Set(ByVal value As String)
                Me(Me.m_Symptom_templateTable.Symptom_template_nameColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Symptom_record_kbn and Symptom_record_value are both String, so whatever each holds is
        ''' returned as text; nothing here relates one to the other.
        ''' </summary>
        Public Property Symptom_record_kbn() As String
            Get
                Return CType(Me(Me.m_Symptom_templateTable.Symptom_record_kbnColumn), String)
            End Get

            Set(ByVal value As String)
                Me(Me.m_Symptom_templateTable.Symptom_record_kbnColumn) = value
            End Set
        End Property

        Public Property Symptom_record_value() As String
            Get
                Return CType(Me(Me.m_Symptom_templateTable.Symptom_record_valueColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Symptom_templateTable.Symptom_record_valueColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer Seq; no ordering or uniqueness is checked here, so duplicate or missing numbers
        ''' are stored as given.
        ''' </summary>
        Public Property Seq() As Integer
            Get
                Return CType(Me(Me.m_Symptom_templateTable.SeqColumn), Integer)
            End Get

            Set(ByVal value As Integer)
                Me(Me.m_Symptom_templateTable.SeqColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer Base_id, read and written like Seq with the same DBNull rule.
        ''' </summary>
        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Symptom_templateTable.Base_idColumn), Integer)
            End Get

            Set(ByVal value As Integer)
                Me(Me.m_Symptom_templateTable.Base_idColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Creation and update columns follow the same pattern as in Supporting_masterRow: no
        ''' defaults, and values come only from callers or loaded data.
        ''' </summary>
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Symptom_templateTable.Create_dateColumn), Date)
            End Get

            Set(ByVal value As Date)
                Me(Me.m_Symptom_templateTable.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Symptom_templateTable.Create_user_idColumn), Integer)
            End Get

            Set(ByVal value As Integer)
                Me(Me.m_Symptom_templateTable.Create_user_idColumn) = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Symptom_templateTable.Update_dateColumn), Date)
            End Get

            Set(ByVal value As Date)
                Me(Me.m_Symptom_templateTable.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Symptom_templateTable.Update_user_idColumn), Integer)
            End Get

            Set(ByVal value As Integer)
                Me(Me.m_Symptom_templateTable.Update_user_idColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Casts to the DataState enum with the same lack of member checking as
        ''' Supporting_masterRow.Data_state.
        ''' </summary>
        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                Return CType(Me(Me.m_Symptom_templateTable.Data_stateColumn), FENDAZA.Common.Enums.DataState)
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.DataState)
                Me(Me.m_Symptom_templateTable.Data_stateColumn) = value
            End Set
        End Property
#End Region

#Region "IsNull"
        ''' <summary>
        ''' Each test in this region returns True only for DBNull in its column, and should precede
        ''' the matching getter.
        ''' </summary>
        Public Function IsSymptom_template_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Symptom_templateTable.Symptom_template_idColumn)
        End Function
        Public Function IsSymptom_template_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Symptom_templateTable.Symptom_template_nameColumn)
        End Function
        Public Function IsSymptom_record_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Symptom_templateTable.Symptom_record_kbnColumn)
        End Function
        Public Function IsSymptom_record_valueColumnNull() As Boolean
            Return Me.IsNull(Me.m_Symptom_templateTable.Symptom_record_valueColumn)
        End Function
        ''' <summary>
        ''' Needed before reading Seq, since the Integer getter cannot return an empty value.
        ''' </summary>
        Public Function IsSeqColumnNull() As Boolean
            Return Me.IsNull(Me.m_Symptom_templateTable.SeqColumn)
        End Function
        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Symptom_templateTable.Base_idColumn)
        End Function


        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Symptom_templateTable.Create_dateColumn)
        End Function
        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Symptom_templateTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Symptom_templateTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Symptom_templateTable.Update_user_idColumn)
        End Function
        ''' <summary>
        ''' Guards the enum getter, which throws on DBNull.
        ''' </summary>
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Symptom_templateTable.Data_stateColumn)
        End Function

#End Region

#Region "SetNull"

        ''' <summary>
        ''' Each method in this region stores System.Convert.DBNull through the indexer. A column
        ''' that disallows nulls throws NoNullAllowedException here instead.
        ''' </summary>
        Public Sub SetSymptom_template_idColumnNull()
            Me(Me.m_Symptom_templateTable.Symptom_template_idColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetSymptom_template_nameColumnNull()
            Me(Me.m_Symptom_templateTable.Symptom_template_nameColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetSymptom_record_kbnColumnNull()
            Me(Me.m_Symptom_templateTable.Symptom_record_kbnColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetSymptom_record_valueColumnNull()
            Me(Me.m_Symptom_templateTable.Symptom_record_valueColumn) = System.Convert.DBNull
        End Sub
        ''' <summary>
        ''' The Integer setter cannot store an empty value, so this method is how Seq is emptied
        ''' through the typed API.
        ''' </summary>
        Public Sub SetSeqColumnNull()
            Me(Me.m_Symptom_templateTable.SeqColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetBase_idColumnNull()
            Me(Me.m_Symptom_templateTable.Base_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Symptom_templateTable.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Symptom_templateTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Symptom_templateTable.Update_dateColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Symptom_templateTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub


        ''' <summary>
        ''' After this call IsData_stateColumnNull returns True until a new DataState value is
        ''' assigned.
        ''' </summary>
        Public Sub SetData_stateColumnNull()
            Me(Me.m_Symptom_templateTable.Data_stateColumn) = System.Convert.DBNull
        End Sub


#End Region

    End Class


End Namespace
