' Gives typed, per-column access to the rows of two tables, one class per table, each a DataRow
' subclass. Each row caches its owning typed table once at construction and uses that table's
' column objects for every read and write. Getters convert the stored Object to the property's
' type, and setters write back through the DataRow indexer. The Is…ColumnNull and Set…ColumnNull
' pairs are the only way to handle missing values. Call the matching Is…ColumnNull check before
' any getter on a column that may hold DBNull, because the getters do not check for it.
Option Strict Off
Option Explicit On

Namespace Schema


''' <summary>
''' DebuggerStepThrough makes the debugger step over these many one-line accessors instead of into
''' them, so stepping through calling code stays on the caller. Breakpoints set inside this class
''' are not hit when stepping.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()>
Public Class Medicalcard_v_lineRow
    Inherits DataRow

    ''' <summary>
    ''' Typed view of Me.Table, cached so that each accessor can reach its column object directly
    ''' without casting Table again. It is set only in the constructor, and every property and null
    ''' helper in this class dereferences it.
    ''' </summary>
    Private m_Medicalcard_v_lineTable As Medicalcard_v_lineTable

    ''' <summary>
    ''' Friend and taking a DataRowBuilder, so outside code cannot build a row directly; rows come
    ''' from the owning table's row-creation path (NewRow or loading). MyBase.New must run first,
    ''' because Me.Table is only available after the base DataRow constructor has attached the row
    ''' to its table.
    ''' </summary>
    Friend Sub New(ByVal rb As DataRowBuilder)
        MyBase.New(rb)

        ' This cast throws InvalidCastException if the builder belongs to a table that is not a
        ' Medicalcard_v_lineTable. A row of this class therefore cannot exist outside that table
        ' type, and the field is never Nothing afterwards.
        Me.m_Medicalcard_v_lineTable = CType(Me.Table, Medicalcard_v_lineTable)
    End Sub

    ''' <summary>
    ''' CType from Object goes through the Visual Basic conversion runtime, so any stored numeric
    ''' type converts when its value fits in Integer. For example, a stored 42 becomes 42, while a
    ''' DBNull value throws InvalidCastException instead of returning 0.
    ''' </summary>
    Public Property Medicalcard_v_line_id() As Integer
        Get
            Return CType(Me(Me.m_Medicalcard_v_lineTable.Medicalcard_v_line_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            ' Writing through the DataRow indexer lets the table apply its column type conversion,
            ' constraints and column-change events. A rejected value therefore throws here, and
            ' the row is left unchanged.
            Me(Me.m_Medicalcard_v_lineTable.Medicalcard_v_line_idColumn) = Value
        End Set
    End Property

    Public Property Patient_id() As Integer
        Get
            Return CType(Me(Me.m_Medicalcard_v_lineTable.Patient_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Medicalcard_v_lineTable.Patient_idColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' A DBNull date throws on read rather than yielding Date.MinValue, so callers that treat a
    ''' missing registration date as optional must test IsRegister_dateColumnNull first.
    ''' </summary>
    Public Property Register_date() As Date
        Get
            Return CType(Me(Me.m_Medicalcard_v_lineTable.Register_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            Me(Me.m_Medicalcard_v_lineTable.Register_dateColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' A null text column throws InvalidCastException here rather than returning Nothing or an
    ''' empty string. Use IsTalkColumnNull to tell a missing value apart from stored text.
    ''' </summary>
    Public Property Talk() As String
        Get
            Return CType(Me(Me.m_Medicalcard_v_lineTable.TalkColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(Me.m_Medicalcard_v_lineTable.TalkColumn) = Value
        End Set
    End Property

    Public Property Staff() As Integer
        Get
            Return CType(Me(Me.m_Medicalcard_v_lineTable.StaffColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Medicalcard_v_lineTable.StaffColumn) = Value
        End Set
    End Property

    Public Property Surgery_date() As Date
        Get
            Return CType(Me(Me.m_Medicalcard_v_lineTable.Surgery_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            Me(Me.m_Medicalcard_v_lineTable.Surgery_dateColumn) = Value
        End Set
    End Property

    Public Property Surgery_name() As String
        Get
            Return CType(Me(Me.m_Medicalcard_v_lineTable.Surgery_nameColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(Me.m_Medicalcard_v_lineTable.Surgery_nameColumn) = Value
        End Set
    End Property

    Public Property Dr() As Integer
        Get
            Return CType(Me(Me.m_Medicalcard_v_lineTable.DrColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Medicalcard_v_lineTable.DrColumn) = Value
        End Set
    End Property

    Public Property Ns() As Integer
        Get
            Return CType(Me(Me.m_Medicalcard_v_lineTable.NsColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Medicalcard_v_lineTable.NsColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' Seq follows the same rule as the other Integer columns: the value is converted on read, and
    ''' DBNull throws.
    ''' </summary>
    Public Property Seq() As Integer
        Get
            Return CType(Me(Me.m_Medicalcard_v_lineTable.SeqColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Medicalcard_v_lineTable.SeqColumn) = Value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return CType(Me(Me.m_Medicalcard_v_lineTable.Base_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Medicalcard_v_lineTable.Base_idColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' The audit pair Create_date/Create_user_id and the pair Update_date/Update_user_id are plain
    ''' columns here. Nothing in this class fills them in, so whoever creates or edits a row must
    ''' set them.
    ''' </summary>
    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.m_Medicalcard_v_lineTable.Create_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            Me(Me.m_Medicalcard_v_lineTable.Create_dateColumn) = Value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_Medicalcard_v_lineTable.Create_user_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Medicalcard_v_lineTable.Create_user_idColumn) = Value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_Medicalcard_v_lineTable.Update_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            Me(Me.m_Medicalcard_v_lineTable.Update_dateColumn) = Value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_Medicalcard_v_lineTable.Update_user_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Medicalcard_v_lineTable.Update_user_idColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' The stored value is converted to Integer first and then to the enum. Any numeric type the
    ''' column holds therefore goes through the same runtime conversion as the Integer properties.
    ''' For example, a stored 3 becomes Integer 3 and then the DataState member whose value is 3. A
    ''' value with no named member still converts without error, and DBNull throws.
    ''' </summary>
    Public Property Data_state() As FENDAZA.Common.Enums.DataState
        Get
            Return CType(CType(Me(Me.m_Medicalcard_v_lineTable.Data_stateColumn), Integer), FENDAZA.Common.Enums.DataState)
        End Get
        Set(ByVal Value As FENDAZA.Common.Enums.DataState)
            ' The enum is stored as passed. Any conversion to the column's storage type is left to
            ' the DataRow indexer, which applies the column's own type.
            Me(Me.m_Medicalcard_v_lineTable.Data_stateColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' Each Is…ColumnNull function tests the row's current value for DBNull through DataRow.IsNull
    ''' with the cached column object. It is the guard that callers need before the matching getter,
    ''' since every getter throws on DBNull.
    ''' </summary>
    Public Function IsMedicalcard_v_line_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalcard_v_lineTable.Medicalcard_v_line_idColumn)
    End Function

    Public Function IsPatient_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalcard_v_lineTable.Patient_idColumn)
    End Function

    Public Function IsRegister_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalcard_v_lineTable.Register_dateColumn)
    End Function

    Public Function IsTalkColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalcard_v_lineTable.TalkColumn)
    End Function

    Public Function IsStaffColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalcard_v_lineTable.StaffColumn)
    End Function

    Public Function IsSurgery_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalcard_v_lineTable.Surgery_dateColumn)
    End Function

    Public Function IsSurgery_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalcard_v_lineTable.Surgery_nameColumn)
    End Function

    Public Function IsDrColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalcard_v_lineTable.DrColumn)
    End Function

    Public Function IsNsColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalcard_v_lineTable.NsColumn)
    End Function

    Public Function IsSeqColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalcard_v_lineTable.SeqColumn)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalcard_v_lineTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalcard_v_lineTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalcard_v_lineTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalcard_v_lineTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalcard_v_lineTable.Update_user_idColumn)
    End Function

    ''' <summary>
    ''' This check matters before reading Data_state, because the two-step conversion in its getter
    ''' fails on DBNull just as the simpler getters do.
    ''' </summary>
    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalcard_v_lineTable.Data_stateColumn)
    End Function

    ''' <summary>
    ''' Each Set…ColumnNull sub stores DBNull through the same indexer as the setters, so change
    ''' events and constraints apply. If a column disallows nulls, the table rejects the write with
    ''' an exception. Afterwards, the matching Is…ColumnNull returns True and the getter throws.
    ''' </summary>
    Public Sub SetMedicalcard_v_line_idColumnNull()
        Me(Me.m_Medicalcard_v_lineTable.Medicalcard_v_line_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPatient_idColumnNull()
        Me(Me.m_Medicalcard_v_lineTable.Patient_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetRegister_dateColumnNull()
        Me(Me.m_Medicalcard_v_lineTable.Register_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetTalkColumnNull()
        Me(Me.m_Medicalcard_v_lineTable.TalkColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetStaffColumnNull()
        Me(Me.m_Medicalcard_v_lineTable.StaffColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetSurgery_dateColumnNull()
        Me(Me.m_Medicalcard_v_lineTable.Surgery_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetSurgery_nameColumnNull()
        Me(Me.m_Medicalcard_v_lineTable.Surgery_nameColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetDrColumnNull()
        Me(Me.m_Medicalcard_v_lineTable.DrColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetNsColumnNull()
        Me(Me.m_Medicalcard_v_lineTable.NsColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetSeqColumnNull()
        Me(Me.m_Medicalcard_v_lineTable.SeqColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetBase_idColumnNull()
        Me(Me.m_Medicalcard_v_lineTable.Base_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Medicalcard_v_lineTable.Create_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Medicalcard_v_lineTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Medicalcard_v_lineTable.Update_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Medicalcard_v_lineTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Clearing Data_state leaves the row without a state value. Any code that later reads
    ''' Data_state without checking IsData_stateColumnNull first will throw.
    ''' </summary>
    Public Sub SetData_stateColumnNull()
        Me(Me.m_Medicalcard_v_lineTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class

''' <summary>
''' Second typed row class, with the same structure as the one above but bound to MedicalcardTable
''' and its own set of columns. Its accessors, null checks and null setters follow the same
''' conversion and DBNull rules.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()>
Public Class MedicalcardRow
    Inherits DataRow

    ''' <summary>
    ''' Cached typed owner table, assigned once in the constructor. All column lookups below go
    ''' through it, so it must match the table the row was built for.
    ''' </summary>
    Private m_MedicalcardTable As MedicalcardTable

    ''' <summary>
    ''' Reachable only from inside the assembly, through the owning table's row builder. The base
    ''' constructor call must come before the cast below, because it is what makes Me.Table
    ''' available.
    ''' </summary>
    Friend Sub New(ByVal rb As DataRowBuilder)
        MyBase.New(rb)

        ' Throws InvalidCastException if the builder's table is not a MedicalcardTable, so a
        ' constructed row always has a usable typed table reference.
        Me.m_MedicalcardTable = CType(Me.Table, MedicalcardTable)
    End Sub

    Public Property Medicalcard_id() As Integer
        Get
            Return CType(Me(Me.m_MedicalcardTable.Medicalcard_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_MedicalcardTable.Medicalcard_idColumn) = Value
        End Set
    End Property

    Public Property Patient_no() As Integer
        Get
            Return CType(Me(Me.m_MedicalcardTable.Patient_noColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_MedicalcardTable.Patient_noColumn) = Value
        End Set
    End Property

    Public Property Document_type() As Integer
        Get
            Return CType(Me(Me.m_MedicalcardTable.Document_typeColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_MedicalcardTable.Document_typeColumn) = Value
        End Set
    End Property

    Public Property Seq() As Integer
        Get
            Return CType(Me(Me.m_MedicalcardTable.SeqColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_MedicalcardTable.SeqColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' Like every Date getter here, this returns the stored date converted by the runtime and
    ''' throws if the column holds DBNull. There is no default date for a missing value.
    ''' </summary>
    Public Property Addupdate_date() As Date
        Get
            Return CType(Me(Me.m_MedicalcardTable.Addupdate_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            Me(Me.m_MedicalcardTable.Addupdate_dateColumn) = Value
        End Set
    End Property

    Public Property First_date() As Date
        Get
            Return CType(Me(Me.m_MedicalcardTable.First_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            Me(Me.m_MedicalcardTable.First_dateColumn) = Value
        End Set
    End Property

    Public Property Examination_date() As Date
        Get
            Return CType(Me(Me.m_MedicalcardTable.Examination_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            Me(Me.m_MedicalcardTable.Examination_dateColumn) = Value
        End Set
    End Property

    Public Property Ope_code() As Integer
        Get
            Return CType(Me(Me.m_MedicalcardTable.Ope_codeColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_MedicalcardTable.Ope_codeColumn) = Value
        End Set
    End Property

    Public Property Doctor() As Integer
        Get
            Return CType(Me(Me.m_MedicalcardTable.DoctorColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_MedicalcardTable.DoctorColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' Nurse_code1 and Nurse_code2 are independent Integer columns. Either can be DBNull while the
    ''' other has a value, so each needs its own null check before reading.
    ''' </summary>
    Public Property Nurse_code1() As Integer
        Get
            Return CType(Me(Me.m_MedicalcardTable.Nurse_code1Column), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_MedicalcardTable.Nurse_code1Column) = Value
        End Set
    End Property

    Public Property Nurse_code2() As Integer
        Get
            Return CType(Me(Me.m_MedicalcardTable.Nurse_code2Column), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_MedicalcardTable.Nurse_code2Column) = Value
        End Set
    End Property

    ''' <summary>
    ''' A null Remark throws on read instead of returning an empty string. Check IsRemarkColumnNull
    ''' to treat a missing remark as blank.
    ''' </summary>
    Public Property Remark() As String
        Get
            Return CType(Me(Me.m_MedicalcardTable.RemarkColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(Me.m_MedicalcardTable.RemarkColumn) = Value
        End Set
    End Property

    Public Property Image_no() As Integer
        Get
            Return CType(Me(Me.m_MedicalcardTable.Image_noColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_MedicalcardTable.Image_noColumn) = Value
        End Set
    End Property

    Public Property Page_no() As Integer
        Get
            Return CType(Me(Me.m_MedicalcardTable.Page_noColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_MedicalcardTable.Page_noColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' A Boolean read of DBNull throws rather than returning False. A missing flag is therefore not
    ''' the same as an unset one, and callers must test IsRequest_inspectionColumnNull to tell them
    ''' apart.
    ''' </summary>
    Public Property Request_inspection() As Boolean
        Get
            Return CType(Me(Me.m_MedicalcardTable.Request_inspectionColumn), Boolean)
        End Get
        Set(ByVal Value As Boolean)
            Me(Me.m_MedicalcardTable.Request_inspectionColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' This flag is independent of Request_inspection, and nothing here keeps the two consistent.
    ''' Any ordering between them has to be enforced by the code that sets them.
    ''' </summary>
    Public Property End_inspection() As Boolean
        Get
            Return CType(Me(Me.m_MedicalcardTable.End_inspectionColumn), Boolean)
        End Get
        Set(ByVal Value As Boolean)
            Me(Me.m_MedicalcardTable.End_inspectionColumn) = Value
        End Set
    End Property

    Public Property Staff_code() As Integer
        Get
            Return CType(Me(Me.m_MedicalcardTable.Staff_codeColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_MedicalcardTable.Staff_codeColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' This is an ordinary Integer column. The class does not check it against any other table, so
    ''' whether it refers to an existing record depends on the table's relations and constraints,
    ''' not on this setter.
    ''' </summary>
    Public Property Medicalrecord_id() As Integer
        Get
            Return CType(Me(Me.m_MedicalcardTable.Medicalrecord_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_MedicalcardTable.Medicalrecord_idColumn) = Value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return CType(Me(Me.m_MedicalcardTable.Base_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_MedicalcardTable.Base_idColumn) = Value
        End Set
    End Property

    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.m_MedicalcardTable.Create_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            Me(Me.m_MedicalcardTable.Create_dateColumn) = Value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_MedicalcardTable.Create_user_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_MedicalcardTable.Create_user_idColumn) = Value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_MedicalcardTable.Update_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            Me(Me.m_MedicalcardTable.Update_dateColumn) = Value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_MedicalcardTable.Update_user_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_MedicalcardTable.Update_user_idColumn) = Value
        End Set
    End Property

    Public Property Data_state() As FENDAZA.Common.Enums.DataState
        Get
            ' The value is converted through Integer before the cast to the enum, matching the
            ' other row class. For example, a stored 1 becomes the DataState member with value 1,
            ' and DBNull throws InvalidCastException.
            Return CType(CType(Me(Me.m_MedicalcardTable.Data_stateColumn), Integer), FENDAZA.Common.Enums.DataState)
        End Get
        Set(ByVal Value As FENDAZA.Common.Enums.DataState)
            Me(Me.m_MedicalcardTable.Data_stateColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' Each null check in this class reads the current value of the cached column through
    ''' DataRow.IsNull. It does not convert anything, so it is safe to call on any row, whatever the
    ''' column holds.
    ''' </summary>
    Public Function IsMedicalcard_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_MedicalcardTable.Medicalcard_idColumn)
    End Function

    Public Function IsPatient_noColumnNull() As Boolean
        Return Me.IsNull(Me.m_MedicalcardTable.Patient_noColumn)
    End Function

    Public Function IsDocument_typeColumnNull() As Boolean
        Return Me.IsNull(Me.m_MedicalcardTable.Document_typeColumn)
    End Function

    Public Function IsSeqColumnNull() As Boolean
        Return Me.IsNull(Me.m_MedicalcardTable.SeqColumn)
    End Function

    Public Function IsAddupdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_MedicalcardTable.Addupdate_dateColumn)
    End Function

    Public Function IsFirst_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_MedicalcardTable.First_dateColumn)
    End Function

    Public Function IsExamination_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_MedicalcardTable.Examination_dateColumn)
    End Function

    Public Function IsOpe_codeColumnNull() As Boolean
        Return Me.IsNull(Me.m_MedicalcardTable.Ope_codeColumn)
    End Function

    Public Function IsDoctorColumnNull() As Boolean
        Return Me.IsNull(Me.m_MedicalcardTable.DoctorColumn)
    End Function

    Public Function IsNurse_code1ColumnNull() As Boolean
        Return Me.IsNull(Me.m_MedicalcardTable.Nurse_code1Column)
    End Function

    Public Function IsNurse_code2ColumnNull() As Boolean
        Return Me.IsNull(Me.m_MedicalcardTable.Nurse_code2Column)
    End Function

    Public Function IsRemarkColumnNull() As Boolean
        Return Me.IsNull(Me.m_MedicalcardTable.RemarkColumn)
    End Function

    Public Function IsImage_noColumnNull() As Boolean
        Return Me.IsNull(Me.m_MedicalcardTable.Image_noColumn)
    End Function

    Public Function IsPage_noColumnNull() As Boolean
        Return Me.IsNull(Me.m_MedicalcardTable.Page_noColumn)
    End Function

    Public Function IsRequest_inspectionColumnNull() As Boolean
        Return Me.IsNull(Me.m_MedicalcardTable.Request_inspectionColumn)
    End Function

    Public Function IsEnd_inspectionColumnNull() As Boolean
        Return Me.IsNull(Me.m_MedicalcardTable.End_inspectionColumn)
    End Function

    Public Function IsStaff_codeColumnNull() As Boolean
        Return Me.IsNull(Me.m_MedicalcardTable.Staff_codeColumn)
    End Function

    Public Function IsMedicalrecord_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_MedicalcardTable.Medicalrecord_idColumn)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_MedicalcardTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_MedicalcardTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_MedicalcardTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_MedicalcardTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_MedicalcardTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_MedicalcardTable.Data_stateColumn)
    End Function

    ''' <summary>
    ''' These subs write DBNull through the indexer, so constraint checks and column-change events
    ''' run just as they do for a normal assignment. A column that disallows nulls makes the call
    ''' throw.
    ''' </summary>
    Public Sub SetMedicalcard_idColumnNull()
        Me(Me.m_MedicalcardTable.Medicalcard_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPatient_noColumnNull()
        Me(Me.m_MedicalcardTable.Patient_noColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetDocument_typeColumnNull()
        Me(Me.m_MedicalcardTable.Document_typeColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetSeqColumnNull()
        Me(Me.m_MedicalcardTable.SeqColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetAddupdate_dateColumnNull()
        Me(Me.m_MedicalcardTable.Addupdate_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetFirst_dateColumnNull()
        Me(Me.m_MedicalcardTable.First_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetExamination_dateColumnNull()
        Me(Me.m_MedicalcardTable.Examination_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetOpe_codeColumnNull()
        Me(Me.m_MedicalcardTable.Ope_codeColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetDoctorColumnNull()
        Me(Me.m_MedicalcardTable.DoctorColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetNurse_code1ColumnNull()
        Me(Me.m_MedicalcardTable.Nurse_code1Column) = System.Convert.DBNull
    End Sub

    Public Sub SetNurse_code2ColumnNull()
        Me(Me.m_MedicalcardTable.Nurse_code2Column) = System.Convert.DBNull
    End Sub

    Public Sub SetRemarkColumnNull()
        Me(Me.m_MedicalcardTable.RemarkColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetImage_noColumnNull()
        Me(Me.m_MedicalcardTable.Image_noColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPage_noColumnNull()
        Me(Me.m_MedicalcardTable.Page_noColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetRequest_inspectionColumnNull()
        Me(Me.m_MedicalcardTable.Request_inspectionColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetEnd_inspectionColumnNull()
        Me(Me.m_MedicalcardTable.End_inspectionColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetStaff_codeColumnNull()
        Me(Me.m_MedicalcardTable.Staff_codeColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetMedicalrecord_idColumnNull()
        Me(Me.m_MedicalcardTable.Medicalrecord_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetBase_idColumnNull()
        Me(Me.m_MedicalcardTable.Base_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_MedicalcardTable.Create_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_MedicalcardTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_MedicalcardTable.Update_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_MedicalcardTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' After this call the row has no Data_state value. Any later read of Data_state throws until a
    ''' value is assigned again.
    ''' </summary>
    Public Sub SetData_stateColumnNull()
        Me(Me.m_MedicalcardTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class

End Namespace
