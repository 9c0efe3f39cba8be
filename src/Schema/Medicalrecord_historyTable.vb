' Gives typed, per-column access to the rows of two data tables, so callers read and write fields
' as Integer, Date, String or a DataState enum value instead of indexing untyped objects. Each row
' class casts its owning table once in its constructor and keeps that reference, and every
' property, null test and null setter then goes through that table's column objects to the base
' DataRow indexer. Getters convert the stored value with CType, so a column holding DBNull must be
' checked with its Is...ColumnNull function before it is read. The Set...ColumnNull subs write a
' database null without going through a typed setter. Writes land in the row through the ordinary
' DataRow indexer, so the DataRow's own change tracking, column events and column checks apply to
' them.
Namespace Schema
	''' <summary>
	''' DebuggerStepThrough makes the debugger step over these accessors instead of into them, which
	''' matters when tracing a call that passes through dozens of one-line properties.
	''' </summary>
	<Global.System.Diagnostics.DebuggerStepThrough()> _
	Public Class Medicalrecord72Row
		Inherits Global.System.Data.DataRow
		
		''' <summary>
		''' Typed reference to the owning table, set once in the constructor; every accessor below
		''' reads its DataColumn object from here, so columns are found by object and not by name at
		''' each access.
		''' </summary>
		Private m_Medicalrecord72Table as Medicalrecord72Table
		
		''' <summary>
		''' Friend, so code outside this assembly cannot build a row with New; the base call must
		''' run first because it attaches the row to its table, and the next line reads Me.Table.
		''' </summary>
		Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
			MyBase.New(rb)
			' CType raises InvalidCastException if the builder belongs to a table of any other
			' type, so this row class can only belong to a Medicalrecord72Table.
			Me.m_Medicalrecord72Table = CType(Me.Table,Medicalrecord72Table)
		End Sub
		
        ''' <summary>
        ''' The getter unboxes the stored value with CType; a DBNull value raises
        ''' InvalidCastException instead of returning 0, so call IsMedicalrecord72_idColumnNull
        ''' first whenever the column may be empty.
        ''' </summary>
        Public Property Medicalrecord72_id() As Integer
			Get
				Return CType(Me(Me.m_Medicalrecord72Table.Medicalrecord72_idColumn),Integer)
			End Get
			Set
				' The indexer stores the boxed Integer in the current row version and marks the
				' row as changed if it was unchanged; nothing here checks the id for uniqueness.
				Me(Me.m_Medicalrecord72Table.Medicalrecord72_idColumn) = value
			End Set
		End Property
		
        Public Property Patient_id() As Integer
			Get
				Return CType(Me(Me.m_Medicalrecord72Table.Patient_idColumn),Integer)
			End Get
			Set
				Me(Me.m_Medicalrecord72Table.Patient_idColumn) = value
			End Set
		End Property
		
        Public Property Medicalrecord_category_id() As Integer
			Get
				Return CType(Me(Me.m_Medicalrecord72Table.Medicalrecord_category_idColumn),Integer)
			End Get
			Set
				Me(Me.m_Medicalrecord72Table.Medicalrecord_category_idColumn) = value
			End Set
		End Property
		
        ''' <summary>
        ''' The getter only unboxes the stored DateTime; it does not shift time zones or strip the
        ''' time part, so a stored 10:30 value still carries 10:30 when returned.
        ''' </summary>
        Public Property Examination_date() As Date
			Get
				Return CType(Me(Me.m_Medicalrecord72Table.Examination_dateColumn),Date)
			End Get
			Set
				Me(Me.m_Medicalrecord72Table.Examination_dateColumn) = value
			End Set
		End Property
		
        ''' <summary>
        ''' Version is an ordinary Integer column here; nothing in this class increments it, so any
        ''' caller that bumps it must write the new value itself.
        ''' </summary>
        Public Property Version() As Integer
			Get
				Return CType(Me(Me.m_Medicalrecord72Table.VersionColumn),Integer)
			End Get
			Set
				Me(Me.m_Medicalrecord72Table.VersionColumn) = value
			End Set
		End Property
		
        Public Property Doctor() As Integer
			Get
				Return CType(Me(Me.m_Medicalrecord72Table.DoctorColumn),Integer)
			End Get
			Set
				Me(Me.m_Medicalrecord72Table.DoctorColumn) = value
			End Set
		End Property
		
        Public Property Root_id() As Integer
			Get
				Return CType(Me(Me.m_Medicalrecord72Table.Root_idColumn),Integer)
			End Get
			Set
				Me(Me.m_Medicalrecord72Table.Root_idColumn) = value
			End Set
		End Property
		
        ''' <summary>
        ''' The four Copied_flag columns are plain Integers with no range check, so any Integer, not
        ''' only 0 or 1, is stored and read back unchanged.
        ''' </summary>
        Public Property Copied_flag_nagoya() As Integer
			Get
				Return CType(Me(Me.m_Medicalrecord72Table.Copied_flag_nagoyaColumn),Integer)
			End Get
			Set
				Me(Me.m_Medicalrecord72Table.Copied_flag_nagoyaColumn) = value
			End Set
		End Property
		
        Public Property Copied_flag_osaka() As Integer
			Get
				Return CType(Me(Me.m_Medicalrecord72Table.Copied_flag_osakaColumn),Integer)
			End Get
			Set
				Me(Me.m_Medicalrecord72Table.Copied_flag_osakaColumn) = value
			End Set
		End Property
		
        Public Property Copied_flag_ginza() As Integer
			Get
				Return CType(Me(Me.m_Medicalrecord72Table.Copied_flag_ginzaColumn),Integer)
			End Get
			Set
				Me(Me.m_Medicalrecord72Table.Copied_flag_ginzaColumn) = value
			End Set
		End Property
		
        Public Property Copied_flag_shinjuku() As Integer
			Get
				Return CType(Me(Me.m_Medicalrecord72Table.Copied_flag_shinjukuColumn),Integer)
			End Get
			Set
				Me(Me.m_Medicalrecord72Table.Copied_flag_shinjukuColumn) = value
			End Set
		End Property
		
        ''' <summary>
        ''' Setting this flag does not itself lock the row; the class checks no flag before writing,
        ''' so every other setter still writes even when this one is set.
        ''' </summary>
        Public Property Not_editable_flag() As Integer
			Get
				Return CType(Me(Me.m_Medicalrecord72Table.Not_editable_flagColumn),Integer)
			End Get
			Set
				Me(Me.m_Medicalrecord72Table.Not_editable_flagColumn) = value
			End Set
		End Property
		
        Public Property Hide_flag() As Integer
			Get
				Return CType(Me(Me.m_Medicalrecord72Table.Hide_flagColumn),Integer)
			End Get
			Set
				Me(Me.m_Medicalrecord72Table.Hide_flagColumn) = value
			End Set
		End Property
		
        ''' <summary>
        ''' The three time columns are independent; the class does not compare them, so an End_time
        ''' earlier than Start_time is accepted without error.
        ''' </summary>
        Public Property Visit_time() As Date
			Get
				Return CType(Me(Me.m_Medicalrecord72Table.Visit_timeColumn),Date)
			End Get
			Set
				Me(Me.m_Medicalrecord72Table.Visit_timeColumn) = value
			End Set
		End Property
		
        Public Property Start_time() As Date
			Get
				Return CType(Me(Me.m_Medicalrecord72Table.Start_timeColumn),Date)
			End Get
			Set
				Me(Me.m_Medicalrecord72Table.Start_timeColumn) = value
			End Set
		End Property
		
        Public Property End_time() As Date
			Get
				Return CType(Me(Me.m_Medicalrecord72Table.End_timeColumn),Date)
			End Get
			Set
				Me(Me.m_Medicalrecord72Table.End_timeColumn) = value
			End Set
		End Property
		
        ''' <summary>
        ''' Base_id is a bare Integer; no lookup or relation is resolved through it in this class.
        ''' </summary>
        Public Property Base_id() As Integer
			Get
				Return CType(Me(Me.m_Medicalrecord72Table.Base_idColumn),Integer)
			End Get
			Set
				Me(Me.m_Medicalrecord72Table.Base_idColumn) = value
			End Set
		End Property
		
        ''' <summary>
        ''' None of the audit columns (Create_date, Create_user_id, Update_date, Update_user_id) is
        ''' filled in automatically here; each keeps whatever the caller last wrote.
        ''' </summary>
        Public Property Create_date() As Date
			Get
				Return CType(Me(Me.m_Medicalrecord72Table.Create_dateColumn),Date)
			End Get
			Set
				Me(Me.m_Medicalrecord72Table.Create_dateColumn) = value
			End Set
		End Property
		
        Public Property Create_user_id() As Integer
			Get
				Return CType(Me(Me.m_Medicalrecord72Table.Create_user_idColumn),Integer)
			End Get
			Set
				Me(Me.m_Medicalrecord72Table.Create_user_idColumn) = value
			End Set
		End Property
		
        Public Property Update_date() As Date
			Get
				Return CType(Me(Me.m_Medicalrecord72Table.Update_dateColumn),Date)
			End Get
			Set
				Me(Me.m_Medicalrecord72Table.Update_dateColumn) = value
			End Set
		End Property
		
        Public Property Update_user_id() As Integer
			Get
				Return CType(Me(Me.m_Medicalrecord72Table.Update_user_idColumn),Integer)
			End Get
			Set
				Me(Me.m_Medicalrecord72Table.Update_user_idColumn) = value
			End Set
		End Property
		
        ''' <summary>
        ''' DataState is an enum, so its value is carried as a number in the column.
        ''' </summary>
        Public Property Data_state() As Common.Enums.DataState
			Get
				' The inner CType unboxes the stored value as an Integer and the outer one turns
				' that number into DataState; the enum conversion does not check that the number
				' matches a defined member, so a stored 99 comes back as DataState 99 without
				' error.
				Return CType(CType(Me(Me.m_Medicalrecord72Table.Data_stateColumn),Integer),Common.Enums.DataState)
			End Get
			Set
				' The enum value is handed to the indexer as is; whatever form the column stores
				' it in must still convert back to Integer in the getter's first CType.
				Me(Me.m_Medicalrecord72Table.Data_stateColumn) = value
			End Set
		End Property
		
		''' <summary>
		''' DataRow.IsNull returns True only for DBNull; these functions are the guard the typed
		''' getters need, e.g. test IsExamination_dateColumnNull before reading Examination_date.
		''' </summary>
		Public Function IsMedicalrecord72_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord72Table.Medicalrecord72_idColumn)
		End Function
		
		Public Function IsPatient_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord72Table.Patient_idColumn)
		End Function
		
		Public Function IsMedicalrecord_category_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord72Table.Medicalrecord_category_idColumn)
		End Function
		
		Public Function IsExamination_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord72Table.Examination_dateColumn)
		End Function
		
		Public Function IsVersionColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord72Table.VersionColumn)
		End Function
		
		Public Function IsDoctorColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord72Table.DoctorColumn)
		End Function
		
		Public Function IsRoot_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord72Table.Root_idColumn)
		End Function
		
		Public Function IsCopied_flag_nagoyaColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord72Table.Copied_flag_nagoyaColumn)
		End Function
		
		Public Function IsCopied_flag_osakaColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord72Table.Copied_flag_osakaColumn)
		End Function
		
		Public Function IsCopied_flag_ginzaColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord72Table.Copied_flag_ginzaColumn)
		End Function
		
		Public Function IsCopied_flag_shinjukuColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord72Table.Copied_flag_shinjukuColumn)
		End Function
		
		Public Function IsNot_editable_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord72Table.Not_editable_flagColumn)
		End Function
		
		Public Function IsHide_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord72Table.Hide_flagColumn)
		End Function
		
		Public Function IsVisit_timeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord72Table.Visit_timeColumn)
		End Function
		
		Public Function IsStart_timeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord72Table.Start_timeColumn)
		End Function
		
		Public Function IsEnd_timeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord72Table.End_timeColumn)
		End Function
		
		Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord72Table.Base_idColumn)
		End Function
		
		Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord72Table.Create_dateColumn)
		End Function
		
		Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord72Table.Create_user_idColumn)
		End Function
		
		Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord72Table.Update_dateColumn)
		End Function
		
		Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord72Table.Update_user_idColumn)
		End Function
		
		''' <summary>
		''' A null Data_state makes the getter fail in its first CType, before the enum conversion
		''' is reached.
		''' </summary>
		Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord72Table.Data_stateColumn)
        End Function
		
		''' <summary>
		''' Each Set...ColumnNull writes DBNull through the same indexer as the setters; a column
		''' that does not allow nulls makes the DataRow reject it with NoNullAllowedException.
		''' </summary>
		Public Sub SetMedicalrecord72_idColumnNull()
            ' After this, the matching getter throws until a real value is written again.
            Me(Me.m_Medicalrecord72Table.Medicalrecord72_idColumn) = Global.System.Convert.DBNull
        End Sub
		
		Public Sub SetPatient_idColumnNull()
            Me(Me.m_Medicalrecord72Table.Patient_idColumn) = Global.System.Convert.DBNull
        End Sub
		
		Public Sub SetMedicalrecord_category_idColumnNull()
            Me(Me.m_Medicalrecord72Table.Medicalrecord_category_idColumn) = Global.System.Convert.DBNull
        End Sub
		
		''' <summary>
		''' Clearing a Date column this way is the only way this class offers to leave it empty,
		''' because the Date setter can only store an actual Date.
		''' </summary>
		Public Sub SetExamination_dateColumnNull()
            Me(Me.m_Medicalrecord72Table.Examination_dateColumn) = Global.System.Convert.DBNull
        End Sub
		
		Public Sub SetVersionColumnNull()
            Me(Me.m_Medicalrecord72Table.VersionColumn) = Global.System.Convert.DBNull
        End Sub
		
		Public Sub SetDoctorColumnNull()
            Me(Me.m_Medicalrecord72Table.DoctorColumn) = Global.System.Convert.DBNull
        End Sub
		
		Public Sub SetRoot_idColumnNull()
            Me(Me.m_Medicalrecord72Table.Root_idColumn) = Global.System.Convert.DBNull
        End Sub
		
		Public Sub SetCopied_flag_nagoyaColumnNull()
            Me(Me.m_Medicalrecord72Table.Copied_flag_nagoyaColumn) = Global.System.Convert.DBNull
        End Sub
		
		Public Sub SetCopied_flag_osakaColumnNull()
            Me(Me.m_Medicalrecord72Table.Copied_flag_osakaColumn) = Global.System.Convert.DBNull
        End Sub
		
		Public Sub SetCopied_flag_ginzaColumnNull()
            Me(Me.m_Medicalrecord72Table.Copied_flag_ginzaColumn) = Global.System.Convert.DBNull
        End Sub
		
		Public Sub SetCopied_flag_shinjukuColumnNull()
            Me(Me.m_Medicalrecord72Table.Copied_flag_shinjukuColumn) = Global.System.Convert.DBNull
        End Sub
		
		Public Sub SetNot_editable_flagColumnNull()
            Me(Me.m_Medicalrecord72Table.Not_editable_flagColumn) = Global.System.Convert.DBNull
        End Sub
		
		Public Sub SetHide_flagColumnNull()
            Me(Me.m_Medicalrecord72Table.Hide_flagColumn) = Global.System.Convert.DBNull
        End Sub
		
		Public Sub SetVisit_timeColumnNull()
            Me(Me.m_Medicalrecord72Table.Visit_timeColumn) = Global.System.Convert.DBNull
        End Sub
		
		Public Sub SetStart_timeColumnNull()
            Me(Me.m_Medicalrecord72Table.Start_timeColumn) = Global.System.Convert.DBNull
        End Sub
		
		Public Sub SetEnd_timeColumnNull()
            Me(Me.m_Medicalrecord72Table.End_timeColumn) = Global.System.Convert.DBNull
        End Sub
		
		Public Sub SetBase_idColumnNull()
            Me(Me.m_Medicalrecord72Table.Base_idColumn) = Global.System.Convert.DBNull
        End Sub
		
		Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Medicalrecord72Table.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub
		
		Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Medicalrecord72Table.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub
		
		Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Medicalrecord72Table.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub
		
		Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Medicalrecord72Table.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub
		
		''' <summary>
		''' Once Data_state holds DBNull, IsData_stateColumnNull returns True and the Data_state
		''' getter throws, so callers that branch on the state must test for null first.
		''' </summary>
		Public Sub SetData_stateColumnNull()
            Me(Me.m_Medicalrecord72Table.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub
	End Class
	
	'''<summary>
	'''Represents strongly named DataRow class.
	'''</summary>
	<Global.System.Diagnostics.DebuggerStepThrough()> _
	Public Class Medicalrecord_historyRow
		Inherits Global.System.Data.DataRow
		
		''' <summary>
		''' Same caching as in Medicalrecord72Row: the owning table is cast once and every accessor
		''' of this class finds its column through this field.
		''' </summary>
		Private m_Medicalrecord_historyTable As Medicalrecord_historyTable
		
		Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
			MyBase.New(rb)
			' Raises InvalidCastException if the row was built for a table of another type, so
			' this row class can only belong to a Medicalrecord_historyTable.
			Me.m_Medicalrecord_historyTable = CType(Me.Table,Medicalrecord_historyTable)
		End Sub
		
        ''' <summary>
        ''' Unboxes with CType, so a DBNull id throws; IsMedicalrecord_history_idColumnNull is the
        ''' check to make first.
        ''' </summary>
        Public Property Medicalrecord_history_id() As Integer
			Get
				Return CType(Me(Me.m_Medicalrecord_historyTable.Medicalrecord_history_idColumn),Integer)
			End Get
			Set
				Me(Me.m_Medicalrecord_historyTable.Medicalrecord_history_idColumn) = value
			End Set
		End Property
		
        ''' <summary>
        ''' Medicalrecord_id is only an Integer column here; no relation is followed and no matching
        ''' record row is checked, so keeping it consistent is up to the caller.
        ''' </summary>
        Public Property Medicalrecord_id() As Integer
			Get
				Return CType(Me(Me.m_Medicalrecord_historyTable.Medicalrecord_idColumn),Integer)
			End Get
			Set
				Me(Me.m_Medicalrecord_historyTable.Medicalrecord_idColumn) = value
			End Set
		End Property
		
        Public Property Patient_id() As Integer
			Get
				Return CType(Me(Me.m_Medicalrecord_historyTable.Patient_idColumn),Integer)
			End Get
			Set
				Me(Me.m_Medicalrecord_historyTable.Patient_idColumn) = value
			End Set
		End Property
		
        Public Property Medicalrecord_category_id() As Integer
			Get
				Return CType(Me(Me.m_Medicalrecord_historyTable.Medicalrecord_category_idColumn),Integer)
			End Get
			Set
				Me(Me.m_Medicalrecord_historyTable.Medicalrecord_category_idColumn) = value
			End Set
		End Property
		
        ''' <summary>
        ''' No numbering is done in this class; Seq holds whatever Integer the caller sets, so gaps
        ''' and duplicates are not prevented here.
        ''' </summary>
        Public Property Seq() As Integer
			Get
				Return CType(Me(Me.m_Medicalrecord_historyTable.SeqColumn),Integer)
			End Get
			Set
				Me(Me.m_Medicalrecord_historyTable.SeqColumn) = value
			End Set
		End Property
		
        Public Property File_id() As Integer
			Get
				Return CType(Me(Me.m_Medicalrecord_historyTable.File_idColumn),Integer)
			End Get
			Set
				Me(Me.m_Medicalrecord_historyTable.File_idColumn) = value
			End Set
		End Property
		
        ''' <summary>
        ''' The getter unboxes the stored DateTime unchanged, including its time part.
        ''' </summary>
        Public Property First_date() As Date
			Get
				Return CType(Me(Me.m_Medicalrecord_historyTable.First_dateColumn),Date)
			End Get
			Set
				Me(Me.m_Medicalrecord_historyTable.First_dateColumn) = value
			End Set
		End Property
		
        ''' <summary>
        ''' Active_page has no range check; zero, negative or very large values are stored and
        ''' returned as written.
        ''' </summary>
        Public Property Active_page() As Integer
			Get
				Return CType(Me(Me.m_Medicalrecord_historyTable.Active_pageColumn),Integer)
			End Get
			Set
				Me(Me.m_Medicalrecord_historyTable.Active_pageColumn) = value
			End Set
		End Property
		
        ''' <summary>
        ''' Extra_path is the one String column in this file; CType on DBNull raises
        ''' InvalidCastException rather than returning Nothing, so test IsExtra_pathColumnNull
        ''' before reading.
        ''' </summary>
        Public Property Extra_path() As String
			Get
				Return CType(Me(Me.m_Medicalrecord_historyTable.Extra_pathColumn),String)
			End Get
			Set
				Me(Me.m_Medicalrecord_historyTable.Extra_pathColumn) = value
			End Set
		End Property
		
        Public Property Base_id() As Integer
			Get
				Return CType(Me(Me.m_Medicalrecord_historyTable.Base_idColumn),Integer)
			End Get
			Set
				Me(Me.m_Medicalrecord_historyTable.Base_idColumn) = value
			End Set
		End Property
		
        ''' <summary>
        ''' As in the other class, the audit columns below are not set automatically; each keeps the
        ''' last value a caller wrote.
        ''' </summary>
        Public Property Create_date() As Date
			Get
				Return CType(Me(Me.m_Medicalrecord_historyTable.Create_dateColumn),Date)
			End Get
			Set
				Me(Me.m_Medicalrecord_historyTable.Create_dateColumn) = value
			End Set
		End Property
		
        Public Property Create_user_id() As Integer
			Get
				Return CType(Me(Me.m_Medicalrecord_historyTable.Create_user_idColumn),Integer)
			End Get
			Set
				Me(Me.m_Medicalrecord_historyTable.Create_user_idColumn) = value
			End Set
		End Property
		
        Public Property Update_date() As Date
			Get
				Return CType(Me(Me.m_Medicalrecord_historyTable.Update_dateColumn),Date)
			End Get
			Set
				Me(Me.m_Medicalrecord_historyTable.Update_dateColumn) = value
			End Set
		End Property
		
        Public Property Update_user_id() As Integer
			Get
				Return CType(Me(Me.m_Medicalrecord_historyTable.Update_user_idColumn),Integer)
			End Get
			Set
				Me(Me.m_Medicalrecord_historyTable.Update_user_idColumn) = value
			End Set
		End Property
		
        ''' <summary>
        ''' Same two-step conversion as Medicalrecord72Row.Data_state: a stored 2 unboxes to Integer
        ''' 2 and then becomes the DataState member whose number is 2, and an undefined number is
        ''' returned without error.
        ''' </summary>
        Public Property Data_state() As Common.Enums.DataState
			Get
				Return CType(CType(Me(Me.m_Medicalrecord_historyTable.Data_stateColumn),Integer),Common.Enums.DataState)
			End Get
			Set
				' The enum value goes to the indexer unchanged; the getter relies on the stored
				' value converting back to Integer.
				Me(Me.m_Medicalrecord_historyTable.Data_stateColumn) = value
			End Set
		End Property
		
		''' <summary>
		''' Each Is...ColumnNull here tests for DBNull only, giving callers a way to probe a column
		''' without the exception its typed getter raises on null.
		''' </summary>
		Public Function IsMedicalrecord_history_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_historyTable.Medicalrecord_history_idColumn)
		End Function
		
		Public Function IsMedicalrecord_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_historyTable.Medicalrecord_idColumn)
		End Function
		
		Public Function IsPatient_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_historyTable.Patient_idColumn)
		End Function
		
		Public Function IsMedicalrecord_category_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_historyTable.Medicalrecord_category_idColumn)
		End Function
		
		Public Function IsSeqColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_historyTable.SeqColumn)
		End Function
		
		Public Function IsFile_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_historyTable.File_idColumn)
		End Function
		
		Public Function IsFirst_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_historyTable.First_dateColumn)
		End Function
		
		Public Function IsActive_pageColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_historyTable.Active_pageColumn)
		End Function
		
		''' <summary>
		''' An empty String is a real value, so this returns False for it; only DBNull makes it
		''' return True.
		''' </summary>
		Public Function IsExtra_pathColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_historyTable.Extra_pathColumn)
		End Function
		
		Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_historyTable.Base_idColumn)
		End Function
		
		Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_historyTable.Create_dateColumn)
		End Function
		
		Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_historyTable.Create_user_idColumn)
		End Function
		
		Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_historyTable.Update_dateColumn)
		End Function
		
		Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_historyTable.Update_user_idColumn)
		End Function
		
		Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Medicalrecord_historyTable.Data_stateColumn)
        End Function
		
		''' <summary>
		''' Writes DBNull through the indexer; a column that does not allow nulls rejects it with
		''' NoNullAllowedException.
		''' </summary>
		Public Sub SetMedicalrecord_history_idColumnNull()
            Me(Me.m_Medicalrecord_historyTable.Medicalrecord_history_idColumn) = Global.System.Convert.DBNull
        End Sub
		
		Public Sub SetMedicalrecord_idColumnNull()
            Me(Me.m_Medicalrecord_historyTable.Medicalrecord_idColumn) = Global.System.Convert.DBNull
        End Sub
		
		Public Sub SetPatient_idColumnNull()
            Me(Me.m_Medicalrecord_historyTable.Patient_idColumn) = Global.System.Convert.DBNull
        End Sub
		
		Public Sub SetMedicalrecord_category_idColumnNull()
            Me(Me.m_Medicalrecord_historyTable.Medicalrecord_category_idColumn) = Global.System.Convert.DBNull
        End Sub
		
		Public Sub SetSeqColumnNull()
            Me(Me.m_Medicalrecord_historyTable.SeqColumn) = Global.System.Convert.DBNull
        End Sub
		
		Public Sub SetFile_idColumnNull()
            Me(Me.m_Medicalrecord_historyTable.File_idColumn) = Global.System.Convert.DBNull
        End Sub
		
		Public Sub SetFirst_dateColumnNull()
            Me(Me.m_Medicalrecord_historyTable.First_dateColumn) = Global.System.Convert.DBNull
        End Sub
		
		Public Sub SetActive_pageColumnNull()
            Me(Me.m_Medicalrecord_historyTable.Active_pageColumn) = Global.System.Convert.DBNull
        End Sub
		
		''' <summary>
		''' After clearing, Extra_path throws on read until a String is stored again.
		''' </summary>
		Public Sub SetExtra_pathColumnNull()
            Me(Me.m_Medicalrecord_historyTable.Extra_pathColumn) = Global.System.Convert.DBNull
        End Sub
		
		Public Sub SetBase_idColumnNull()
            Me(Me.m_Medicalrecord_historyTable.Base_idColumn) = Global.System.Convert.DBNull
        End Sub
		
		Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Medicalrecord_historyTable.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub
		
		Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Medicalrecord_historyTable.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub
		
		Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Medicalrecord_historyTable.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub
		
		Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Medicalrecord_historyTable.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub
		
		''' <summary>
		''' With Data_state set to DBNull, the getter fails at its first CType, so readers must
		''' check IsData_stateColumnNull before reading the state.
		''' </summary>
		Public Sub SetData_stateColumnNull()
            Me(Me.m_Medicalrecord_historyTable.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub
	End Class
	
End Namespace
