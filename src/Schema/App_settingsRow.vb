' Exposes one row of an App_settingsTable as typed properties, pairing a Setting_name with a
' Setting_value string, plus id, base, audit and state columns. The constructor caches the owning
' table so each property reaches its column object directly. Getters throw when their cell holds
' DBNull. Read through the matching IsXxxColumnNull check when a column may be empty, and use the
' SetXxxColumnNull methods to empty one.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data

Namespace Schema

''' <summary>
''' Represents strongly named DataRow class.
'''</summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class App_settingsRow
    Inherits System.Data.DataRow
    
    ''' <summary>
    ''' Read by every accessor and never reassigned after construction.
    ''' </summary>
    Private m_App_settingsTable As App_settingsTable
    
    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        ' The base constructor attaches the row to its table first, which is why Me.Table can be
        ' cast here; a builder for a different table type makes this cast throw.
        m_App_settingsTable = CType(Me.Table,App_settingsTable)
    End Sub
    
    Public Property App_settings_id() As Integer
        Get
            Return CType(Me(m_App_settingsTable.App_settings_idColumn),Integer)
        End Get
        Set
            Me(m_App_settingsTable.App_settings_idColumn) = value
        End Set
    End Property
    
    ''' <summary>
    ''' Holds the setting's name as text; reading throws InvalidCastException if the cell is DBNull.
    ''' </summary>
    Public Property Setting_name() As String
        Get
            Return CType(Me(m_App_settingsTable.Setting_nameColumn),String)
        End Get
        Set
            Me(m_App_settingsTable.Setting_nameColumn) = value
        End Set
    End Property
    
    ''' <summary>
    ''' Values are kept as strings whatever they represent, so callers convert them after reading;
    ''' an unset value throws on read rather than returning an empty string.
    ''' </summary>
    Public Property Setting_value() As String
        Get
            Return CType(Me(m_App_settingsTable.Setting_valueColumn),String)
        End Get
        Set
            Me(m_App_settingsTable.Setting_valueColumn) = value
        End Set
    End Property
    
    ''' <summary>
    ''' Integer getter: a cell holding 3 returns 3, while a DBNull cell throws, so
    ''' IsBase_idColumnNull tells an absent base id from any real number, including 0.
    ''' </summary>
    Public Property Base_id() As Integer
        Get
            Return CType(Me(m_App_settingsTable.Base_idColumn),Integer)
        End Get
        Set
            Me(m_App_settingsTable.Base_idColumn) = value
        End Set
    End Property
    
    Public Property Create_date() As Date
        Get
            Return CType(Me(m_App_settingsTable.Create_dateColumn),Date)
        End Get
        Set
            Me(m_App_settingsTable.Create_dateColumn) = value
        End Set
    End Property
    
    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(m_App_settingsTable.Create_user_idColumn),Integer)
        End Get
        Set
            Me(m_App_settingsTable.Create_user_idColumn) = value
        End Set
    End Property
    
    Public Property Update_date() As Date
        Get
            Return CType(Me(m_App_settingsTable.Update_dateColumn),Date)
        End Get
        Set
            Me(m_App_settingsTable.Update_dateColumn) = value
        End Set
    End Property
    
    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(m_App_settingsTable.Update_user_idColumn),Integer)
        End Get
        Set
            Me(m_App_settingsTable.Update_user_idColumn) = value
        End Set
    End Property
    
    Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
        Get
            Return CType(Me(m_App_settingsTable.Data_stateColumn),Common.Enums.DataState)
        End Get
        Set
            Me(m_App_settingsTable.Data_stateColumn) = value
        End Set
    End Property
    
    ''' <summary>
    ''' Returns True for a DBNull cell, giving a way to test for an empty id without triggering the
    ''' exception from the App_settings_id getter.
    ''' </summary>
    Public Function IsApp_settings_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_App_settingsTable.App_settings_idColumn)
    End Function
    
    Public Function IsSetting_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_App_settingsTable.Setting_nameColumn)
    End Function
    
    Public Function IsSetting_valueColumnNull() As Boolean
        Return Me.IsNull(Me.m_App_settingsTable.Setting_valueColumn)
    End Function
    
    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_App_settingsTable.Base_idColumn)
    End Function
    
    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_App_settingsTable.Create_dateColumn)
    End Function
    
    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_App_settingsTable.Create_user_idColumn)
    End Function
    
    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_App_settingsTable.Update_dateColumn)
    End Function
    
    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_App_settingsTable.Update_user_idColumn)
    End Function
    
    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_App_settingsTable.Data_stateColumn)
    End Function
    
    Public Sub SetApp_settings_idColumnNull()
        Me(Me.m_App_settingsTable.App_settings_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetSetting_nameColumnNull()
        Me(Me.m_App_settingsTable.Setting_nameColumn) = System.Convert.DBNull
    End Sub
    
    ''' <summary>
    ''' Clearing the value leaves Setting_name untouched, so a row can end up with a name and no
    ''' value; the Setting_value getter then throws until a string is set again.
    ''' </summary>
    Public Sub SetSetting_valueColumnNull()
        Me(Me.m_App_settingsTable.Setting_valueColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetBase_idColumnNull()
        Me(Me.m_App_settingsTable.Base_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_App_settingsTable.Create_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_App_settingsTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_App_settingsTable.Update_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_App_settingsTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetData_stateColumnNull()
        ' Goes through the row indexer like the setters, so a column with AllowDBNull False
        ' rejects it and an unchanged row becomes Modified.
        Me(Me.m_App_settingsTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class
End Namespace
