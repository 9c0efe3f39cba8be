' Gives typed access to one DataRow of a Patient_numbering_commonTable: each column has a typed
' property, an IsXColumnNull test and a SetXColumnNull writer. The constructor casts the owning
' table once and keeps it, and every accessor then indexes this row through that table's
' DataColumn objects. Getters convert the boxed cell with CType, so a column holding DBNull has to
' be tested with its Is...Null function before it is read. Setters and null writers both write
' through the DataRow indexer and share its type conversion, change tracking and column-change
' events.
Option Strict On
Option Explicit On

Imports FENDAZA.Common


Namespace Schema
'''<summary>
'''Patient_numbering_commonRow
'''</summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Patient_numbering_commonRow
    Inherits System.Data.DataRow
    ''' <summary>
    ''' Typed reference to the owning table, set once in the constructor, so accessors reach the
    ''' column objects without recasting Table on each call.
    ''' </summary>
    Private m_Patient_numbering_commonTable As Patient_numbering_commonTable

    ''' <summary>
    ''' Friend and fed a DataRowBuilder, which only the DataTable machinery supplies, so rows come
    ''' from the table's NewRow path rather than from direct construction.
    ''' </summary>
    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        ' Must run after MyBase.New, which attaches the row to its table; the cast throws
        ' InvalidCastException if that table is not a Patient_numbering_commonTable.
        m_Patient_numbering_commonTable = CType(Table, Patient_numbering_commonTable)
    End Sub

    ' Patient_id プロパティ
    Public Property [Patient_id]() As Integer
        Get
            ' CType cannot turn DBNull into an Integer, so an unset Patient_id throws here; call
            ' IsPatient_idColumnNull first. A cell holding 42 simply returns 42.
            Return CType(Me(m_Patient_numbering_commonTable.Patient_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            ' The DataRow indexer converts the value to the column's type, moves an Unchanged row
            ' to Modified and raises ColumnChanging and ColumnChanged.
            Me(Me.m_Patient_numbering_commonTable.Patient_idColumn) = value
        End Set
    End Property

    ' Medical_no プロパティ
    Public Property [Medical_no]() As String
        Get
            ' A DBNull cell is not converted to Nothing here; the String conversion fails, so test
            ' IsMedical_noColumnNull before reading.
            Return CType(Me(m_Patient_numbering_commonTable.Medical_noColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(Me.m_Patient_numbering_commonTable.Medical_noColumn) = value
        End Set
    End Property

    ' Base_id プロパティ
    Public Property [Base_id]() As Integer
        Get
            Return CType(Me(m_Patient_numbering_commonTable.Base_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Patient_numbering_commonTable.Base_idColumn) = value
        End Set
    End Property

    ' Create_date プロパティ
    Public Property [Create_date]() As Date
        Get
            ' Same DBNull rule as the integer getters: an empty Create_date throws rather than
            ' yielding a default date.
            Return CType(Me(m_Patient_numbering_commonTable.Create_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            Me(Me.m_Patient_numbering_commonTable.Create_dateColumn) = value
        End Set
    End Property

    ' Create_user_id プロパティ
    Public Property [Create_user_id]() As Integer
        Get
            Return CType(Me(m_Patient_numbering_commonTable.Create_user_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Patient_numbering_commonTable.Create_user_idColumn) = value
        End Set
    End Property

    ' Update_date プロパティ
    Public Property [Update_date]() As Date
        Get
            Return CType(Me(m_Patient_numbering_commonTable.Update_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            Me(Me.m_Patient_numbering_commonTable.Update_dateColumn) = value
        End Set
    End Property

    ' Update_user_id プロパティ
    Public Property [Update_user_id]() As Integer
        Get
            Return CType(Me(m_Patient_numbering_commonTable.Update_user_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Patient_numbering_commonTable.Update_user_idColumn) = value
        End Set
    End Property

    ' Data_state プロパティ
    Public Property [Data_state]() As Enums.DataState
        Get
            ' The stored cell is converted to Enums.DataState by CType; DBNull throws here as in
            ' the other getters.
            Return CType(Me(m_Patient_numbering_commonTable.Data_stateColumn), Enums.DataState)
        End Get
        Set(ByVal Value As Enums.DataState)
            Me(Me.m_Patient_numbering_commonTable.Data_stateColumn) = value
        End Set
    End Property

    ' Patient_idがNULLかの判定
    Public Function IsPatient_idColumnNull() As Boolean
        ' True when the cell holds DBNull, for example straight after SetPatient_idColumnNull,
        ' when reading Patient_id would throw.
        Return IsNull(Me.m_Patient_numbering_commonTable.Patient_idColumn)
    End Function

    ' Medical_noがNULLかの判定
    Public Function IsMedical_noColumnNull() As Boolean
        Return IsNull(Me.m_Patient_numbering_commonTable.Medical_noColumn)
    End Function

    ' Base_idがNULLかの判定
    Public Function IsBase_idColumnNull() As Boolean
        Return IsNull(Me.m_Patient_numbering_commonTable.Base_idColumn)
    End Function

    ' Create_dateがNULLかの判定
    Public Function IsCreate_dateColumnNull() As Boolean
        Return IsNull(Me.m_Patient_numbering_commonTable.Create_dateColumn)
    End Function

    ' Create_user_idがNULLかの判定
    Public Function IsCreate_user_idColumnNull() As Boolean
        Return IsNull(Me.m_Patient_numbering_commonTable.Create_user_idColumn)
    End Function

    ' Update_dateがNULLかの判定
    Public Function IsUpdate_dateColumnNull() As Boolean
        Return IsNull(Me.m_Patient_numbering_commonTable.Update_dateColumn)
    End Function

    ' Update_user_idがNULLかの判定
    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return IsNull(Me.m_Patient_numbering_commonTable.Update_user_idColumn)
    End Function

    ' Data_stateがNULLかの判定
    Public Function IsData_stateColumnNull() As Boolean
        Return IsNull(Me.m_Patient_numbering_commonTable.Data_stateColumn)
    End Function

    ' Patient_idをNULLに設定
    Public Sub SetPatient_idColumnNull()
        ' Writes DBNull.Value through the same indexer as the setter, so the same change tracking
        ' and events apply; a column that disallows nulls rejects this with
        ' NoNullAllowedException.
        Me(Me.m_Patient_numbering_commonTable.Patient_idColumn) = System.Convert.DBNull
    End Sub

    ' Medical_noをNULLに設定
    Public Sub SetMedical_noColumnNull()
        Me(Me.m_Patient_numbering_commonTable.Medical_noColumn) = System.Convert.DBNull
    End Sub

    ' Base_idをNULLに設定
    Public Sub SetBase_idColumnNull()
        Me(Me.m_Patient_numbering_commonTable.Base_idColumn) = System.Convert.DBNull
    End Sub

    ' Create_dateをNULLに設定
    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Patient_numbering_commonTable.Create_dateColumn) = System.Convert.DBNull
    End Sub

    ' Create_user_idをNULLに設定
    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Patient_numbering_commonTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub

    ' Update_dateをNULLに設定
    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Patient_numbering_commonTable.Update_dateColumn) = System.Convert.DBNull
    End Sub

    ' Update_user_idをNULLに設定
    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Patient_numbering_commonTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub

    ' Data_stateをNULLに設定
    Public Sub SetData_stateColumnNull()
        ' After this, IsData_stateColumnNull returns True until Data_state is assigned a value
        ' again.
        Me(Me.m_Patient_numbering_commonTable.Data_stateColumn) = System.Convert.DBNull
    End Sub

End Class
End Namespace
