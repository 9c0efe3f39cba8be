Option Explicit On
Option Strict On

Imports FENDAZA.Common
Namespace Schema
    ''' <summary>
    '''　C(CREATE)R(READ)U(UPDATE)D(DELETE)情報（Inspection_dataテーブル）
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Inspection_dataRow
        Inherits System.Data.DataRow

        ''' <summary>
        ''' Set once from Me.Table in the constructor. Its column objects are the indexer keys for
        ''' every accessor below.
        ''' </summary>
        Private m_Inspection_dataTable As Inspection_dataTable

        ''' <summary>
        ''' Only a DataTable can create a DataRowBuilder, so this constructor runs when a table
        ''' builds a new row, before that row is added to any Rows collection.
        ''' </summary>
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            ' The base constructor binds the row to its table. That binding is what makes Me.Table
            ' available to the cast on the next line.
            MyBase.New(rb)
            ' The cast throws InvalidCastException unless the builder came from an
            ' Inspection_dataTable. That is why the constructor is Friend and rows are created
            ' through the table.
            Me.m_Inspection_dataTable = CType(Me.Table, Inspection_dataTable)
        End Sub

        ''' <summary>
        ''' Reads and writes go through the DataColumn indexer. On a row marked Deleted, both the
        ''' getter and the setter throw DeletedRowInaccessibleException instead of returning the old
        ''' value.
        ''' </summary>
        Public Property Inspection_data_id() As Integer
            Get
                ' A DBNull field makes this cast throw InvalidCastException rather than return 0.
                ' Call IsInspection_data_idColumnNull first wherever the field may be empty.
                Return CType(Me(Me.m_Inspection_dataTable.Inspection_data_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                ' Writing through the indexer lets the DataColumn enforce its type, ReadOnly and
                ' constraint settings. An attached, unchanged row becomes Modified.
                Me(Me.m_Inspection_dataTable.Inspection_data_idColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Follows the same read and write pattern as Inspection_data_id. Test
        ''' IsPatient_idColumnNull before reading when the field can be DBNull.
        ''' </summary>
        Public Property Patient_id() As Integer
            Get
                ' CType from Object uses Visual Basic runtime conversion. The stored value is
                ' converted to Integer, so it does not have to be a boxed Int32 already.
                Return CType(Me(Me.m_Inspection_dataTable.Patient_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                ' Between BeginEdit and EndEdit this write stays a proposed value. CancelEdit
                ' discards it, and the getter then returns the earlier value again.
                Me(Me.m_Inspection_dataTable.Patient_idColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' An Integer field, read and written exactly like Patient_id, with the same DBNull
        ''' caution.
        ''' </summary>
        Public Property Accept_no() As Integer
            Get
                Return CType(Me(Me.m_Inspection_dataTable.Accept_noColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                ' Until AcceptChanges runs, RejectChanges restores the value held before this
                ' write. After AcceptChanges, the written value becomes the original version.
                Me(Me.m_Inspection_dataTable.Accept_noColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The getter reads the row's default version, the same way the integer fields do.
        ''' IsAccept_dateColumnNull guards the read.
        ''' </summary>
        Public Property Accept_date() As Date
            Get
                ' Date has no null value. A DBNull field throws here rather than yielding
                ' Date.MinValue.
                Return CType(Me(Me.m_Inspection_dataTable.Accept_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                ' The whole Date is stored, time of day included. Nothing here truncates it to a
                ' calendar date.
                Me(Me.m_Inspection_dataTable.Accept_dateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' A second Date field, with the same read, write and DBNull rules as Accept_date.
        ''' </summary>
        Public Property Extract_date() As Date
            Get
                Return CType(Me(Me.m_Inspection_dataTable.Extract_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                ' The setter accepts any Date, Date.MinValue included. Nothing here checks this
                ' date against Accept_date.
                Me(Me.m_Inspection_dataTable.Extract_dateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' A text field. Its getter converts the stored Object with CType, so it needs the
        ''' IsDoctorColumnNull check before reading.
        ''' </summary>
        Public Property Doctor() As String
            Get
                ' String fields also throw on DBNull rather than returning Nothing or an empty
                ' string, so the IsDoctorColumnNull check applies here too.
                Return CType(Me(Me.m_Inspection_dataTable.DoctorColumn), String)
            End Get
            Set(ByVal value As String)
                ' If the column sets MaxLength, the DataColumn rejects a longer string with
                ' ArgumentException, and the field keeps its previous value.
                Me(Me.m_Inspection_dataTable.DoctorColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' A text field handled the same way as Doctor, with its own null test and null setter
        ''' below.
        ''' </summary>
        Public Property Inspection() As String
            Get
                Return CType(Me(Me.m_Inspection_dataTable.InspectionColumn), String)
            End Get
            Set(ByVal value As String)
                ' The string is stored as given. No trimming or case change happens on write.
                Me(Me.m_Inspection_dataTable.InspectionColumn) = value
            End Set
        End Property

        Public Property Result() As String
            Get
                ' An empty string is stored as a value, not as null; only SetResultColumnNull
                ' makes IsResultColumnNull return True.
                Return CType(Me(Me.m_Inspection_dataTable.ResultColumn), String)
            End Get
            Set(ByVal value As String)
                ' Result, Tani and Standard are separate text fields. Nothing in this class checks
                ' that one agrees with another.
                Me(Me.m_Inspection_dataTable.ResultColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' A text field with the same accessor pattern as Doctor. It is empty only when
        ''' SetTaniColumnNull has been called or the loaded value was DBNull.
        ''' </summary>
        Public Property Tani() As String
            Get
                Return CType(Me(Me.m_Inspection_dataTable.TaniColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Inspection_dataTable.TaniColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' A text field read and written like Tani. Its content is stored verbatim, with no parsing
        ''' or validation here.
        ''' </summary>
        Public Property Standard() As String
            Get
                Return CType(Me(Me.m_Inspection_dataTable.StandardColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Inspection_dataTable.StandardColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' A free-text field following the Doctor pattern. A null check is needed before reading
        ''' it.
        ''' </summary>
        Public Property Comment() As String
            Get
                Return CType(Me(Me.m_Inspection_dataTable.CommentColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Inspection_dataTable.CommentColumn) = value
            End Set
        End Property

        Public Property Seq() As String
            Get
                ' Seq is held as text, so ordering by it compares characters: "10" sorts before
                ' "9", and "2" after "10".
                Return CType(Me(Me.m_Inspection_dataTable.SeqColumn), String)
            End Get
            Set(ByVal value As String)
                ' The text is stored exactly as written, so "10" and "010" are two different
                ' values.
                Me(Me.m_Inspection_dataTable.SeqColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' An Integer field with the same conversion and DBNull rules as Patient_id.
        ''' </summary>
        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Inspection_dataTable.Base_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Inspection_dataTable.Base_idColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' This class never fills in the current time. Create_date holds only what a caller writes
        ''' or what was loaded into the row.
        ''' </summary>
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Inspection_dataTable.Create_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                ' The setter accepts any Date. It does not compare the value with Update_date.
                Me(Me.m_Inspection_dataTable.Create_dateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' An Integer field following the Patient_id pattern. It is set only by callers, never
        ''' derived here.
        ''' </summary>
        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Inspection_dataTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Inspection_dataTable.Create_user_idColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Writing other fields leaves Update_date unchanged. It moves only when this setter or
        ''' SetUpdate_dateColumnNull is called.
        ''' </summary>
        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Inspection_dataTable.Update_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Inspection_dataTable.Update_dateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' An Integer field with the same read, write and DBNull rules as Create_user_id.
        ''' </summary>
        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Inspection_dataTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Inspection_dataTable.Update_user_idColumn) = value
            End Set
        End Property

        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                ' A DBNull field throws here. A stored number that no DataState member names is
                ' still returned, without error.
                Return CType(Me(Me.m_Inspection_dataTable.Data_stateColumn), Common.Enums.DataState)
            End Get
            Set(ByVal value As Common.Enums.DataState)
                ' Nothing here limits value to the defined DataState members. Any number cast to
                ' DataState is passed to the column as it is.
                Me(Me.m_Inspection_dataTable.Data_stateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Tests for DBNull only; an id of 0 or an empty string counts as present.
        ''' </summary>
        Public Function IsInspection_data_idColumnNull() As Boolean
            ' IsNull reads the default version. During an edit, it therefore reports on the
            ' proposed value, not the committed one.
            Return Me.IsNull(Me.m_Inspection_dataTable.Inspection_data_idColumn)
        End Function

        Public Function IsPatient_idColumnNull() As Boolean
            ' The same DBNull-only test, applied to Patient_id. Call it before the Patient_id
            ' getter when the field may be empty.
            Return Me.IsNull(Me.m_Inspection_dataTable.Patient_idColumn)
        End Function

        Public Function IsAccept_noColumnNull() As Boolean
            Return Me.IsNull(Me.m_Inspection_dataTable.Accept_noColumn)
        End Function

        Public Function IsAccept_dateColumnNull() As Boolean
            ' Returns True for a DBNull Accept_date. Date.MinValue counts as a value.
            Return Me.IsNull(Me.m_Inspection_dataTable.Accept_dateColumn)
        End Function

        Public Function IsExtract_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Inspection_dataTable.Extract_dateColumn)
        End Function

        Public Function IsDoctorColumnNull() As Boolean
            ' Returns True only for DBNull. A Doctor holding an empty string counts as present.
            Return Me.IsNull(Me.m_Inspection_dataTable.DoctorColumn)
        End Function

        Public Function IsInspectionColumnNull() As Boolean
            Return Me.IsNull(Me.m_Inspection_dataTable.InspectionColumn)
        End Function

        Public Function IsResultColumnNull() As Boolean
            Return Me.IsNull(Me.m_Inspection_dataTable.ResultColumn)
        End Function

        Public Function IsTaniColumnNull() As Boolean
            Return Me.IsNull(Me.m_Inspection_dataTable.TaniColumn)
        End Function

        Public Function IsStandardColumnNull() As Boolean
            Return Me.IsNull(Me.m_Inspection_dataTable.StandardColumn)
        End Function

        Public Function IsCommentColumnNull() As Boolean
            Return Me.IsNull(Me.m_Inspection_dataTable.CommentColumn)
        End Function

        Public Function IsSeqColumnNull() As Boolean
            ' Only DBNull counts as missing. Empty or whitespace Seq text is reported as present.
            Return Me.IsNull(Me.m_Inspection_dataTable.SeqColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Inspection_dataTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Inspection_dataTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Inspection_dataTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Inspection_dataTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Inspection_dataTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            ' Guards the Data_state getter, which otherwise throws on DBNull.
            Return Me.IsNull(Me.m_Inspection_dataTable.Data_stateColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull, which fails with NoNullAllowedException when the column's AllowDBNull is
        ''' False. Like any write, it marks an unchanged row Modified.
        ''' </summary>
        Public Sub SetInspection_data_idColumnNull()
            Me(Me.m_Inspection_dataTable.Inspection_data_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPatient_idColumnNull()
            ' Writes DBNull into Patient_id. If the column disallows null, the write fails and the
            ' earlier value stays.
            Me(Me.m_Inspection_dataTable.Patient_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetAccept_noColumnNull()
            Me(Me.m_Inspection_dataTable.Accept_noColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetAccept_dateColumnNull()
            ' Afterwards the Accept_date getter throws until a Date is written again, and
            ' IsAccept_dateColumnNull returns True.
            Me(Me.m_Inspection_dataTable.Accept_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetExtract_dateColumnNull()
            Me(Me.m_Inspection_dataTable.Extract_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetDoctorColumnNull()
            ' Inside BeginEdit, this null stays a proposed value like any other write. CancelEdit
            ' undoes it.
            Me(Me.m_Inspection_dataTable.DoctorColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetInspectionColumnNull()
            Me(Me.m_Inspection_dataTable.InspectionColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' After this, the Result getter throws until a value is written again.
        ''' </summary>
        Public Sub SetResultColumnNull()
            Me(Me.m_Inspection_dataTable.ResultColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetTaniColumnNull()
            Me(Me.m_Inspection_dataTable.TaniColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetStandardColumnNull()
            Me(Me.m_Inspection_dataTable.StandardColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCommentColumnNull()
            Me(Me.m_Inspection_dataTable.CommentColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetSeqColumnNull()
            ' After this, IsSeqColumnNull returns True. Reading Seq then throws until new text is
            ' written.
            Me(Me.m_Inspection_dataTable.SeqColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_Inspection_dataTable.Base_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Inspection_dataTable.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Inspection_dataTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            ' Clears only Update_date. Update_user_id keeps its value unless
            ' SetUpdate_user_idColumnNull is also called.
            Me(Me.m_Inspection_dataTable.Update_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Inspection_dataTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetData_stateColumnNull()
            ' Leaves Data_state as DBNull. Test IsData_stateColumnNull before reading Data_state
            ' again.
            Me(Me.m_Inspection_dataTable.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class
End Namespace
