' Presents one row of a clinic shift table as typed properties. The constructor caches the owning
' Clinic_shiftTable, and every accessor reads or writes its cell through that table's DataColumn
' objects and converts the value to Integer, Date, String, Boolean or the DataState enum. The
' shift's date is held as a Date, but its start and end times are held as plain strings, so no
' time parsing or range check happens here. Each column has an Is...ColumnNull test and a
' Set...ColumnNull writer. A getter throws on a null cell, so code that may meet nulls calls the
' test first.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports FENDAZA.Common

Namespace Schema

''' <summary>
''' The debugger steps over these accessors instead of into them.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Clinic_shiftRow
    Inherits DataRow
    
    ''' <summary>
    ''' Typed owning table, set once in the constructor. Every accessor addresses its cell through
    ''' this table's column objects, not by column name.
    ''' </summary>
    Private m_Clinic_shiftTable As Clinic_shiftTable
    
    Friend Sub New(ByVal rb As DataRowBuilder)
        MyBase.New(rb)
        ' Needs Me.Table, which the base constructor sets, so it must come after MyBase.New. A row
        ' built for any other table type fails this cast.
        Me.m_Clinic_shiftTable = CType(Me.Table,Clinic_shiftTable)
    End Sub
    
    Public Property Clinic_shift_id As Integer
        Get
            ' A DBNull id throws on conversion instead of reading as 0, so check
            ' IsClinic_shift_idColumnNull first on rows that may not have one yet.
            Return CType(Me(Me.m_Clinic_shiftTable.Clinic_shift_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Clinic_shiftTable.Clinic_shift_idColumn) = value
        End Set
    End Property
    
    Public Property Clinic_id As Integer
        Get
            Return CType(Me(Me.m_Clinic_shiftTable.Clinic_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Clinic_shiftTable.Clinic_idColumn) = value
        End Set
    End Property
    
    Public Property Shift_date As Date
        Get
            ' The Date comes back with whatever time of day was stored, and a null cell throws.
            Return CType(Me(Me.m_Clinic_shiftTable.Shift_dateColumn),Date)
        End Get
        Set
            Me(Me.m_Clinic_shiftTable.Shift_dateColumn) = value
        End Set
    End Property
    
    Public Property Start_time As String
        Get
            ' The time is returned as text, so comparing two shifts compares strings rather than
            ' times. For example, "9:00" sorts after "10:00" because '9' is greater than '1'.
            Return CType(Me(Me.m_Clinic_shiftTable.Start_timeColumn),String)
        End Get
        Set
            Me(Me.m_Clinic_shiftTable.Start_timeColumn) = value
        End Set
    End Property
    
    Public Property End_time As String
        Get
            ' Like Start_time, this is returned as stored. Nothing here checks that it falls after
            ' Start_time.
            Return CType(Me(Me.m_Clinic_shiftTable.End_timeColumn),String)
        End Get
        Set
            Me(Me.m_Clinic_shiftTable.End_timeColumn) = value
        End Set
    End Property
    
    Public Property Memo As String
        Get
            ' A null memo throws instead of giving an empty string, so IsMemoColumnNull tells an
            ' absent memo from an empty one.
            Return CType(Me(Me.m_Clinic_shiftTable.MemoColumn),String)
        End Get
        Set
            Me(Me.m_Clinic_shiftTable.MemoColumn) = value
        End Set
    End Property
    
    Public Property Dr_dayoff_flg As Boolean
        Get
            ' A null cell throws, so this property has no third unknown state.
            ' IsDr_dayoff_flgColumnNull is how unset is told apart from False.
            Return CType(Me(Me.m_Clinic_shiftTable.Dr_dayoff_flgColumn),Boolean)
        End Get
        Set
            ' The indexer checks the Boolean against the column's DataType and raises the table's
            ' column-change events.
            Me(Me.m_Clinic_shiftTable.Dr_dayoff_flgColumn) = value
        End Set
    End Property
    
    Public Property Accounting_unit_id As Integer
        Get
            Return CType(Me(Me.m_Clinic_shiftTable.Accounting_unit_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Clinic_shiftTable.Accounting_unit_idColumn) = value
        End Set
    End Property
    
    Public Property Base_id As Integer
        Get
            Return CType(Me(Me.m_Clinic_shiftTable.Base_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Clinic_shiftTable.Base_idColumn) = value
        End Set
    End Property
    
    Public Property Create_date As Date
        Get
            Return CType(Me(Me.m_Clinic_shiftTable.Create_dateColumn),Date)
        End Get
        Set
            Me(Me.m_Clinic_shiftTable.Create_dateColumn) = value
        End Set
    End Property
    
    Public Property Create_user_id As Integer
        Get
            Return CType(Me(Me.m_Clinic_shiftTable.Create_user_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Clinic_shiftTable.Create_user_idColumn) = value
        End Set
    End Property
    
    Public Property Update_date As Date
        Get
            Return CType(Me(Me.m_Clinic_shiftTable.Update_dateColumn),Date)
        End Get
        Set
            Me(Me.m_Clinic_shiftTable.Update_dateColumn) = value
        End Set
    End Property
    
    Public Property Update_user_id As Integer
        Get
            Return CType(Me(Me.m_Clinic_shiftTable.Update_user_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Clinic_shiftTable.Update_user_idColumn) = value
        End Set
    End Property
    
    Public Property Data_state As Enums.DataState
        Get
            ' The stored value is converted to DataState without checking that it names a member
            ' of the enum.
            Return CType(Me(Me.m_Clinic_shiftTable.Data_stateColumn),Enums.DataState)
        End Get
        Set
            Me(Me.m_Clinic_shiftTable.Data_stateColumn) = value
        End Set
    End Property
    
    Public Function IsClinic_shift_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Clinic_shiftTable.Clinic_shift_idColumn)
    End Function
    
    Public Function IsClinic_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Clinic_shiftTable.Clinic_idColumn)
    End Function
    
    Public Function IsShift_dateColumnNull() As Boolean
        ' True when no shift date is stored, in which case the Shift_date getter would throw.
        Return Me.IsNull(Me.m_Clinic_shiftTable.Shift_dateColumn)
    End Function
    
    Public Function IsStart_timeColumnNull() As Boolean
        Return Me.IsNull(Me.m_Clinic_shiftTable.Start_timeColumn)
    End Function
    
    Public Function IsEnd_timeColumnNull() As Boolean
        Return Me.IsNull(Me.m_Clinic_shiftTable.End_timeColumn)
    End Function
    
    Public Function IsMemoColumnNull() As Boolean
        Return Me.IsNull(Me.m_Clinic_shiftTable.MemoColumn)
    End Function
    
    Public Function IsDr_dayoff_flgColumnNull() As Boolean
        ' Lets code treat an unset day-off flag differently from an explicit False.
        Return Me.IsNull(Me.m_Clinic_shiftTable.Dr_dayoff_flgColumn)
    End Function
    
    Public Function IsAccounting_unit_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Clinic_shiftTable.Accounting_unit_idColumn)
    End Function
    
    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Clinic_shiftTable.Base_idColumn)
    End Function
    
    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Clinic_shiftTable.Create_dateColumn)
    End Function
    
    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Clinic_shiftTable.Create_user_idColumn)
    End Function
    
    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Clinic_shiftTable.Update_dateColumn)
    End Function
    
    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Clinic_shiftTable.Update_user_idColumn)
    End Function
    
    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Clinic_shiftTable.Data_stateColumn)
    End Function
    
    Public Sub SetClinic_shift_idColumnNull()
        Me(Me.m_Clinic_shiftTable.Clinic_shift_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetClinic_idColumnNull()
        Me(Me.m_Clinic_shiftTable.Clinic_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetShift_dateColumnNull()
        Me(Me.m_Clinic_shiftTable.Shift_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetStart_timeColumnNull()
        ' Writes DBNull.Value, after which IsStart_timeColumnNull returns True and Start_time
        ' throws until text is stored. A column with AllowDBNull set to False refuses the write.
        Me(Me.m_Clinic_shiftTable.Start_timeColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetEnd_timeColumnNull()
        Me(Me.m_Clinic_shiftTable.End_timeColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetMemoColumnNull()
        Me(Me.m_Clinic_shiftTable.MemoColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetDr_dayoff_flgColumnNull()
        ' Clears the flag, so both True and False reads give way to an exception until a Boolean
        ' is assigned again.
        Me(Me.m_Clinic_shiftTable.Dr_dayoff_flgColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetAccounting_unit_idColumnNull()
        Me(Me.m_Clinic_shiftTable.Accounting_unit_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetBase_idColumnNull()
        Me(Me.m_Clinic_shiftTable.Base_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Clinic_shiftTable.Create_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Clinic_shiftTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Clinic_shiftTable.Update_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Clinic_shiftTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetData_stateColumnNull()
        ' Clears the state cell, after which the Data_state getter fails until a value is
        ' assigned.
        Me(Me.m_Clinic_shiftTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class
End Namespace
