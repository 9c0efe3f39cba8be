Option Strict Off
Option Explicit On

Namespace Schema
''' <summary>
'''Represents strongly named DataRow class.
'''</summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Introduce_kbnRow
    Inherits System.Data.DataRow

    Private m_Introduce_kbnTable As Introduce_kbnTable

    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)

        Me.m_Introduce_kbnTable = CType(Me.Table, Introduce_kbnTable)
    End Sub

    Public Property Introduce_kbn_id() As Integer
        Get
            Return CType(Me(Me.m_Introduce_kbnTable.Introduce_kbn_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Introduce_kbnTable.Introduce_kbn_idColumn) = value
        End Set
    End Property

    Public Property Introduce_kbn_name() As String
        Get
            Return CType(Me(Me.m_Introduce_kbnTable.Introduce_kbn_nameColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Introduce_kbnTable.Introduce_kbn_nameColumn) = value
        End Set
    End Property

    Public Property Point_rate_source() As Decimal
        Get
            Return CType(Me(Me.m_Introduce_kbnTable.Point_rate_sourceColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_Introduce_kbnTable.Point_rate_sourceColumn) = value
        End Set
    End Property

    Public Property Point_rate_destination() As Decimal
        Get
            Return CType(Me(Me.m_Introduce_kbnTable.Point_rate_destinationColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_Introduce_kbnTable.Point_rate_destinationColumn) = value
        End Set
    End Property

    Public Property Seq() As Integer
        Get
            Return CType(Me(Me.m_Introduce_kbnTable.SeqColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Introduce_kbnTable.SeqColumn) = value
        End Set
    End Property

    Public Property Expire_date() As Date
        Get
            Return CType(Me(Me.m_Introduce_kbnTable.Expire_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Introduce_kbnTable.Expire_dateColumn) = value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return CType(Me(Me.m_Introduce_kbnTable.Base_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Introduce_kbnTable.Base_idColumn) = value
        End Set
    End Property

    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.m_Introduce_kbnTable.Create_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Introduce_kbnTable.Create_dateColumn) = value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_Introduce_kbnTable.Create_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Introduce_kbnTable.Create_user_idColumn) = value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_Introduce_kbnTable.Update_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Introduce_kbnTable.Update_dateColumn) = value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_Introduce_kbnTable.Update_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Introduce_kbnTable.Update_user_idColumn) = value
        End Set
    End Property

    Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
        Get
            Return CType(Me(Me.m_Introduce_kbnTable.Data_stateColumn), Global.FENDAZA.Common.Enums.DataState)
        End Get
        Set(ByVal value As Global.FENDAZA.Common.Enums.DataState)
            Me(Me.m_Introduce_kbnTable.Data_stateColumn) = value
        End Set
    End Property

    Public Function IsIntroduce_kbn_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Introduce_kbnTable.Introduce_kbn_idColumn)
    End Function

    Public Function IsIntroduce_kbn_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Introduce_kbnTable.Introduce_kbn_nameColumn)
    End Function

    Public Function IsPoint_rate_sourceColumnNull() As Boolean
        Return Me.IsNull(Me.m_Introduce_kbnTable.Point_rate_sourceColumn)
    End Function

    Public Function IsPoint_rate_destinationColumnNull() As Boolean
        Return Me.IsNull(Me.m_Introduce_kbnTable.Point_rate_destinationColumn)
    End Function

    Public Function IsSeqColumnNull() As Boolean
        Return Me.IsNull(Me.m_Introduce_kbnTable.SeqColumn)
    End Function

    Public Function IsExpire_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Introduce_kbnTable.Expire_dateColumn)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Introduce_kbnTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Introduce_kbnTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Introduce_kbnTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Introduce_kbnTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Introduce_kbnTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Introduce_kbnTable.Data_stateColumn)
    End Function

    Public Sub SetIntroduce_kbn_idColumnNull()
        Me(Me.m_Introduce_kbnTable.Introduce_kbn_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetIntroduce_kbn_nameColumnNull()
        Me(Me.m_Introduce_kbnTable.Introduce_kbn_nameColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPoint_rate_sourceColumnNull()
        Me(Me.m_Introduce_kbnTable.Point_rate_sourceColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPoint_rate_destinationColumnNull()
        Me(Me.m_Introduce_kbnTable.Point_rate_destinationColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetSeqColumnNull()
        Me(Me.m_Introduce_kbnTable.SeqColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetExpire_dateColumnNull()
        Me(Me.m_Introduce_kbnTable.Expire_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetBase_idColumnNull()
        Me(Me.m_Introduce_kbnTable.Base_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Introduce_kbnTable.Create_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Introduce_kbnTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Introduce_kbnTable.Update_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Introduce_kbnTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetData_stateColumnNull()
        Me(Me.m_Introduce_kbnTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class

End Namespace
