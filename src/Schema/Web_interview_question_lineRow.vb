' Gives typed access to one row of a Web_interview_question_lineTable, so callers read and write
' its columns as Integer, String and Date values instead of raw Object values. The constructor
' casts and caches the owning table once, and every accessor then passes that table's column
' object to the DataRow indexer. Each column has three members: a typed property that converts the
' stored value, an Is...ColumnNull test, and a Set...ColumnNull writer. Callers should run the
' test before reading a column that may be null, because the typed getters cannot return a null.
' The Set...ColumnNull writers are how a null is stored in the Integer and Date columns.
Imports FENDAZA.Common

Namespace Schema

    ''' <summary>
    ''' The debugger steps over these one-line accessors instead of into them, so stepping through
    ''' caller code that touches many columns stays in the caller.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Web_interview_question_lineRow : Inherits DataRow

        ''' <summary>
        ''' Typed alias of Me.Table, kept so each accessor can reach its DataColumn objects without
        ''' casting on every call.
        ''' </summary>
        Private m_Web_interview_question_lineTable As Web_interview_question_lineTable

        ''' <summary>
        ''' DataRowBuilder has no public constructor, so these rows are created through the
        ''' DataTable machinery (for example NewRow) and not built directly; Friend also limits the
        ''' call to this assembly.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' If the row belongs to any table other than a Web_interview_question_lineTable, this
            ' cast throws InvalidCastException, so a mismatched table fails when the row is
            ' created rather than at the first column read.
            Me.m_Web_interview_question_lineTable = CType(Me.Table,  _
                    Web_interview_question_lineTable)
        End Sub

        ''' <summary>
        ''' Reads use the indexer's default (Current) version, so reading any property of a Deleted
        ''' row throws DeletedRowInaccessibleException.
        ''' </summary>
        Public Property Question_line_id() As Integer
            Get
                ' CType from DBNull to Integer throws InvalidCastException, so test first, e.g. If
                ' Not row.IsQuestion_line_idColumnNull() Then id = row.Question_line_id.
                Return CType(Me(Me.m_Web_interview_question_lineTable.Question_line_idColumn),  _
                    Integer)
            End Get
            Set(ByVal Value As Integer)
                ' Outside BeginEdit the indexer checks constraints immediately, so if this column
                ' belongs to a unique constraint a duplicate value throws here.
                Me(Me.m_Web_interview_question_lineTable.Question_line_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Holds the header id as a plain Integer; the row offers no navigation to a header row.
        ''' </summary>
        Public Property Question_header_id() As Integer
            Get
                Return CType(Me(Me.m_Web_interview_question_lineTable.Question_header_idColumn),  _
                    Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Web_interview_question_lineTable.Question_header_idColumn) = Value
            End Set
        End Property

        Public Property Version_id() As Integer
            Get
                Return CType(Me(Me.m_Web_interview_question_lineTable.Version_idColumn),  _
                    Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Web_interview_question_lineTable.Version_idColumn) = Value
            End Set
        End Property

        Public Property Question_type_id() As Integer
            Get
                Return CType(Me(Me.m_Web_interview_question_lineTable.Question_type_idColumn),  _
                    Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Web_interview_question_lineTable.Question_type_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' CType from DBNull to String also throws InvalidCastException, so a null name does not
        ''' read back as Nothing or an empty string.
        ''' </summary>
        Public Property Question_name() As String
            Get
                Return CType(Me(Me.m_Web_interview_question_lineTable.Question_nameColumn),  _
                    String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Web_interview_question_lineTable.Question_nameColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' A value of 0 means the column holds 0 and never that it is empty; IsSeqColumnNull tells
        ''' the two apart.
        ''' </summary>
        Public Property Seq() As Integer
            Get
                Return CType(Me(Me.m_Web_interview_question_lineTable.SeqColumn),  _
                    Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Web_interview_question_lineTable.SeqColumn) = Value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Web_interview_question_lineTable.Base_idColumn),  _
                    Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Web_interview_question_lineTable.Base_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Passing Nothing to this Date setter stores Date.MinValue (1/1/0001), not a null, because
        ''' Nothing becomes the default Date; SetCreate_dateColumnNull clears the column.
        ''' </summary>
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Web_interview_question_lineTable.Create_dateColumn),  _
                    Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Web_interview_question_lineTable.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Web_interview_question_lineTable.Create_user_idColumn),  _
                    Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Web_interview_question_lineTable.Create_user_idColumn) = Value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Web_interview_question_lineTable.Update_dateColumn),  _
                    Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Web_interview_question_lineTable.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Web_interview_question_lineTable.Update_user_idColumn),  _
                    Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Web_interview_question_lineTable.Update_user_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Tests the same Current value that the getter reads, so True here means Question_line_id
        ''' would throw.
        ''' </summary>
        Public Function IsQuestion_line_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Web_interview_question_lineTable.Question_line_idColumn)
        End Function

        Public Function IsQuestion_header_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Web_interview_question_lineTable.Question_header_idColumn)
        End Function

        Public Function IsVersion_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Web_interview_question_lineTable.Version_idColumn)
        End Function

        Public Function IsQuestion_type_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Web_interview_question_lineTable.Question_type_idColumn)
        End Function

        Public Function IsQuestion_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Web_interview_question_lineTable.Question_nameColumn)
        End Function

        Public Function IsSeqColumnNull() As Boolean
            Return Me.IsNull(Me.m_Web_interview_question_lineTable.SeqColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Web_interview_question_lineTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Web_interview_question_lineTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Web_interview_question_lineTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Web_interview_question_lineTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Web_interview_question_lineTable.Update_user_idColumn)
        End Function

        ''' <summary>
        ''' DBNull goes through the same indexer as the typed setters; a column whose AllowDBNull is
        ''' False rejects it with NoNullAllowedException.
        ''' </summary>
        Public Sub SetQuestion_line_idColumnNull()
            Me(Me.m_Web_interview_question_lineTable.Question_line_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetQuestion_header_idColumnNull()
            Me(Me.m_Web_interview_question_lineTable.Question_header_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetVersion_idColumnNull()
            Me(Me.m_Web_interview_question_lineTable.Version_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetQuestion_type_idColumnNull()
            Me(Me.m_Web_interview_question_lineTable.Question_type_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetQuestion_nameColumnNull()
            Me(Me.m_Web_interview_question_lineTable.Question_nameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetSeqColumnNull()
            Me(Me.m_Web_interview_question_lineTable.SeqColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_Web_interview_question_lineTable.Base_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Web_interview_question_lineTable.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Web_interview_question_lineTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Web_interview_question_lineTable.Update_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Web_interview_question_lineTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub
    End Class

End Namespace
