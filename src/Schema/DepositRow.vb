Namespace Schema

''' <summary>
''' Typed row for one deposit. It carries the patient and account ids, Deposit_pay_kbn, the date,
''' the time as separate text, and the amount. Every accessor goes through the DataRow indexer on
''' the cached DepositTable.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()>
Public Class DepositRow
    Inherits System.Data.DataRow

#Region "Private member variables"
    ''' --- >>>
    '''<summary>
    '''DepositTable object
    '''</summary>
    ''' --- <<<
    Private m_DepositTable As DepositTable
#End Region

#Region "Constructors"

    ''' --- >>>
    '''<summary>
    '''Constructor
    '''</summary>
    ''' --- <<<
    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        ' This must come before the cast below, because the base constructor is what links the row
        ' to its table.
        MyBase.New(rb)
        ' Holding the typed table avoids a cast on every access. A builder from another table type
        ' makes this cast throw InvalidCastException.
        Me.m_DepositTable = CType(Me.Table, DepositTable)
    End Sub

#End Region

#Region "Property"

    ''' --- >>>
    ''' <summary>
    ''' deposit_id
    ''' {PrimaryKey = True}
    ''' </summary>
    ''' --- <<<
    Public Property Deposit_id() As Integer
        Get
            ' Reading a null column throws InvalidCastException from CInt, so test
            ' IsDeposit_idColumnNull first. A row in the Deleted state cannot be read this way and
            ' throws DeletedRowInaccessibleException.
            Return CInt((Me(Me.m_DepositTable.Deposit_idColumn)))
        End Get
        Set(ByVal value As Integer)
            ' The summary names this column as the key. If the table enforces uniqueness, a value
            ' already held by another attached row throws ConstraintException.
            Me(Me.m_DepositTable.Deposit_idColumn) = value
        End Set
    End Property

    ''' --- >>>
    ''' <summary>
    ''' deposit_pay_kbn
    ''' </summary>
    ''' --- <<<
    Public Property Deposit_pay_kbn() As Common.Enums.DepositPay
        Get
            ' Nothing checks that the stored value is a named member of DepositPay. A null throws
            ' instead of giving any member.
            Return CType(Me(Me.m_DepositTable.Deposit_pay_kbnColumn), Common.Enums.DepositPay)
        End Get
        Set(ByVal value As Common.Enums.DepositPay)
            Me(Me.m_DepositTable.Deposit_pay_kbnColumn) = value
        End Set
    End Property

    ''' --- >>>
    ''' <summary>
    ''' patient_id
    ''' </summary>
    ''' --- <<<
    Public Property Patient_id() As Integer
        Get
            Return CInt((Me(Me.m_DepositTable.Patient_idColumn)))
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_DepositTable.Patient_idColumn) = value
        End Set
    End Property

    ''' --- >>>
    ''' <summary>
    ''' account_id
    ''' </summary>
    ''' --- <<<
    Public Property Account_id() As Integer
        Get
            Return CInt((Me(Me.m_DepositTable.Account_idColumn)))
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_DepositTable.Account_idColumn) = value
        End Set
    End Property

    ''' --- >>>
    ''' <summary>
    ''' deposit_date
    ''' </summary>
    ''' --- <<<
    Public Property Deposit_date() As Date
        Get
            Return CDate((Me(Me.m_DepositTable.Deposit_dateColumn)))
        End Get
        Set(ByVal value As Date)
            Me(Me.m_DepositTable.Deposit_dateColumn) = value
        End Set
    End Property

    ''' --- >>>
    ''' <summary>
    ''' deposit_time
    ''' </summary>
    ''' --- <<<
    Public Property Deposit_time() As String
        Get
            ' The time is text, kept apart from Deposit_date, and its format is not checked here.
            ' A null throws from CStr instead of giving an empty string.
            Return CStr((Me(Me.m_DepositTable.Deposit_timeColumn)))
        End Get
        Set(ByVal value As String)
            Me(Me.m_DepositTable.Deposit_timeColumn) = value
        End Set
    End Property

    ''' --- >>>
    ''' <summary>
    ''' amount_deposit
    ''' </summary>
    ''' --- <<<
    Public Property Amount_deposit() As Decimal
        Get
            ' Decimal keeps money exact in base ten. A null throws here instead of reading as
            ' zero.
            Return CDec((Me(Me.m_DepositTable.Amount_depositColumn)))
        End Get
        Set(ByVal value As Decimal)
            ' Like every setter in this row, this moves an Unchanged row to Modified. Inside
            ' BeginEdit, the value stays proposed until EndEdit.
            Me(Me.m_DepositTable.Amount_depositColumn) = value
        End Set
    End Property

    ''' --- >>>
    ''' <summary>
    ''' Base_Id
    ''' </summary>
    ''' --- <<<
    Public Property Base_id() As Integer
        Get
            Return CInt((Me(Me.m_DepositTable.Base_idColumn)))
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_DepositTable.Base_idColumn) = value
        End Set
    End Property

    ''' --- >>>
    ''' <summary>
    ''' create_date
    ''' </summary>
    ''' --- <<<
    Public Property Create_date() As Date
        Get
            Return CDate((Me(Me.m_DepositTable.Create_dateColumn)))
        End Get
        Set(ByVal value As Date)
            Me(Me.m_DepositTable.Create_dateColumn) = value
        End Set
    End Property

    ''' --- >>>
    ''' <summary>
    ''' create_user_id
    ''' </summary>
    ''' --- <<<
    Public Property Create_user_id() As Integer
        Get
            Return CInt((Me(Me.m_DepositTable.Create_user_idColumn)))
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_DepositTable.Create_user_idColumn) = value
        End Set
    End Property

    ''' --- >>>
    ''' <summary>
    ''' update_date
    ''' </summary>
    ''' --- <<<
    Public Property Update_date() As Date
        Get
            Return CDate((Me(Me.m_DepositTable.Update_dateColumn)))
        End Get
        Set(ByVal value As Date)
            Me(Me.m_DepositTable.Update_dateColumn) = value
        End Set
    End Property

    ''' --- >>>
    ''' <summary>
    ''' update_user_id
    ''' </summary>
    ''' --- <<<
    Public Property Update_user_id() As Integer
        Get
            Return CInt((Me(Me.m_DepositTable.Update_user_idColumn)))
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_DepositTable.Update_user_idColumn) = value
        End Set
    End Property

    ''' --- >>>
    ''' <summary>
    ''' data_state
    ''' </summary>
    ''' --- <<<
    Public Property Data_state() As Common.Enums.DataState
        Get
            ' The cast does not validate against DataState members, and a null value throws.
            Return CType(Me(Me.m_DepositTable.Data_stateColumn), Common.Enums.DataState)
        End Get
        Set(ByVal value As Common.Enums.DataState)
            Me(Me.m_DepositTable.Data_stateColumn) = value
        End Set
    End Property

