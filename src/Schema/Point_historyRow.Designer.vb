Namespace Schema
'''<summary>
'''Represents strongly named DataRow class.
'''</summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Point_historyRow
    Inherits System.Data.DataRow

    Private m_Point_historyTable As Point_historyTable

    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        Me.m_Point_historyTable = CType(Me.Table, Point_historyTable)
    End Sub


    Public Property Point_history_id() As Integer
        Get
            Return CType(Me(Me.m_Point_historyTable.Point_history_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Point_historyTable.Point_history_idColumn) = value
        End Set
    End Property

    Public Property Patient_id() As Integer
        Get
            Return CType(Me(Me.m_Point_historyTable.Patient_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Point_historyTable.Patient_idColumn) = value
        End Set
    End Property

    Public Property Point_kbn() As FENDAZA.Common.Enums.PointKbn
        Get
            Return CType(Me(Me.m_Point_historyTable.Point_kbnColumn), FENDAZA.Common.Enums.PointKbn)
        End Get
        Set(ByVal value As FENDAZA.Common.Enums.PointKbn)
            Me(Me.m_Point_historyTable.Point_kbnColumn) = value
        End Set
    End Property

    Public Property Introduce_id() As Integer
        Get
            Return CType(Me(Me.m_Point_historyTable.Introduce_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Point_historyTable.Introduce_idColumn) = value
        End Set
    End Property

    Public Property Point_date() As Date
        Get
            Return CType(Me(Me.m_Point_historyTable.Point_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Point_historyTable.Point_dateColumn) = value
        End Set
    End Property

    Public Property Point_time() As String
        Get
            Return CType(Me(Me.m_Point_historyTable.Point_timeColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Point_historyTable.Point_timeColumn) = value
        End Set
    End Property

    Public Property Account_id() As Integer
        Get
            Return CType(Me(Me.m_Point_historyTable.Account_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Point_historyTable.Account_idColumn) = value
        End Set
    End Property

    Public Property Point_cash() As Decimal
        Get
            Return CType(Me(Me.m_Point_historyTable.Point_cashColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_Point_historyTable.Point_cashColumn) = value
        End Set
    End Property

    Public Property Point_bank() As Decimal
        Get
            Return CType(Me(Me.m_Point_historyTable.Point_bankColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_Point_historyTable.Point_bankColumn) = value
        End Set
    End Property

    Public Property Point_card() As Decimal
        Get
            Return CType(Me(Me.m_Point_historyTable.Point_cardColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_Point_historyTable.Point_cardColumn) = value
        End Set
    End Property

    Public Property Point_introduce() As Decimal
        Get
            Return CType(Me(Me.m_Point_historyTable.Point_introduceColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_Point_historyTable.Point_introduceColumn) = value
        End Set
    End Property

    Public Property Point_appropriation() As Decimal
        Get
            Return CType(Me(Me.m_Point_historyTable.Point_appropriationColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_Point_historyTable.Point_appropriationColumn) = value
        End Set
    End Property

    Public Property Point_regulation() As Decimal
        Get
            Return CType(Me(Me.m_Point_historyTable.Point_regulationColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_Point_historyTable.Point_regulationColumn) = value
        End Set
    End Property

    Public Property Point_birthmonth() As Decimal
        Get
            Return CType(Me(Me.m_Point_historyTable.Point_birthmonthColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_Point_historyTable.Point_birthmonthColumn) = value
        End Set
    End Property

    Public Property Point_all() As Decimal
        Get
            Return CType(Me(Me.m_Point_historyTable.Point_allColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_Point_historyTable.Point_allColumn) = value
        End Set
    End Property

    Public Property Remarks() As String
        Get
            Return CType(Me(Me.m_Point_historyTable.RemarksColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Point_historyTable.RemarksColumn) = value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return CType(Me(Me.m_Point_historyTable.Base_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Point_historyTable.Base_idColumn) = value
        End Set
    End Property

    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.m_Point_historyTable.Create_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Point_historyTable.Create_dateColumn) = value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_Point_historyTable.Create_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Point_historyTable.Create_user_idColumn) = value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_Point_historyTable.Update_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Point_historyTable.Update_dateColumn) = value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_Point_historyTable.Update_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Point_historyTable.Update_user_idColumn) = value
        End Set
    End Property

    Public Property Data_state() As FENDAZA.Common.Enums.DataState
        Get
            Return CType(Me(Me.m_Point_historyTable.Data_stateColumn), FENDAZA.Common.Enums.DataState)
        End Get
        Set(ByVal value As FENDAZA.Common.Enums.DataState)
            Me(Me.m_Point_historyTable.Data_stateColumn) = value
        End Set
    End Property


    Public Function IsPoint_history_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Point_historyTable.Point_history_idColumn)
    End Function


    Public Function IsPatient_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Point_historyTable.Patient_idColumn)
    End Function


    Public Function IsPoint_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.m_Point_historyTable.Point_kbnColumn)
    End Function

    Public Function IsIntroduce_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Point_historyTable.Introduce_idColumn)
    End Function

    Public Function IsPoint_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Point_historyTable.Point_dateColumn)
    End Function

    Public Function IsPoint_timeColumnNull() As Boolean
        Return Me.IsNull(Me.m_Point_historyTable.Point_timeColumn)
    End Function

    Public Function IsAccount_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Point_historyTable.Account_idColumn)
    End Function

    Public Function IsPoint_cashColumnNull() As Boolean
        Return Me.IsNull(Me.m_Point_historyTable.Point_cashColumn)
    End Function

    Public Function IsPoint_bankColumnNull() As Boolean
        Return Me.IsNull(Me.m_Point_historyTable.Point_bankColumn)
    End Function

    Public Function IsPoint_cardColumnNull() As Boolean
        Return Me.IsNull(Me.m_Point_historyTable.Point_cardColumn)
    End Function

    Public Function IsPoint_introduceColumnNull() As Boolean
        Return Me.IsNull(Me.m_Point_historyTable.Point_introduceColumn)
    End Function

    Public Function IsPoint_appropriationColumnNull() As Boolean
        Return Me.IsNull(Me.m_Point_historyTable.Point_appropriationColumn)
    End Function

    Public Function IsPoint_regulationColumnNull() As Boolean
        Return Me.IsNull(Me.m_Point_historyTable.Point_regulationColumn)
    End Function

    Public Function IsPoint_birthmonthColumnNull() As Boolean
        Return Me.IsNull(Me.m_Point_historyTable.Point_birthmonthColumn)
    End Function

    Public Function IsPoint_allColumnNull() As Boolean
        Return Me.IsNull(Me.m_Point_historyTable.Point_allColumn)
    End Function

    Public Function IsRemarksColumnNull() As Boolean
        Return Me.IsNull(Me.m_Point_historyTable.RemarksColumn)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Point_historyTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Point_historyTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Point_historyTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Point_historyTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Point_historyTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Point_historyTable.Data_stateColumn)
    End Function

    Public Sub SetPoint_history_idColumnNull()
        Me(Me.m_Point_historyTable.Point_history_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPatient_idColumnNull()
        Me(Me.m_Point_historyTable.Patient_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPoint_kbnColumnNull()
        Me(Me.m_Point_historyTable.Point_kbnColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetIntroduce_idColumnNull()
        Me(Me.m_Point_historyTable.Introduce_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPoint_dateColumnNull()
        Me(Me.m_Point_historyTable.Point_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPoint_timeColumnNull()
        Me(Me.m_Point_historyTable.Point_timeColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetAccount_idColumnNull()
        Me(Me.m_Point_historyTable.Account_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPoint_cashColumnNull()
        Me(Me.m_Point_historyTable.Point_cashColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPoint_bankColumnNull()
        Me(Me.m_Point_historyTable.Point_bankColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPoint_cardColumnNull()
        Me(Me.m_Point_historyTable.Point_cardColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPoint_introduceColumnNull()
        Me(Me.m_Point_historyTable.Point_introduceColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPoint_appropriationColumnNull()
        Me(Me.m_Point_historyTable.Point_appropriationColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPoint_regulationColumnNull()
        Me(Me.m_Point_historyTable.Point_regulationColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPoint_birthmonthColumnNull()
        Me(Me.m_Point_historyTable.Point_birthmonthColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPoint_allColumnNull()
        Me(Me.m_Point_historyTable.Point_allColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetRemarksColumnNull()
        Me(Me.m_Point_historyTable.RemarksColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetBase_idColumnNull()
        Me(Me.m_Point_historyTable.Base_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Point_historyTable.Create_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Point_historyTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Point_historyTable.Update_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Point_historyTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetData_stateColumnNull()
        Me(Me.m_Point_historyTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class

End Namespace
