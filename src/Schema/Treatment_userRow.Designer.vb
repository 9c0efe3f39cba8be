Imports FENDAZA.Common
Imports System.Data
Imports System

Namespace Schema
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Treatment_userRow
    Inherits System.Data.DataRow

    Private m_Treatment_userTable As Treatment_userTable

    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)

        m_Treatment_userTable = CType(Me.Table, Treatment_userTable)
    End Sub

    
    Public Property Treatment_user_id() As Integer
        Get
            Return CType(Me(m_Treatment_userTable.Treatment_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(m_Treatment_userTable.Treatment_user_idColumn) = value
        End Set
    End Property

    Public Property Treatment_user_name() As String
        Get
            Return CType(Me(m_Treatment_userTable.Treatment_user_nameColumn), String)
        End Get
        Set(ByVal value As String)
            Me(m_Treatment_userTable.Treatment_user_nameColumn) = value
        End Set
    End Property

    Public Property Treatment_unit_code() As String
        Get
            Return CType(Me(m_Treatment_userTable.Treatment_unit_codeColumn), String)
        End Get
        Set(ByVal value As String)
            Me(m_Treatment_userTable.Treatment_unit_codeColumn) = value
        End Set
    End Property

    Public Property Seq() As Integer
        Get
            Return CType(Me(m_Treatment_userTable.SeqColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(m_Treatment_userTable.SeqColumn) = value
        End Set
    End Property

    Public Property Expire_date() As Date
        Get
            Return CType(Me(m_Treatment_userTable.Expire_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(m_Treatment_userTable.Expire_dateColumn) = value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return CType(Me(m_Treatment_userTable.Base_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(m_Treatment_userTable.Base_idColumn) = value
        End Set
    End Property

    Public Property Create_date() As Date
        Get
            Return CType(Me(m_Treatment_userTable.Create_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(m_Treatment_userTable.Create_dateColumn) = value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(m_Treatment_userTable.Create_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(m_Treatment_userTable.Create_user_idColumn) = value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return CType(Me(m_Treatment_userTable.Update_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(m_Treatment_userTable.Update_dateColumn) = value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(m_Treatment_userTable.Update_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(m_Treatment_userTable.Update_user_idColumn) = value
        End Set
    End Property

    Public Property Data_state() As Enums.DataState
        Get
            Return CType(Me(m_Treatment_userTable.Data_stateColumn), Enums.DataState)
        End Get
        Set(ByVal value As Enums.DataState)
            Me(m_Treatment_userTable.Data_stateColumn) = value
        End Set
    End Property


    Public Function IsTreatment_user_idColumnNull() As Boolean
        Return Me.IsNull(m_Treatment_userTable.Treatment_user_idColumn)
    End Function
    
    Public Function IsTreatment_user_nameColumnNull() As Boolean
        Return Me.IsNull(m_Treatment_userTable.Treatment_user_nameColumn)
    End Function
    
    Public Function IsTreatment_unit_codeColumnNull() As Boolean
        Return Me.IsNull(m_Treatment_userTable.Treatment_unit_codeColumn)
    End Function
    
    Public Function IsSeqColumnNull() As Boolean
        Return Me.IsNull(m_Treatment_userTable.SeqColumn)
    End Function
    
    Public Function IsExpire_dateColumnNull() As Boolean
        Return Me.IsNull(m_Treatment_userTable.Expire_dateColumn)
    End Function
    
    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(m_Treatment_userTable.Base_idColumn)
    End Function
    
    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(m_Treatment_userTable.Create_dateColumn)
    End Function
    
    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(m_Treatment_userTable.Create_user_idColumn)
    End Function
    
    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(m_Treatment_userTable.Update_dateColumn)
    End Function
    
    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(m_Treatment_userTable.Update_user_idColumn)
    End Function
    
    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(m_Treatment_userTable.Data_stateColumn)
    End Function
    

    Public Sub SetTreatment_user_idColumnNull()
        Me(m_Treatment_userTable.Treatment_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetTreatment_user_nameColumnNull()
        Me(m_Treatment_userTable.Treatment_user_nameColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetTreatment_unit_codeColumnNull()
        Me(m_Treatment_userTable.Treatment_unit_codeColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetSeqColumnNull()
        Me(m_Treatment_userTable.SeqColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetExpire_dateColumnNull()
        Me(m_Treatment_userTable.Expire_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetBase_idColumnNull()
        Me(m_Treatment_userTable.Base_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(m_Treatment_userTable.Create_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(m_Treatment_userTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(m_Treatment_userTable.Update_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(m_Treatment_userTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetData_stateColumnNull()
        Me(m_Treatment_userTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class
End Namespace