#End Region

#Region "Instance Method"

    ''' --- >>>
    '''<summary>
    '''adapt the deposit_id By DataRow data.
    '''</summary>
    ''' --- <<<
    Public Function IsDeposit_idColumnNull() As Boolean
        ' Check this before calling the Deposit_id getter, which throws on null.
        Return Me.IsNull(Me.m_DepositTable.Deposit_idColumn)
    End Function

    ''' --- >>>
    '''<summary>
    '''adapt the deposit_pay_kbn By DataRow data.
    '''</summary>
    ''' --- <<<
    Public Function IsDeposit_pay_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.m_DepositTable.Deposit_pay_kbnColumn)
    End Function

    ''' --- >>>
    '''<summary>
    '''adapt the patient_id By DataRow data.
    '''</summary>
    ''' --- <<<
    Public Function IsPatient_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_DepositTable.Patient_idColumn)
    End Function

    ''' --- >>>
    '''<summary>
    '''adapt the account_id By DataRow data.
    '''</summary>
    ''' --- <<<
    Public Function IsAccount_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_DepositTable.Account_idColumn)
    End Function

    ''' --- >>>
    '''<summary>
    '''adapt the deposit_date By DataRow data.
    '''</summary>
    ''' --- <<<
    Public Function IsDeposit_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_DepositTable.Deposit_dateColumn)
    End Function

    ''' --- >>>
    '''<summary>
    '''adapt the deposit_time By DataRow data.
    '''</summary>
    ''' --- <<<
    Public Function IsDeposit_timeColumnNull() As Boolean
        Return Me.IsNull(Me.m_DepositTable.Deposit_timeColumn)
    End Function

    ''' --- >>>
    '''<summary>
    '''adapt the amount_deposit By DataRow data.
    '''</summary>
    ''' --- <<<
    Public Function IsAmount_depositColumnNull() As Boolean
        ' A result of True means the amount is missing, not zero. The Amount_deposit getter would
        ' throw.
        Return Me.IsNull(Me.m_DepositTable.Amount_depositColumn)
    End Function

    ''' --- >>>
    '''<summary>
    '''adapt the base_id By DataRow data.
    '''</summary>
    ''' --- <<<
    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_DepositTable.Base_idColumn)
    End Function

    ''' --- >>>
    '''<summary>
    '''adapt the create_date By DataRow data.
    '''</summary>
    ''' --- <<<
    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_DepositTable.Create_dateColumn)
    End Function

    ''' --- >>>
    '''<summary>
    '''adapt the create_user_id By DataRow data.
    '''</summary>
    ''' --- <<<
    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_DepositTable.Create_user_idColumn)
    End Function

    ''' --- >>>
    '''<summary>
    '''adapt the update_date By DataRow data.
    '''</summary>
    ''' --- <<<
    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_DepositTable.Update_dateColumn)
    End Function

    ''' --- >>>
    '''<summary>
    '''adapt the update_user_id By DataRow data.
    '''</summary>
    ''' --- <<<
    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_DepositTable.Update_user_idColumn)
    End Function

    ''' --- >>>
    '''<summary>
    '''adapt the data_state By DataRow data.
    '''</summary>
    ''' --- <<<
    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_DepositTable.Data_stateColumn)
    End Function

    ''' --- >>>
    '''<summary>
    '''adapt the deposit_id to DBNull.Value
    '''</summary>
    ''' --- <<<
    Public Sub SetDeposit_idColumnNull()
        ' This throws NoNullAllowedException where the column disallows nulls. Afterwards, the
        ' getter throws until a new value is set.
        Me(Me.m_DepositTable.Deposit_idColumn) = System.Convert.DBNull
    End Sub

    ''' --- >>>
    '''<summary>
    '''adapt the deposit_pay_kbn to DBNull.Value
    '''</summary>
    ''' --- <<<
    Public Sub SetDeposit_pay_kbnColumnNull()
        Me(Me.m_DepositTable.Deposit_pay_kbnColumn) = System.Convert.DBNull
    End Sub

    ''' --- >>>
    '''<summary>
    '''adapt the patient_id to DBNull.Value
    '''</summary>
    ''' --- <<<
    Public Sub SetPatient_idColumnNull()
        Me(Me.m_DepositTable.Patient_idColumn) = System.Convert.DBNull
    End Sub

    ''' --- >>>
    '''<summary>
    '''adapt the account_id to DBNull.Value
    '''</summary>
    ''' --- <<<
    Public Sub SetAccount_idColumnNull()
        Me(Me.m_DepositTable.Account_idColumn) = System.Convert.DBNull
    End Sub

    ''' --- >>>
    '''<summary>
    '''adapt the deposit_date to DBNull.Value
    '''</summary>
    ''' --- <<<
    Public Sub SetDeposit_dateColumnNull()
        Me(Me.m_DepositTable.Deposit_dateColumn) = System.Convert.DBNull
    End Sub

    ''' --- >>>
    '''<summary>
    '''adapt the deposit_time to DBNull.Value
    '''</summary>
    ''' --- <<<
    Public Sub SetDeposit_timeColumnNull()
        Me(Me.m_DepositTable.Deposit_timeColumn) = System.Convert.DBNull
    End Sub

    ''' --- >>>
    '''<summary>
    '''adapt the amount_deposit to DBNull.Value
    '''</summary>
    ''' --- <<<
    Public Sub SetAmount_depositColumnNull()
        ' This stores DBNull, not zero. Totals built from Amount_deposit must skip or test such
        ' rows.
        Me(Me.m_DepositTable.Amount_depositColumn) = System.Convert.DBNull
    End Sub

    ''' --- >>>
    '''<summary>
    '''adapt the base_id to DBNull.Value
    '''</summary>
    ''' --- <<<
    Public Sub SetBase_idColumnNull()
        Me(Me.m_DepositTable.Base_idColumn) = System.Convert.DBNull
    End Sub

    ''' --- >>>
    '''<summary>
    '''adapt the create_date to DBNull.Value
    '''</summary>
    ''' --- <<<
    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_DepositTable.Create_dateColumn) = System.Convert.DBNull
    End Sub

    ''' --- >>>
    '''<summary>
    '''adapt the create_user_id to DBNull.Value
    '''</summary>
    ''' --- <<<
    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_DepositTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub

    ''' --- >>>
    '''<summary>
    '''adapt the update_date to DBNull.Value
    '''</summary>
    ''' --- <<<
    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_DepositTable.Update_dateColumn) = System.Convert.DBNull
    End Sub

    ''' --- >>>
    '''<summary>
    '''adapt the update_user_id to DBNull.Value
    '''</summary>
    ''' --- <<<
    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_DepositTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub

    ''' --- >>>
    '''<summary>
    '''adapt the data_state to DBNull.Value
    '''</summary>
    ''' --- <<<
    Public Sub SetData_stateColumnNull()
        Me(Me.m_DepositTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
#End Region

End Class
End Namespace
