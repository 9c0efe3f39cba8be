' Wraps a row of an AcceptTable with typed accessors, one set per column. Each column gets a
' property that reads the cell and casts it to a .NET type, a function that tests the cell for
' DBNull, and a sub that writes DBNull into it. Every accessor goes through m_AcceptTable, which
' the constructor fills once by casting the row's owning table, so that table's column objects
' decide which cell each member touches. The getters cast without checking for DBNull, so callers
' reading a cell that may be empty test it with the matching Is...ColumnNull function first.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.Diagnostics

Namespace Schema
''' <summary>
''' The attribute makes the debugger step over these accessors instead of stopping inside them, so
''' breakpoints placed here are not reached by stepping.
''' </summary>
<DebuggerStepThrough()>
Public Class AcceptRow
    Inherits DataRow

    ''' <summary>
    ''' Holds the owning table already cast to AcceptTable, so each accessor reaches its column
    ''' object without casting Me.Table again.
    ''' </summary>
    Private m_AcceptTable As AcceptTable

    ''' <summary>
    ''' Friend keeps construction inside the assembly; rows come from a DataRowBuilder, which only a
    ''' DataTable hands out when it creates a new row.
    ''' </summary>
    Friend Sub New(ByVal rb As DataRowBuilder)
        MyBase.New(rb)
        ' If the row belongs to a table that is not an AcceptTable, this cast throws and the row
        ' is never built, so every accessor below can rely on m_AcceptTable being set.
        m_AcceptTable = CType(Me.Table, AcceptTable)
    End Sub

    ' プロパティ取得設定定義
    Public Property Accept_id() As Integer
        Get
            ' Indexing by the column object rather than by a name or position keeps the accessor
            ' tied to that exact column. A DBNull cell fails this cast, so test
            ' IsAccept_idColumnNull before reading.
            Return CType(Me(m_AcceptTable.Accept_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            ' Writing through the DataRow indexer lets the table apply its column type, null rules
            ' and constraints and marks the row as changed. A failing value throws here and leaves
            ' the cell as it was.
            Me(m_AcceptTable.Accept_idColumn) = Value
        End Set
    End Property

    Public Property Accept_time() As Date
        Get
            ' A DBNull cell cannot become a Date, so reading an empty time through this property
            ' throws rather than returning a default.
            Return CType(Me(m_AcceptTable.Accept_timeColumn), Date)
        End Get
        Set(ByVal Value As Date)
            Me(m_AcceptTable.Accept_timeColumn) = Value
        End Set
    End Property

    Public Property Accept_seq() As Integer
        Get
            Return CType(Me(m_AcceptTable.Accept_seqColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(m_AcceptTable.Accept_seqColumn) = Value
        End Set
    End Property

    Public Property Patient_id() As Integer
        Get
            Return CType(Me(m_AcceptTable.Patient_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(m_AcceptTable.Patient_idColumn) = Value
        End Set
    End Property

    Public Property Current_status_id() As Integer
        Get
            Return CType(Me(m_AcceptTable.Current_status_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(m_AcceptTable.Current_status_idColumn) = Value
        End Set
    End Property

    Public Property Treatment_user_id() As Integer
        Get
            Return CType(Me(m_AcceptTable.Treatment_user_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(m_AcceptTable.Treatment_user_idColumn) = Value
        End Set
    End Property

    Public Property Insurance_combi_id() As Integer
        Get
            Return CType(Me(m_AcceptTable.Insurance_combi_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(m_AcceptTable.Insurance_combi_idColumn) = Value
        End Set
    End Property

    Public Property Remarks() As String
        Get
            ' This getter casts DBNull too, so an empty Remarks cell throws rather than coming
            ' back as Nothing or an empty string.
            Return CType(Me(m_AcceptTable.RemarksColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(m_AcceptTable.RemarksColumn) = Value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return CType(Me(m_AcceptTable.Base_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(m_AcceptTable.Base_idColumn) = Value
        End Set
    End Property

    Public Property Create_date() As Date
        Get
            Return CType(Me(m_AcceptTable.Create_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            Me(m_AcceptTable.Create_dateColumn) = Value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(m_AcceptTable.Create_user_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(m_AcceptTable.Create_user_idColumn) = Value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return CType(Me(m_AcceptTable.Update_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            Me(m_AcceptTable.Update_dateColumn) = Value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(m_AcceptTable.Update_user_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(m_AcceptTable.Update_user_idColumn) = Value
        End Set
    End Property

    Public Property Data_state() As Common.Enums.DataState
        Get
            ' The stored value is cast straight to the DataState enum. A number with no matching
            ' member still comes back as that number with the enum type.
            Return CType(Me(m_AcceptTable.Data_stateColumn), Common.Enums.DataState)
        End Get
        Set(ByVal Value As Common.Enums.DataState)
            ' The enum value is written as it stands; the column's declared type decides what form
            ' the cell finally holds.
            Me(m_AcceptTable.Data_stateColumn) = Value
        End Set
    End Property


    ' nullデータ対応メソッド定義
    Public Function IsAccept_idColumnNull() As Boolean
        ' IsNull is true only for DBNull in the current version of the cell. This is the guard to
        ' call before the Accept_id getter.
        Return Me.IsNull(m_AcceptTable.Accept_idColumn)
    End Function

    Public Function IsAccept_timeColumnNull() As Boolean
        Return Me.IsNull(m_AcceptTable.Accept_timeColumn)
    End Function

    Public Function IsAccept_seqColumnNull() As Boolean
        Return Me.IsNull(m_AcceptTable.Accept_seqColumn)
    End Function

    Public Function IsPatient_idColumnNull() As Boolean
        Return Me.IsNull(m_AcceptTable.Patient_idColumn)
    End Function

    Public Function IsCurrent_status_idColumnNull() As Boolean
        Return Me.IsNull(m_AcceptTable.Current_status_idColumn)
    End Function

    Public Function IsTreatment_user_idColumnNull() As Boolean
        Return Me.IsNull(m_AcceptTable.Treatment_user_idColumn)
    End Function

    Public Function IsInsurance_combi_idColumnNull() As Boolean
        Return Me.IsNull(m_AcceptTable.Insurance_combi_idColumn)
    End Function

    ''' <summary>
    ''' Remarks is the only string column here, and its getter still casts an empty cell, so this
    ''' check is needed before reading it too.
    ''' </summary>
    Public Function IsRemarksColumnNull() As Boolean
        Return Me.IsNull(m_AcceptTable.RemarksColumn)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(m_AcceptTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(m_AcceptTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(m_AcceptTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(m_AcceptTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(m_AcceptTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(m_AcceptTable.Data_stateColumn)
    End Function


    ''' <summary>
    ''' Writing Convert.DBNull marks the cell empty through the same indexer path as the setters. If
    ''' the column disallows nulls, the table rejects it and this call throws.
    ''' </summary>
    Public Sub SetAccept_idColumnNull()
        Me(m_AcceptTable.Accept_idColumn) = Convert.DBNull
    End Sub

    Public Sub SetAccept_timeColumnNull()
        Me(m_AcceptTable.Accept_timeColumn) = Convert.DBNull
    End Sub

    Public Sub SetAccept_seqColumnNull()
        Me(m_AcceptTable.Accept_seqColumn) = Convert.DBNull
    End Sub

    Public Sub SetPatient_idColumnNull()
        Me(m_AcceptTable.Patient_idColumn) = Convert.DBNull
    End Sub

    Public Sub SetCurrent_status_idColumnNull()
        Me(m_AcceptTable.Current_status_idColumn) = Convert.DBNull
    End Sub

    Public Sub SetTreatment_user_idColumnNull()
        Me(m_AcceptTable.Treatment_user_idColumn) = Convert.DBNull
    End Sub

    Public Sub SetInsurance_combi_idColumnNull()
        Me(m_AcceptTable.Insurance_combi_idColumn) = Convert.DBNull
    End Sub

    Public Sub SetRemarksColumnNull()
        ' After this call, IsRemarksColumnNull returns True and reading Remarks throws until a new
        ' value is assigned.
        Me(m_AcceptTable.RemarksColumn) = Convert.DBNull
    End Sub

    Public Sub SetBase_idColumnNull()
        Me(m_AcceptTable.Base_idColumn) = Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(m_AcceptTable.Create_dateColumn) = Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(m_AcceptTable.Create_user_idColumn) = Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(m_AcceptTable.Update_dateColumn) = Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(m_AcceptTable.Update_user_idColumn) = Convert.DBNull
    End Sub

    Public Sub SetData_stateColumnNull()
        ' Clearing Data_state leaves the enum getter unusable until a value is set again, so check
        ' IsData_stateColumnNull before reading it.
        Me(m_AcceptTable.Data_stateColumn) = Convert.DBNull
    End Sub
End Class
End Namespace
