' Gives typed access to one row of a DocumentTable, so callers read and write its cells without
' indexing by column or casting by hand. Every member goes through the table reference cached in
' the constructor and the DataColumn objects that table exposes; the row keeps no other state.
' Getters cast the raw cell, so a nullable column must be tested with its Is...ColumnNull function
' before it is read. It must be cleared with its Set...ColumnNull sub, since the Int32 and Date
' properties have no way to hold a null.
Imports FENDAZA.Common

Namespace Schema
''' <summary>
''' Makes the debugger step over these one-line accessors instead of into them, so stepping through
''' calling code stays in the caller.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class DocumentRow
    Inherits System.Data.DataRow

    ''' <summary>
    ''' The owning table, cast once to its typed class so each accessor can fetch its DataColumn
    ''' object directly; it is set only in the constructor and shared by every member below.
    ''' </summary>
    Private m_DocumentTable As DocumentTable

    ''' <summary>
    ''' Friend, so callers cannot New a row; rows come from the table, which supplies the
    ''' DataRowBuilder. The base constructor must run first, because Me.Table is only attached after
    ''' it.
    ''' </summary>
    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        ' Throws InvalidCastException if the row's table is not a DocumentTable, so this row class
        ' only works with rows that table creates.
        m_DocumentTable = CType(Me.Table, DocumentTable)
    End Sub

    'Document.Document_id
    Public Property Document_id() As Int32
        Get
            ' CType of a DBNull cell throws InvalidCastException rather than returning 0, so call
            ' IsDocument_idColumnNull first; after SetDocument_idColumnNull, for example, this
            ' getter throws.
            Return CType(Me(Me.m_DocumentTable.Document_idColumn), Int32)
        End Get
        Set(ByVal Value As Int32)
            ' Writing through the DataRow indexer converts the value to the column's type and
            ' raises the table's column change events. It also turns an attached Unchanged row
            ' into a Modified one.
            Me(Me.m_DocumentTable.Document_idColumn) = Value
        End Set
    End Property

    'Document.File_name
    Public Property File_name() As String
        Get
            ' A null File_name throws here as well; the String type gives no Nothing or
            ' empty-string fallback, so the null check is still needed.
            Return CType(Me(Me.m_DocumentTable.File_nameColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(Me.m_DocumentTable.File_nameColumn) = Value
        End Set
    End Property

    'Document.Patient_id
    Public Property Patient_id() As Int32
        Get
            Return CType(Me(Me.m_DocumentTable.Patient_idColumn), Int32)
        End Get
        Set(ByVal Value As Int32)
            Me(Me.m_DocumentTable.Patient_idColumn) = Value
        End Set
    End Property

    'Document.Tag
    Public Property Tag() As String
        Get
            Return CType(Me(Me.m_DocumentTable.TagColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(Me.m_DocumentTable.TagColumn) = Value
        End Set
    End Property

    'Document.Memo
    Public Property Memo() As String
        Get
            Return CType(Me(Me.m_DocumentTable.MemoColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(Me.m_DocumentTable.MemoColumn) = Value
        End Set
    End Property

    'Document.Seq
    Public Property Seq() As Int32
        Get
            ' A null Seq throws, so rows without a sequence must be filtered with IsSeqColumnNull
            ' before anything sorts or compares by this value.
            Return CType(Me(Me.m_DocumentTable.SeqColumn), Int32)
        End Get
        Set(ByVal Value As Int32)
            Me(Me.m_DocumentTable.SeqColumn) = Value
        End Set
    End Property

    'Document.Import_date
    Public Property Import_date() As Date
        Get
            ' Dates have no null form in this property: a missing Import_date throws on read
            ' rather than coming back as Date.MinValue, so test IsImport_dateColumnNull first.
            Return CType(Me(Me.m_DocumentTable.Import_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            Me(Me.m_DocumentTable.Import_dateColumn) = Value
        End Set
    End Property

    'Document.Document_tag_id
    Public Property Document_tag_id() As Int32
        Get
            Return CType(Me(Me.m_DocumentTable.Document_tag_idColumn), Int32)
        End Get
        Set(ByVal Value As Int32)
            Me(Me.m_DocumentTable.Document_tag_idColumn) = Value
        End Set
    End Property

    'Document.Extra_path
    Public Property Extra_path() As String
        Get
            Return CType(Me(Me.m_DocumentTable.Extra_pathColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(Me.m_DocumentTable.Extra_pathColumn) = Value
        End Set
    End Property

    'Document.Base_id
    Public Property Base_id() As Int32
        Get
            Return CType(Me(Me.m_DocumentTable.Base_idColumn), Int32)
        End Get
        Set(ByVal Value As Int32)
            Me(Me.m_DocumentTable.Base_idColumn) = Value
        End Set
    End Property

    'Document.Create_date
    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.m_DocumentTable.Create_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            Me(Me.m_DocumentTable.Create_dateColumn) = Value
        End Set
    End Property

    'Document.Create_user_id
    Public Property Create_user_id() As Int32
        Get
            Return CType(Me(Me.m_DocumentTable.Create_user_idColumn), Int32)
        End Get
        Set(ByVal Value As Int32)
            Me(Me.m_DocumentTable.Create_user_idColumn) = Value
        End Set
    End Property

    'Document.Update_date
    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_DocumentTable.Update_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            Me(Me.m_DocumentTable.Update_dateColumn) = Value
        End Set
    End Property

    'Document.Update_user_id
    Public Property Update_user_id() As Int32
        Get
            Return CType(Me(Me.m_DocumentTable.Update_user_idColumn), Int32)
        End Get
        Set(ByVal Value As Int32)
            Me(Me.m_DocumentTable.Update_user_idColumn) = Value
        End Set
    End Property

    'Document.Data_state
    Public Property Data_state() As FENDAZA.Common.Enums.DataState
        Get
            ' The stored number is cast to DataState without checking that it names a defined
            ' member, so an unknown code comes back as an undefined enum value instead of raising
            ' an error.
            Return CType(Me(Me.m_DocumentTable.Data_stateColumn), FENDAZA.Common.Enums.DataState)
        End Get
        Set(ByVal Value As FENDAZA.Common.Enums.DataState)
            Me(Me.m_DocumentTable.Data_stateColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' The Is...ColumnNull functions only report, by delegating to DataRow.IsNull with the cached
    ''' column; they never change the row or its RowState.
    ''' </summary>
    Public Function IsDocument_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_DocumentTable.Document_idColumn)
    End Function

    Public Function IsFile_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_DocumentTable.File_nameColumn)
    End Function

    Public Function IsPatient_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_DocumentTable.Patient_idColumn)
    End Function

    Public Function IsTagColumnNull() As Boolean
        Return Me.IsNull(Me.m_DocumentTable.TagColumn)
    End Function

    Public Function IsMemoColumnNull() As Boolean
        Return Me.IsNull(Me.m_DocumentTable.MemoColumn)
    End Function

    Public Function IsSeqColumnNull() As Boolean
        Return Me.IsNull(Me.m_DocumentTable.SeqColumn)
    End Function

    Public Function IsImport_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_DocumentTable.Import_dateColumn)
    End Function

    Public Function IsDocument_tag_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_DocumentTable.Document_tag_idColumn)
    End Function

    Public Function IsExtra_pathColumnNull() As Boolean
        Return Me.IsNull(Me.m_DocumentTable.Extra_pathColumn)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_DocumentTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_DocumentTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_DocumentTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_DocumentTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_DocumentTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_DocumentTable.Data_stateColumn)
    End Function

    ''' <summary>
    ''' The Set...ColumnNull subs write System.Convert.DBNull, the same DBNull.Value that IsNull
    ''' detects, through the same indexer as the setters. So they throw NoNullAllowedException on a
    ''' column that disallows nulls, and they mark an Unchanged row as Modified.
    ''' </summary>
    Public Sub SetDocument_idColumnNull()
        Me(Me.m_DocumentTable.Document_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetFile_nameColumnNull()
        Me(Me.m_DocumentTable.File_nameColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPatient_idColumnNull()
        Me(Me.m_DocumentTable.Patient_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetTagColumnNull()
        Me(Me.m_DocumentTable.TagColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetMemoColumnNull()
        Me(Me.m_DocumentTable.MemoColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetSeqColumnNull()
        Me(Me.m_DocumentTable.SeqColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetImport_dateColumnNull()
        Me(Me.m_DocumentTable.Import_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetDocument_tag_idColumnNull()
        Me(Me.m_DocumentTable.Document_tag_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetExtra_pathColumnNull()
        Me(Me.m_DocumentTable.Extra_pathColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetBase_idColumnNull()
        Me(Me.m_DocumentTable.Base_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_DocumentTable.Create_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_DocumentTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_DocumentTable.Update_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_DocumentTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetData_stateColumnNull()
        Me(Me.m_DocumentTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class
End Namespace
