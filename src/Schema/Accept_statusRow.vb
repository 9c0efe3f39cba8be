' Gives typed access to one row of an Accept_statusTable, with a property, a null test and a null
' setter for each column. The constructor casts the owning table once and keeps it in
' m_Accept_statusTable, and every accessor indexes the row by that table's column objects. Getters
' cast the cell directly, so reading a DBNull cell throws; the matching Is...ColumnNull function
' is the guard to call first. Setters and the Set...ColumnNull subs write through the DataRow
' indexer, so the table's own column rules decide whether a value is accepted.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.Diagnostics

Namespace Schema
''' <summary>
''' With this attribute the debugger steps over these accessors, so stepping into a property call
''' does not stop in this class.
''' </summary>
<DebuggerStepThrough()>
Public Class Accept_statusRow
    Inherits DataRow

    ''' <summary>
    ''' Caches the owning table as Accept_statusTable so the column objects are reachable without a
    ''' cast on every access.
    ''' </summary>
    Private m_Accept_statusTable As Accept_statusTable

    ''' <summary>
    ''' Only a DataTable supplies the DataRowBuilder, so rows of this type are created by the table,
    ''' not by calling New directly.
    ''' </summary>
    Friend Sub New(ByVal rb As DataRowBuilder)
        MyBase.New(rb)
        ' This cast throws if the row's table is of another type, so a constructed row always has
        ' m_Accept_statusTable set.
        m_Accept_statusTable = CType(Me.Table, Accept_statusTable)
    End Sub

    ' プロパティ取得設定定義
    Public Property Accept_status_id() As Integer
        Get
            Return CType(Me(m_Accept_statusTable.Accept_status_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(m_Accept_statusTable.Accept_status_idColumn) = Value
        End Set
    End Property

    Public Property Accept_status_name() As String
        Get
            ' An empty name cell fails this cast instead of giving Nothing, so check
            ' IsAccept_status_nameColumnNull first.
            Return CType(Me(m_Accept_statusTable.Accept_status_nameColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(m_Accept_statusTable.Accept_status_nameColumn) = Value
        End Set
    End Property

    Public Property Back_color() As Integer
        Get
            ' The colour is kept as a plain Integer; this accessor does no conversion to or from a
            ' colour type.
            Return CType(Me(m_Accept_statusTable.Back_colorColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(m_Accept_statusTable.Back_colorColumn) = Value
        End Set
    End Property

    Public Property Delete_flag() As Boolean
        Get
            ' An empty flag cell does not read as False; the cast throws, so a caller wanting
            ' False for empty must test IsDelete_flagColumnNull first.
            Return CType(Me(m_Accept_statusTable.Delete_flagColumn), Boolean)
        End Get
        Set(ByVal Value As Boolean)
            Me(m_Accept_statusTable.Delete_flagColumn) = Value
        End Set
    End Property

    Public Property Seq() As Integer
        Get
            Return CType(Me(m_Accept_statusTable.SeqColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(m_Accept_statusTable.SeqColumn) = Value
        End Set
    End Property

    Public Property Expire_date() As Date
        Get
            ' A DBNull expiry cell cannot be cast to Date, so rows with no expiry need
            ' IsExpire_dateColumnNull checked before this getter.
            Return CType(Me(m_Accept_statusTable.Expire_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            Me(m_Accept_statusTable.Expire_dateColumn) = Value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return CType(Me(m_Accept_statusTable.Base_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(m_Accept_statusTable.Base_idColumn) = Value
        End Set
    End Property

    Public Property Create_date() As Date
        Get
            Return CType(Me(m_Accept_statusTable.Create_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            Me(m_Accept_statusTable.Create_dateColumn) = Value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(m_Accept_statusTable.Create_user_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(m_Accept_statusTable.Create_user_idColumn) = Value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return CType(Me(m_Accept_statusTable.Update_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            Me(m_Accept_statusTable.Update_dateColumn) = Value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(m_Accept_statusTable.Update_user_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(m_Accept_statusTable.Update_user_idColumn) = Value
        End Set
    End Property

    Public Property Data_state() As Common.Enums.DataState
        Get
            ' The cell value is cast to the DataState enum without a range check, so an undefined
            ' number passes through unchanged.
            Return CType(Me(m_Accept_statusTable.Data_stateColumn), Common.Enums.DataState)
        End Get
        Set(ByVal Value As Common.Enums.DataState)
            ' Assigning through the indexer lets the table convert or reject the enum value by the
            ' column's declared type.
            Me(m_Accept_statusTable.Data_stateColumn) = Value
        End Set
    End Property


    ' nullデータ対応メソッド定義
    Public Function IsAccept_status_idColumnNull() As Boolean
        ' True only when the cell holds DBNull; this is the test to make before reading
        ' Accept_status_id.
        Return Me.IsNull(m_Accept_statusTable.Accept_status_idColumn)
    End Function

    Public Function IsAccept_status_nameColumnNull() As Boolean
        Return Me.IsNull(m_Accept_statusTable.Accept_status_nameColumn)
    End Function

    Public Function IsBack_colorColumnNull() As Boolean
        Return Me.IsNull(m_Accept_statusTable.Back_colorColumn)
    End Function

    Public Function IsDelete_flagColumnNull() As Boolean
        ' Use this to tell an empty flag apart from a stored False, since the Delete_flag getter
        ' cannot read an empty cell.
        Return Me.IsNull(m_Accept_statusTable.Delete_flagColumn)
    End Function

    Public Function IsSeqColumnNull() As Boolean
        Return Me.IsNull(m_Accept_statusTable.SeqColumn)
    End Function

    Public Function IsExpire_dateColumnNull() As Boolean
        Return Me.IsNull(m_Accept_statusTable.Expire_dateColumn)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(m_Accept_statusTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(m_Accept_statusTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(m_Accept_statusTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(m_Accept_statusTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(m_Accept_statusTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(m_Accept_statusTable.Data_stateColumn)
    End Function


    Public Sub SetAccept_status_idColumnNull()
        ' Writes Convert.DBNull through the indexer; a column that disallows nulls makes this
        ' throw and keeps the old value.
        Me(m_Accept_statusTable.Accept_status_idColumn) = Convert.DBNull
    End Sub

    Public Sub SetAccept_status_nameColumnNull()
        Me(m_Accept_statusTable.Accept_status_nameColumn) = Convert.DBNull
    End Sub

    Public Sub SetBack_colorColumnNull()
        Me(m_Accept_statusTable.Back_colorColumn) = Convert.DBNull
    End Sub

    Public Sub SetDelete_flagColumnNull()
        Me(m_Accept_statusTable.Delete_flagColumn) = Convert.DBNull
    End Sub

    Public Sub SetSeqColumnNull()
        Me(m_Accept_statusTable.SeqColumn) = Convert.DBNull
    End Sub

    Public Sub SetExpire_dateColumnNull()
        ' After this call, IsExpire_dateColumnNull returns True and the Expire_date getter throws
        ' until a date is written again.
        Me(m_Accept_statusTable.Expire_dateColumn) = Convert.DBNull
    End Sub

    Public Sub SetBase_idColumnNull()
        Me(m_Accept_statusTable.Base_idColumn) = Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(m_Accept_statusTable.Create_dateColumn) = Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(m_Accept_statusTable.Create_user_idColumn) = Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(m_Accept_statusTable.Update_dateColumn) = Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(m_Accept_statusTable.Update_user_idColumn) = Convert.DBNull
    End Sub

    Public Sub SetData_stateColumnNull()
        ' Once cleared, Data_state must be set again before the enum getter can read it.
        Me(m_Accept_statusTable.Data_stateColumn) = Convert.DBNull
    End Sub
End Class
End Namespace
