' Gives typed access to one row of an App_logTable: each property reads or writes one cell through
' a column object that the owning table exposes, held in a field set when the row is built.
' Getters cast the cell with CType and throw on DBNull. The IsXxxColumnNull functions serve as
' guards before reading, and the SetXxxColumnNull methods are the typed way to empty a cell. Next
' to the id, kind, base, audit and state columns, this row holds free text in Detailes and
' User_name.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data

Namespace Schema

''' <summary>
''' Represents strongly named DataRow class.
'''</summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class App_logRow
    Inherits System.Data.DataRow
    
    ''' <summary>
    ''' Typed owner table, cached once by the constructor so every property reaches its column
    ''' without casting Me.Table each time.
    ''' </summary>
    Private m_App_logTable As App_logTable
    
    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        ' Throws InvalidCastException if the builder belongs to any table other than an
        ' App_logTable, which binds this row class to that table type.
        m_App_logTable = CType(Me.Table,App_logTable)
    End Sub
    
    Public Property App_log_id() As Integer
        Get
            Return CType(Me(m_App_logTable.App_log_idColumn),Integer)
        End Get
        Set
            Me(m_App_logTable.App_log_idColumn) = value
        End Set
    End Property
    
    Public Property App_kbn() As Global.FENDAZA.Common.Enums.AppKbn
        Get
            Return CType(Me(m_App_logTable.App_kbnColumn),Common.Enums.AppKbn)
        End Get
        Set
            Me(m_App_logTable.App_kbnColumn) = value
        End Set
    End Property
    
    Public Property App_function_kbn() As Global.FENDAZA.Common.Enums.AppFunctionKbn
        Get
            Return CType(Me(m_App_logTable.App_function_kbnColumn),Common.Enums.AppFunctionKbn)
        End Get
        Set
            Me(m_App_logTable.App_function_kbnColumn) = value
        End Set
    End Property
    
    Public Property Detailes() As String
        Get
            ' A DBNull cell makes the String conversion throw instead of yielding Nothing or an
            ' empty string, so test IsDetailesColumnNull before reading when the text may be
            ' missing.
            Return CType(Me(m_App_logTable.DetailesColumn),String)
        End Get
        Set
            Me(m_App_logTable.DetailesColumn) = value
        End Set
    End Property
    
    ''' <summary>
    ''' Same String rule as Detailes: an empty string read back is a stored value, while a missing
    ''' one only shows through IsUser_nameColumnNull.
    ''' </summary>
    Public Property User_name() As String
        Get
            Return CType(Me(m_App_logTable.User_nameColumn),String)
        End Get
        Set
            Me(m_App_logTable.User_nameColumn) = value
        End Set
    End Property
    
    Public Property Base_id() As Integer
        Get
            Return CType(Me(m_App_logTable.Base_idColumn),Integer)
        End Get
        Set
            Me(m_App_logTable.Base_idColumn) = value
        End Set
    End Property
    
    ''' <summary>
    ''' This class never fills Create_date or Update_date itself; they change only through these
    ''' setters or through the table.
    ''' </summary>
    Public Property Create_date() As Date
        Get
            Return CType(Me(m_App_logTable.Create_dateColumn),Date)
        End Get
        Set
            Me(m_App_logTable.Create_dateColumn) = value
        End Set
    End Property
    
    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(m_App_logTable.Create_user_idColumn),Integer)
        End Get
        Set
            Me(m_App_logTable.Create_user_idColumn) = value
        End Set
    End Property
    
    Public Property Update_date() As Date
        Get
            Return CType(Me(m_App_logTable.Update_dateColumn),Date)
        End Get
        Set
            Me(m_App_logTable.Update_dateColumn) = value
        End Set
    End Property
    
    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(m_App_logTable.Update_user_idColumn),Integer)
        End Get
        Set
            Me(m_App_logTable.Update_user_idColumn) = value
        End Set
    End Property
    
    ''' <summary>
    ''' Reads the cell as the DataState enum; a stored number with no named member still converts,
    ''' so callers should not assume the result is one of the declared values.
    ''' </summary>
    Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
        Get
            Return CType(Me(m_App_logTable.Data_stateColumn),Common.Enums.DataState)
        End Get
        Set
            Me(m_App_logTable.Data_stateColumn) = value
        End Set
    End Property
    
    ''' <summary>
    ''' Guard for the App_log_id getter: True means the cell holds DBNull and the getter would
    ''' throw.
    ''' </summary>
    Public Function IsApp_log_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_App_logTable.App_log_idColumn)
    End Function
    
    Public Function IsApp_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.m_App_logTable.App_kbnColumn)
    End Function
    
    Public Function IsApp_function_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.m_App_logTable.App_function_kbnColumn)
    End Function
    
    Public Function IsDetailesColumnNull() As Boolean
        Return Me.IsNull(Me.m_App_logTable.DetailesColumn)
    End Function
    
    Public Function IsUser_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_App_logTable.User_nameColumn)
    End Function
    
    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_App_logTable.Base_idColumn)
    End Function
    
    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_App_logTable.Create_dateColumn)
    End Function
    
    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_App_logTable.Create_user_idColumn)
    End Function
    
    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_App_logTable.Update_dateColumn)
    End Function
    
    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_App_logTable.Update_user_idColumn)
    End Function
    
    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_App_logTable.Data_stateColumn)
    End Function
    
    Public Sub SetApp_log_idColumnNull()
        Me(Me.m_App_logTable.App_log_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetApp_kbnColumnNull()
        Me(Me.m_App_logTable.App_kbnColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetApp_function_kbnColumnNull()
        Me(Me.m_App_logTable.App_function_kbnColumn) = System.Convert.DBNull
    End Sub
    
    ''' <summary>
    ''' Afterwards IsDetailesColumnNull returns True; assigning an empty string instead would leave
    ''' it False, so the two ways of clearing the text are not equivalent.
    ''' </summary>
    Public Sub SetDetailesColumnNull()
        Me(Me.m_App_logTable.DetailesColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetUser_nameColumnNull()
        Me(Me.m_App_logTable.User_nameColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetBase_idColumnNull()
        Me(Me.m_App_logTable.Base_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_App_logTable.Create_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_App_logTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_App_logTable.Update_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_App_logTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetData_stateColumnNull()
        ' Like every null setter here, it goes through the row indexer, so it is refused when the
        ' column disallows DBNull and turns an unchanged row into a Modified one.
        Me(Me.m_App_logTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class
End Namespace
