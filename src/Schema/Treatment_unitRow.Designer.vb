Imports FENDAZA.Common
Imports System.Data
Imports System

Namespace Schema
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Treatment_unitRow
    Inherits System.Data.DataRow

    Private m_Treatment_unitTable As Treatment_unitTable

    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)

        m_Treatment_unitTable = CType(Me.Table, Treatment_unitTable)
    End Sub

    
    Public Property Treatment_unit_code() As String
        Get
            Return CType(Me(m_Treatment_unitTable.Treatment_unit_codeColumn), String)
        End Get
        Set(ByVal value As String)
            Me(m_Treatment_unitTable.Treatment_unit_codeColumn) = value
        End Set
    End Property

    Public Property Treatment_unit_name() As String
        Get
            Return CType(Me(m_Treatment_unitTable.Treatment_unit_nameColumn), String)
        End Get
        Set(ByVal value As String)
            Me(m_Treatment_unitTable.Treatment_unit_nameColumn) = value
        End Set
    End Property

    Public Property Start_date() As Date
        Get
            Return CType(Me(m_Treatment_unitTable.Start_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(m_Treatment_unitTable.Start_dateColumn) = value
        End Set
    End Property

    Public Property End_date() As Date
        Get
            Return CType(Me(m_Treatment_unitTable.End_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(m_Treatment_unitTable.End_dateColumn) = value
        End Set
    End Property

    Public Property Create_date() As Date
        Get
            Return CType(Me(m_Treatment_unitTable.Create_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(m_Treatment_unitTable.Create_dateColumn) = value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(m_Treatment_unitTable.Create_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(m_Treatment_unitTable.Create_user_idColumn) = value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return CType(Me(m_Treatment_unitTable.Update_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(m_Treatment_unitTable.Update_dateColumn) = value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(m_Treatment_unitTable.Update_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(m_Treatment_unitTable.Update_user_idColumn) = value
        End Set
    End Property

    Public Property Data_state() As Enums.DataState
        Get
            Return CType(Me(m_Treatment_unitTable.Data_stateColumn), Enums.DataState)
        End Get
        Set(ByVal value As Enums.DataState)
            Me(m_Treatment_unitTable.Data_stateColumn) = value
        End Set
    End Property


    Public Function IsTreatment_unit_codeColumnNull() As Boolean
        Return Me.IsNull(m_Treatment_unitTable.Treatment_unit_codeColumn)
    End Function
    
    Public Function IsTreatment_unit_nameColumnNull() As Boolean
        Return Me.IsNull(m_Treatment_unitTable.Treatment_unit_nameColumn)
    End Function
    
    Public Function IsStart_dateColumnNull() As Boolean
        Return Me.IsNull(m_Treatment_unitTable.Start_dateColumn)
    End Function
    
    Public Function IsEnd_dateColumnNull() As Boolean
        Return Me.IsNull(m_Treatment_unitTable.End_dateColumn)
    End Function
    
    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(m_Treatment_unitTable.Create_dateColumn)
    End Function
    
    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(m_Treatment_unitTable.Create_user_idColumn)
    End Function
    
    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(m_Treatment_unitTable.Update_dateColumn)
    End Function
    
    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(m_Treatment_unitTable.Update_user_idColumn)
    End Function
    
    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(m_Treatment_unitTable.Data_stateColumn)
    End Function
    

    Public Sub SetTreatment_unit_codeColumnNull()
        Me(m_Treatment_unitTable.Treatment_unit_codeColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetTreatment_unit_nameColumnNull()
        Me(m_Treatment_unitTable.Treatment_unit_nameColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetStart_dateColumnNull()
        Me(m_Treatment_unitTable.Start_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetEnd_dateColumnNull()
        Me(m_Treatment_unitTable.End_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(m_Treatment_unitTable.Create_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(m_Treatment_unitTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(m_Treatment_unitTable.Update_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(m_Treatment_unitTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetData_stateColumnNull()
        Me(m_Treatment_unitTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class
End Namespace
