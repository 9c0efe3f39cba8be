' Gives typed access to one row of a Dosage_freeTable, reading and writing each cell through the
' column objects of the table reference cached at construction; the row holds no other state. Each
' column has a property, an Is...ColumnNull test and a Set...ColumnNull sub, and all of them share
' that reference. Getters cast the raw value and throw on a null cell, so callers test for null
' first and clear a cell with the Set sub instead of through the property.
Imports FENDAZA.Common

Namespace Schema
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Dosage_freeRow
    Inherits System.Data.DataRow

    ''' <summary>
    ''' Cached typed table; every accessor looks its column up here, so it must be set before any
    ''' property is used, which the constructor guarantees.
    ''' </summary>
    Private m_Dosage_freeTable As Dosage_freeTable

    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        ' Fails with InvalidCastException when the row's table is not a Dosage_freeTable;
        ' MyBase.New must come first so Me.Table is already set.
        m_Dosage_freeTable = CType(Me.Table, Dosage_freeTable)
    End Sub

    'Dosage_free.Dosage_free_id
    Public Property Dosage_free_id() As Int32
        Get
            Return CType(Me(Me.m_Dosage_freeTable.Dosage_free_idColumn), Int32)
        End Get
        Set(ByVal Value As Int32)
            Me(Me.m_Dosage_freeTable.Dosage_free_idColumn) = Value
        End Set
    End Property

    'Dosage_free.Medical_code
    Public Property Medical_code() As String
        Get
            ' Medical_code is a String in this row, so codes come back exactly as the column
            ' stores them; a null code throws rather than reading as Nothing.
            Return CType(Me(Me.m_Dosage_freeTable.Medical_codeColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(Me.m_Dosage_freeTable.Medical_codeColumn) = Value
        End Set
    End Property

    'Dosage_free.Name
    Public Property Name() As String
        Get
            Return CType(Me(Me.m_Dosage_freeTable.NameColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(Me.m_Dosage_freeTable.NameColumn) = Value
        End Set
    End Property

    'Dosage_free.Count
    Public Property Count() As Int32
        Get
            ' If the column's storage type is a non-integer number, CType rounds to the nearest
            ' Int32 with ties to even, so 2.5 reads as 2 and 3.5 as 4. A null Count throws rather
            ' than reading as 0.
            Return CType(Me(Me.m_Dosage_freeTable.CountColumn), Int32)
        End Get
        Set(ByVal Value As Int32)
            Me(Me.m_Dosage_freeTable.CountColumn) = Value
        End Set
    End Property

    'Dosage_free.Create_date
    Public Property Create_date() As Date
        Get
            ' Create and update dates and user ids are plain columns here; nothing in this row
            ' fills them in, so whoever saves the row must set them.
            Return CType(Me(Me.m_Dosage_freeTable.Create_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            Me(Me.m_Dosage_freeTable.Create_dateColumn) = Value
        End Set
    End Property

    'Dosage_free.Create_user_id
    Public Property Create_user_id() As Int32
        Get
            Return CType(Me(Me.m_Dosage_freeTable.Create_user_idColumn), Int32)
        End Get
        Set(ByVal Value As Int32)
            Me(Me.m_Dosage_freeTable.Create_user_idColumn) = Value
        End Set
    End Property

    'Dosage_free.Update_date
    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_Dosage_freeTable.Update_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            Me(Me.m_Dosage_freeTable.Update_dateColumn) = Value
        End Set
    End Property

    'Dosage_free.Update_user_id
    Public Property Update_user_id() As Int32
        Get
            Return CType(Me(Me.m_Dosage_freeTable.Update_user_idColumn), Int32)
        End Get
        Set(ByVal Value As Int32)
            Me(Me.m_Dosage_freeTable.Update_user_idColumn) = Value
        End Set
    End Property

    'Dosage_free.Data_state
    Public Property Data_state() As FENDAZA.Common.Enums.DataState
        Get
            ' An undefined DataState number is not rejected by this cast; it comes back as an enum
            ' value with no named member.
            Return CType(Me(Me.m_Dosage_freeTable.Data_stateColumn), FENDAZA.Common.Enums.DataState)
        End Get
        Set(ByVal Value As FENDAZA.Common.Enums.DataState)
            Me(Me.m_Dosage_freeTable.Data_stateColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' Null tests read only; they leave the row's values and RowState unchanged.
    ''' </summary>
    Public Function IsDosage_free_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Dosage_freeTable.Dosage_free_idColumn)
    End Function

    Public Function IsMedical_codeColumnNull() As Boolean
        Return Me.IsNull(Me.m_Dosage_freeTable.Medical_codeColumn)
    End Function

    Public Function IsNameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Dosage_freeTable.NameColumn)
    End Function

    Public Function IsCountColumnNull() As Boolean
        Return Me.IsNull(Me.m_Dosage_freeTable.CountColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Dosage_freeTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Dosage_freeTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Dosage_freeTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Dosage_freeTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Dosage_freeTable.Data_stateColumn)
    End Function

    ''' <summary>
    ''' Clearing the id throws NoNullAllowedException if the column disallows nulls, as a primary
    ''' key column does; otherwise later reads of Dosage_free_id throw until it is set again.
    ''' </summary>
    Public Sub SetDosage_free_idColumnNull()
        Me(Me.m_Dosage_freeTable.Dosage_free_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetMedical_codeColumnNull()
        Me(Me.m_Dosage_freeTable.Medical_codeColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetNameColumnNull()
        Me(Me.m_Dosage_freeTable.NameColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCountColumnNull()
        Me(Me.m_Dosage_freeTable.CountColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Dosage_freeTable.Create_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Dosage_freeTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Dosage_freeTable.Update_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Dosage_freeTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetData_stateColumnNull()
        Me(Me.m_Dosage_freeTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class
End Namespace
