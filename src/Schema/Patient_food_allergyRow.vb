' Wraps one row of the food allergy table so callers read and write each column as a typed
' property instead of through untyped DataRow indexing. Every accessor uses the table reference
' cached by the constructor and takes its column objects as keys. Getters cast the stored object
' to the property's type, so a cell holding DBNull must first be detected with the matching
' IsXColumnNull function. The SetXColumnNull subs are how a column is cleared back to DBNull,
' which the Integer and Date setters cannot express. The DebuggerStepThrough attribute makes the
' debugger step over these members.
Option Strict Off
Option Explicit On

Imports FENDAZA.Common
Namespace Schema
'''<summary>
'''Represents strongly named DataRow class.
'''</summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Patient_food_allergyRow
    Inherits System.Data.DataRow

    ''' <summary>
    ''' Typed table that owns this row, assigned only in the constructor so every member can reach
    ''' its column objects without recasting Me.Table.
    ''' </summary>
    Private m_Patient_food_allergyTable As Patient_food_allergyTable

    ''' <summary>
    ''' The DataRowBuilder comes from DataTable row creation and binds the row to its table. Friend
    ''' keeps construction inside this assembly.
    ''' </summary>
    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        ' This cast throws InvalidCastException if the row's table is not a
        ' Patient_food_allergyTable, so this row type only works inside that table.
        Me.m_Patient_food_allergyTable = CType(Me.Table, Patient_food_allergyTable)
    End Sub

    ''' <summary>
    ''' Reading this while the cell holds DBNull makes the CType conversion throw, so guard reads
    ''' with IsFood_allergy_idColumnNull.
    ''' </summary>
    Public Property Food_allergy_id() As Integer
        Get
            ' Every getter follows this pattern: the DataRow indexer returns the value as Object
            ' and CType converts it. With Option Strict Off that conversion is checked at run
            ' time, so a type mismatch shows up only when the property is read.
            Return CType(Me(Me.m_Patient_food_allergyTable.Food_allergy_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            ' Every setter follows this pattern: the DataRow indexer converts the value to the
            ' column's DataType and raises the table's column-change events, so a value the column
            ' rejects throws here.
            Me(Me.m_Patient_food_allergyTable.Food_allergy_idColumn) = value
        End Set
    End Property

    Public Property Patient_id() As Integer
        Get
            Return CType(Me(Me.m_Patient_food_allergyTable.Patient_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Patient_food_allergyTable.Patient_idColumn) = value
        End Set
    End Property

    ''' <summary>
    ''' The string is returned exactly as stored, without trimming or validation. A DBNull cell
    ''' makes the string cast fail, so check IsFood_codeColumnNull first.
    ''' </summary>
    Public Property Food_code() As String
        Get
            Return CType(Me(Me.m_Patient_food_allergyTable.Food_codeColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Patient_food_allergyTable.Food_codeColumn) = value
        End Set
    End Property

    Public Property Input_date() As Date
        Get
            Return CType(Me(Me.m_Patient_food_allergyTable.Input_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Patient_food_allergyTable.Input_dateColumn) = value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return CType(Me(Me.m_Patient_food_allergyTable.Base_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Patient_food_allergyTable.Base_idColumn) = value
        End Set
    End Property

    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.m_Patient_food_allergyTable.Create_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Patient_food_allergyTable.Create_dateColumn) = value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_Patient_food_allergyTable.Create_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Patient_food_allergyTable.Create_user_idColumn) = value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_Patient_food_allergyTable.Update_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Patient_food_allergyTable.Update_dateColumn) = value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_Patient_food_allergyTable.Update_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Patient_food_allergyTable.Update_user_idColumn) = value
        End Set
    End Property
    ''' <summary>
    ''' The enum is stored in the column and cast back on read, so the cell must hold a value CType
    ''' can turn into Enums.DataState.
    ''' </summary>
    Public Property Data_state() As Enums.DataState
        Get
            Return CType(Me(Me.m_Patient_food_allergyTable.Data_stateColumn), Enums.DataState)
        End Get
        Set(ByVal value As Enums.DataState)
            Me(Me.m_Patient_food_allergyTable.Data_stateColumn) = value
        End Set
    End Property


    ''' <summary>
    ''' Each of these functions delegates to DataRow.IsNull with the cached column. Call the one
    ''' matching a property before reading it.
    ''' </summary>
    Public Function IsFood_allergy_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_food_allergyTable.Food_allergy_idColumn)
    End Function

    Public Function IsPatient_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_food_allergyTable.Patient_idColumn)
    End Function

    Public Function IsFood_codeColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_food_allergyTable.Food_codeColumn)
    End Function

    Public Function IsInput_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_food_allergyTable.Input_dateColumn)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_food_allergyTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_food_allergyTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_food_allergyTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_food_allergyTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_food_allergyTable.Update_user_idColumn)
    End Function
    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_food_allergyTable.Data_stateColumn)
    End Function


    ''' <summary>
    ''' Each of these subs writes DBNull through the indexer. If the column does not allow nulls,
    ''' DataRow throws NoNullAllowedException.
    ''' </summary>
    Public Sub SetFood_allergy_idColumnNull()
        Me(Me.m_Patient_food_allergyTable.Food_allergy_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPatient_idColumnNull()
        Me(Me.m_Patient_food_allergyTable.Patient_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetFood_codeColumnNull()
        Me(Me.m_Patient_food_allergyTable.Food_codeColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetInput_dateColumnNull()
        Me(Me.m_Patient_food_allergyTable.Input_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetBase_idColumnNull()
        Me(Me.m_Patient_food_allergyTable.Base_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Patient_food_allergyTable.Create_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Patient_food_allergyTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Patient_food_allergyTable.Update_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Patient_food_allergyTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetData_stateColumnNull()
        Me(Me.m_Patient_food_allergyTable.Data_stateColumn) = System.Convert.DBNull
    End Sub

End Class
End Namespace
