' Wraps one row of a city-code table as typed properties. The constructor caches the owning
' Cities_code_naganoTable, and each accessor reads or writes its cell through that table's
' DataColumn objects. The code and name fields are String, the id, base and user fields Integer,
' the two date fields Date, and the state field the DataState enum. Each column also has an
' Is...ColumnNull test and a Set...ColumnNull writer, the only members that can see or store a
' database null, because the typed getters fail on one.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports FENDAZA.Common

Namespace Schema

''' <summary>
''' The debugger skips over these accessors while stepping.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Cities_code_naganoRow
    Inherits DataRow
    
    ''' <summary>
    ''' Set once by the constructor and shared by every accessor, so each cell is reached by
    ''' DataColumn reference rather than by name.
    ''' </summary>
    Private m_Cities_code_naganoTable As Cities_code_naganoTable
    
    Friend Sub New(ByVal rb As DataRowBuilder)
        MyBase.New(rb)
        ' Runs after the base constructor has attached the row. A builder from any other table
        ' type makes this cast throw, and no row is created.
        Me.m_Cities_code_naganoTable = CType(Me.Table,Cities_code_naganoTable)
    End Sub
    
    Public Property Cities_code_nagano_id As Integer
        Get
            ' A DBNull id fails the Integer conversion instead of reading as 0. Call
            ' IsCities_code_nagano_idColumnNull first when the id may be unset, as in a row not
            ' yet given one.
            Return CType(Me(Me.m_Cities_code_naganoTable.Cities_code_nagano_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Cities_code_naganoTable.Cities_code_nagano_idColumn) = value
        End Set
    End Property
    
    Public Property Cities_code As String
        Get
            ' The code comes back as text with no numeric conversion, so a code beginning with 0
            ' keeps that digit. A null cell still throws instead of giving an empty string.
            Return CType(Me(Me.m_Cities_code_naganoTable.Cities_codeColumn),String)
        End Get
        Set
            Me(Me.m_Cities_code_naganoTable.Cities_codeColumn) = value
        End Set
    End Property
    
    Public Property Cities_name As String
        Get
            ' The name is returned exactly as stored, with no trimming.
            Return CType(Me(Me.m_Cities_code_naganoTable.Cities_nameColumn),String)
        End Get
        Set
            Me(Me.m_Cities_code_naganoTable.Cities_nameColumn) = value
        End Set
    End Property
    
    Public Property Base_id As Integer
        Get
            Return CType(Me(Me.m_Cities_code_naganoTable.Base_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Cities_code_naganoTable.Base_idColumn) = value
        End Set
    End Property
    
    Public Property Create_date As Date
        Get
            Return CType(Me(Me.m_Cities_code_naganoTable.Create_dateColumn),Date)
        End Get
        Set
            Me(Me.m_Cities_code_naganoTable.Create_dateColumn) = value
        End Set
    End Property
    
    Public Property Create_user_id As Integer
        Get
            Return CType(Me(Me.m_Cities_code_naganoTable.Create_user_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Cities_code_naganoTable.Create_user_idColumn) = value
        End Set
    End Property
    
    Public Property Update_date As Date
        Get
            Return CType(Me(Me.m_Cities_code_naganoTable.Update_dateColumn),Date)
        End Get
        Set
            Me(Me.m_Cities_code_naganoTable.Update_dateColumn) = value
        End Set
    End Property
    
    Public Property Update_user_id As Integer
        Get
            Return CType(Me(Me.m_Cities_code_naganoTable.Update_user_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Cities_code_naganoTable.Update_user_idColumn) = value
        End Set
    End Property
    
    Public Property Data_state As Enums.DataState
        Get
            ' Converts the stored value to DataState without checking it against the named
            ' members.
            Return CType(Me(Me.m_Cities_code_naganoTable.Data_stateColumn),Enums.DataState)
        End Get
        Set
            Me(Me.m_Cities_code_naganoTable.Data_stateColumn) = value
        End Set
    End Property
    
    Public Function IsCities_code_nagano_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Cities_code_naganoTable.Cities_code_nagano_idColumn)
    End Function
    
    Public Function IsCities_codeColumnNull() As Boolean
        ' Tells a missing city code apart from one that is present, which the String getter cannot
        ' do because it throws on null.
        Return Me.IsNull(Me.m_Cities_code_naganoTable.Cities_codeColumn)
    End Function
    
    Public Function IsCities_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Cities_code_naganoTable.Cities_nameColumn)
    End Function
    
    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Cities_code_naganoTable.Base_idColumn)
    End Function
    
    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Cities_code_naganoTable.Create_dateColumn)
    End Function
    
    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Cities_code_naganoTable.Create_user_idColumn)
    End Function
    
    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Cities_code_naganoTable.Update_dateColumn)
    End Function
    
    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Cities_code_naganoTable.Update_user_idColumn)
    End Function
    
    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Cities_code_naganoTable.Data_stateColumn)
    End Function
    
    Public Sub SetCities_code_nagano_idColumnNull()
        Me(Me.m_Cities_code_naganoTable.Cities_code_nagano_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCities_codeColumnNull()
        ' Writes DBNull.Value, so IsCities_codeColumnNull then returns True and the Cities_code
        ' getter throws. A column with AllowDBNull set to False refuses the write.
        Me(Me.m_Cities_code_naganoTable.Cities_codeColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCities_nameColumnNull()
        Me(Me.m_Cities_code_naganoTable.Cities_nameColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetBase_idColumnNull()
        Me(Me.m_Cities_code_naganoTable.Base_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Cities_code_naganoTable.Create_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Cities_code_naganoTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Cities_code_naganoTable.Update_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Cities_code_naganoTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetData_stateColumnNull()
        ' Clears the state cell, after which the Data_state getter fails until a value is
        ' assigned.
        Me(Me.m_Cities_code_naganoTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class
End Namespace
