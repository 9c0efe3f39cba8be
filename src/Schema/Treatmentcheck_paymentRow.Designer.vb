Option Strict On
Option Explicit On

Namespace Schema
'''<summary>
'''Represents strongly named DataRow class.
'''</summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Treatmentcheck_paymentRow
    Inherits System.Data.DataRow

    Private m_Treatmentcheck_paymentTable As Treatmentcheck_paymentTable

    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        Me.m_Treatmentcheck_paymentTable = CType(Me.Table, Treatmentcheck_paymentTable)
    End Sub

    Public Property Treatmentcheck_payment_id() As Integer
        Get
            Return CType(Me(Me.m_Treatmentcheck_paymentTable.Treatmentcheck_payment_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Treatmentcheck_paymentTable.Treatmentcheck_payment_idColumn) = value
        End Set
    End Property

    Public Property Treatmentcheck_id() As Integer
        Get
            Return CType(Me(Me.m_Treatmentcheck_paymentTable.Treatmentcheck_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Treatmentcheck_paymentTable.Treatmentcheck_idColumn) = value
        End Set
    End Property

    Public Property Payment_method_kbn() As Integer
        Get
            Return CType(Me(Me.m_Treatmentcheck_paymentTable.Payment_method_kbnColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Treatmentcheck_paymentTable.Payment_method_kbnColumn) = value
        End Set
    End Property

    Public Property Payment_amount() As Decimal
        Get
            Return CType(Me(Me.m_Treatmentcheck_paymentTable.Payment_amountColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_Treatmentcheck_paymentTable.Payment_amountColumn) = value
        End Set
    End Property

    Public Property Payment_date() As Date
        Get
            Return CType(Me(Me.m_Treatmentcheck_paymentTable.Payment_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Treatmentcheck_paymentTable.Payment_dateColumn) = value
        End Set
    End Property

    Public Property Completion_date() As Date
        Get
            Return CType(Me(Me.m_Treatmentcheck_paymentTable.Completion_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Treatmentcheck_paymentTable.Completion_dateColumn) = value
        End Set
    End Property

    Public Property Check_staff_id() As Integer
        Get
            Return CType(Me(Me.m_Treatmentcheck_paymentTable.Check_staff_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Treatmentcheck_paymentTable.Check_staff_idColumn) = value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return CType(Me(Me.m_Treatmentcheck_paymentTable.Base_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Treatmentcheck_paymentTable.Base_idColumn) = value
        End Set
    End Property

    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.m_Treatmentcheck_paymentTable.Create_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Treatmentcheck_paymentTable.Create_dateColumn) = value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_Treatmentcheck_paymentTable.Create_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Treatmentcheck_paymentTable.Create_user_idColumn) = value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_Treatmentcheck_paymentTable.Update_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Treatmentcheck_paymentTable.Update_dateColumn) = value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_Treatmentcheck_paymentTable.Update_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Treatmentcheck_paymentTable.Update_user_idColumn) = value
        End Set
    End Property

    Public Property Data_state() As FENDAZA.Common.Enums.DataState
        Get
            Return CType(Me(Me.m_Treatmentcheck_paymentTable.Data_stateColumn), FENDAZA.Common.Enums.DataState)
        End Get
        Set(ByVal value As FENDAZA.Common.Enums.DataState)
            Me(Me.m_Treatmentcheck_paymentTable.Data_stateColumn) = value
        End Set
    End Property

    Public Function IsTreatmentcheck_payment_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Treatmentcheck_paymentTable.Treatmentcheck_payment_idColumn)
    End Function

    Public Function IsTreatmentcheck_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Treatmentcheck_paymentTable.Treatmentcheck_idColumn)
    End Function

    Public Function IsPayment_method_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.m_Treatmentcheck_paymentTable.Payment_method_kbnColumn)
    End Function

    Public Function IsPayment_amountColumnNull() As Boolean
        Return Me.IsNull(Me.m_Treatmentcheck_paymentTable.Payment_amountColumn)
    End Function

    Public Function IsPayment_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Treatmentcheck_paymentTable.Payment_dateColumn)
    End Function

    Public Function IsCompletion_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Treatmentcheck_paymentTable.Completion_dateColumn)
    End Function

    Public Function IsCheck_staff_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Treatmentcheck_paymentTable.Check_staff_idColumn)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Treatmentcheck_paymentTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Treatmentcheck_paymentTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Treatmentcheck_paymentTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Treatmentcheck_paymentTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Treatmentcheck_paymentTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Treatmentcheck_paymentTable.Data_stateColumn)
    End Function

    Public Sub SetTreatmentcheck_payment_idColumnNull()
        Me(Me.m_Treatmentcheck_paymentTable.Treatmentcheck_payment_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetTreatmentcheck_idColumnNull()
        Me(Me.m_Treatmentcheck_paymentTable.Treatmentcheck_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPayment_method_kbnColumnNull()
        Me(Me.m_Treatmentcheck_paymentTable.Payment_method_kbnColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPayment_amountColumnNull()
        Me(Me.m_Treatmentcheck_paymentTable.Payment_amountColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPayment_dateColumnNull()
        Me(Me.m_Treatmentcheck_paymentTable.Payment_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCompletion_dateColumnNull()
        Me(Me.m_Treatmentcheck_paymentTable.Completion_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCheck_staff_idColumnNull()
        Me(Me.m_Treatmentcheck_paymentTable.Check_staff_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetBase_idColumnNull()
        Me(Me.m_Treatmentcheck_paymentTable.Base_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Treatmentcheck_paymentTable.Create_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Treatmentcheck_paymentTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Treatmentcheck_paymentTable.Update_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Treatmentcheck_paymentTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetData_stateColumnNull()
        Me(Me.m_Treatmentcheck_paymentTable.Data_stateColumn) = System.Convert.DBNull
    End Sub

End Class

End Namespace
