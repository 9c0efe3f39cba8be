Namespace Schema

''' <summary>
''' Typed row for one application of a deposit to an account. Each property reads or writes one
''' column of the owning Deposit_appropriationTable through the DataRow indexer. DebuggerStepThrough
''' makes Step Into pass over these accessors.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()>
Public Class Deposit_appropriationRow
    Inherits System.Data.DataRow

#Region "Private member variables"
    ''' --- >>>
    '''<summary>
    '''Deposit_appropriationTable object
    '''</summary>
    ''' --- <<<
    Private m_Deposit_appropriationTable As Deposit_appropriationTable
#End Region

#Region "Constructors"

    ''' --- >>>
    '''<summary>
    '''Constructor
    '''</summary>
    ''' --- <<<
    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        ' The base constructor must run first, since it is what attaches the row to its table.
        ' Me.Table is only set after this call.
        MyBase.New(rb)
        ' Caches the typed table so that no accessor has to cast again. If the builder belongs to
        ' any other table type, this cast throws InvalidCastException and the row is never
        ' created.
        Me.m_Deposit_appropriationTable = CType(Me.Table, Deposit_appropriationTable)
    End Sub

#End Region

#Region "Property"

    ''' --- >>>
    ''' <summary>
    ''' deposit_appropriation_id
    ''' {PrimaryKey = True}
    ''' </summary>
    ''' --- <<<
    Public Property Deposit_appropriation_id() As Integer
        Get
            ' A null column comes back as DBNull.Value, and CInt on it throws
            ' InvalidCastException. Call IsDeposit_appropriation_idColumnNull first when the value
            ' may be missing. On a row in the Deleted state, reading throws
            ' DeletedRowInaccessibleException.
            Return CInt((Me(Me.m_Deposit_appropriationTable.Deposit_appropriation_idColumn)))
        End Get
        Set(ByVal value As Integer)
            ' The summary marks this column as the key. If the table enforces it as unique,
            ' writing a value that another attached row already holds throws ConstraintException.
            Me(Me.m_Deposit_appropriationTable.Deposit_appropriation_idColumn) = value
        End Set
    End Property

    ''' --- >>>
    ''' <summary>
    ''' deposit_id
    ''' </summary>
    ''' --- <<<
    Public Property Deposit_id() As Integer
        Get
            Return CInt((Me(Me.m_Deposit_appropriationTable.Deposit_idColumn)))
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Deposit_appropriationTable.Deposit_idColumn) = value
        End Set
    End Property

    ''' --- >>>
    ''' <summary>
    ''' account_id
    ''' </summary>
    ''' --- <<<
    Public Property Account_id() As Integer
        Get
            Return CInt((Me(Me.m_Deposit_appropriationTable.Account_idColumn)))
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Deposit_appropriationTable.Account_idColumn) = value
        End Set
    End Property

    ''' --- >>>
    ''' <summary>
    ''' appropriation_date
    ''' </summary>
    ''' --- <<<
    Public Property Appropriation_date() As Date
        Get
            ' CDate throws on DBNull, like the other getters. The date and the time of day sit in
            ' separate columns.
            Return CDate((Me(Me.m_Deposit_appropriationTable.Appropriation_dateColumn)))
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Deposit_appropriationTable.Appropriation_dateColumn) = value
        End Set
    End Property

    ''' --- >>>
    ''' <summary>
    ''' appropriation_time
    ''' </summary>
    ''' --- <<<
    Public Property Appropriation_time() As String
        Get
            ' The time is kept as text, apart from the date. Nothing here checks its format, so
            ' any string written is stored as given. CStr on DBNull throws instead of returning
            ' Nothing or an empty string.
            Return CStr((Me(Me.m_Deposit_appropriationTable.Appropriation_timeColumn)))
        End Get
        Set(ByVal value As String)
            Me(Me.m_Deposit_appropriationTable.Appropriation_timeColumn) = value
        End Set
    End Property

    ''' --- >>>
    ''' <summary>
    ''' amount_deposit_appropriation
    ''' </summary>
    ''' --- <<<
    Public Property Amount_deposit_appropriation() As Decimal
        Get
            ' Decimal holds amounts such as 0.10 exactly, where Double would round. A null amount
            ' throws here instead of reading as zero.
            Return CDec((Me(Me.m_Deposit_appropriationTable.Amount_deposit_appropriationColumn)))
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_Deposit_appropriationTable.Amount_deposit_appropriationColumn) = value
        End Set
    End Property

    ''' --- >>>
    ''' <summary>
    ''' appropriation_kbn
    ''' </summary>
    ''' --- <<<
    Public Property Appropriation_kbn() As Common.Enums.AppropriationKbn
        Get
            ' The cast does not check that the stored value is one of the named members of
            ' AppropriationKbn.
            Return CType(Me(Me.m_Deposit_appropriationTable.Appropriation_kbnColumn), Common.Enums.AppropriationKbn)
        End Get
        Set(ByVal value As Common.Enums.AppropriationKbn)
            ' Any setter here moves an Unchanged row to Modified. Inside BeginEdit, the value
            ' stays proposed until EndEdit.
            Me(Me.m_Deposit_appropriationTable.Appropriation_kbnColumn) = value
        End Set
    End Property

    ''' --- >>>
    ''' <summary>
    ''' Base_Id
    ''' </summary>
    ''' --- <<<
    Public Property Base_id() As Integer
        Get
            Return CInt((Me(Me.m_Deposit_appropriationTable.Base_idColumn)))
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Deposit_appropriationTable.Base_idColumn) = value
        End Set
    End Property

    ''' --- >>>
    ''' <summary>
    ''' create_date
    ''' </summary>
    ''' --- <<<
    Public Property Create_date() As Date
        Get
            Return CDate((Me(Me.m_Deposit_appropriationTable.Create_dateColumn)))
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Deposit_appropriationTable.Create_dateColumn) = value
        End Set
    End Property

    ''' --- >>>
    ''' <summary>
    ''' create_user_id
    ''' </summary>
    ''' --- <<<
    Public Property Create_user_id() As Integer
        Get
            Return CInt((Me(Me.m_Deposit_appropriationTable.Create_user_idColumn)))
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Deposit_appropriationTable.Create_user_idColumn) = value
        End Set
    End Property

    ''' --- >>>
    ''' <summary>
    ''' update_date
    ''' </summary>
    ''' --- <<<
    Public Property Update_date() As Date
        Get
            Return CDate((Me(Me.m_Deposit_appropriationTable.Update_dateColumn)))
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Deposit_appropriationTable.Update_dateColumn) = value
        End Set
    End Property

    ''' --- >>>
    ''' <summary>
    ''' update_user_id
    ''' </summary>
    ''' --- <<<
    Public Property Update_user_id() As Integer
        Get
            Return CInt((Me(Me.m_Deposit_appropriationTable.Update_user_idColumn)))
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Deposit_appropriationTable.Update_user_idColumn) = value
        End Set
    End Property

    ''' --- >>>
    ''' <summary>
    ''' data_state
    ''' </summary>
    ''' --- <<<
    Public Property Data_state() As Common.Enums.DataState
        Get
            ' This is the same unchecked cast as Appropriation_kbn. A null state throws instead of
            ' mapping to any member.
            Return CType(Me(Me.m_Deposit_appropriationTable.Data_stateColumn), Common.Enums.DataState)
        End Get
        Set(ByVal value As Common.Enums.DataState)
            Me(Me.m_Deposit_appropriationTable.Data_stateColumn) = value
        End Set
    End Property

#End Region

#Region "Instance Method"

    ''' --- >>>
    '''<summary>
    '''adapt the deposit_appropriation_id By DataRow data.
    '''</summary>
    ''' --- <<<
    Public Function IsDeposit_appropriation_idColumnNull() As Boolean
        ' Call this before reading Deposit_appropriation_id. A result of True means the getter
        ' would throw.
        Return Me.IsNull(Me.m_Deposit_appropriationTable.Deposit_appropriation_idColumn)
    End Function

    ''' --- >>>
    '''<summary>
    '''adapt the deposit_id By DataRow data.
    '''</summary>
    ''' --- <<<
    Public Function IsDeposit_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Deposit_appropriationTable.Deposit_idColumn)
    End Function

    ''' --- >>>
    '''<summary>
    '''adapt the account_id By DataRow data.
    '''</summary>
    ''' --- <<<
    Public Function IsAccount_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Deposit_appropriationTable.Account_idColumn)
    End Function

    ''' --- >>>
    '''<summary>
    '''adapt the appropriation_date By DataRow data.
    '''</summary>
    ''' --- <<<
    Public Function IsAppropriation_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Deposit_appropriationTable.Appropriation_dateColumn)
    End Function

    ''' --- >>>
    '''<summary>
    '''adapt the appropriation_time By DataRow data.
    '''</summary>
    ''' --- <<<
    Public Function IsAppropriation_timeColumnNull() As Boolean
        Return Me.IsNull(Me.m_Deposit_appropriationTable.Appropriation_timeColumn)
    End Function

    ''' --- >>>
    '''<summary>
    '''adapt the amount_deposit_appropriation By DataRow data.
    '''</summary>
    ''' --- <<<
    Public Function IsAmount_deposit_appropriationColumnNull() As Boolean
        Return Me.IsNull(Me.m_Deposit_appropriationTable.Amount_deposit_appropriationColumn)
    End Function

    ''' --- >>>
    '''<summary>
    '''adapt the appropriation_kbn By DataRow data.
    '''</summary>
    ''' --- <<<
    Public Function IsAppropriation_kbnColumnNull() As Boolean
        ' A result of True means the Appropriation_kbn getter would throw instead of returning a
        ' member.
        Return Me.IsNull(Me.m_Deposit_appropriationTable.Appropriation_kbnColumn)
    End Function

    ''' --- >>>
    '''<summary>
    '''adapt the base_id By DataRow data.
    '''</summary>
    ''' --- <<<
    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Deposit_appropriationTable.Base_idColumn)
    End Function

    ''' --- >>>
    '''<summary>
    '''adapt the create_date By DataRow data.
    '''</summary>
    ''' --- <<<
    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Deposit_appropriationTable.Create_dateColumn)
    End Function

    ''' --- >>>
    '''<summary>
    '''adapt the create_user_id By DataRow data.
    '''</summary>
    ''' --- <<<
    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Deposit_appropriationTable.Create_user_idColumn)
    End Function

    ''' --- >>>
    '''<summary>
    '''adapt the update_date By DataRow data.
    '''</summary>
    ''' --- <<<
    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Deposit_appropriationTable.Update_dateColumn)
    End Function

    ''' --- >>>
    '''<summary>
    '''adapt the update_user_id By DataRow data.
    '''</summary>
    ''' --- <<<
    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Deposit_appropriationTable.Update_user_idColumn)
    End Function

    ''' --- >>>
    '''<summary>
    '''adapt the data_state By DataRow data.
    '''</summary>
    ''' --- <<<
    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Deposit_appropriationTable.Data_stateColumn)
    End Function

    ''' --- >>>
    '''<summary>
    '''adapt the deposit_appropriation_id to DBNull.Value
    '''</summary>
    ''' --- <<<
    Public Sub SetDeposit_appropriation_idColumnNull()
        ' This throws NoNullAllowedException if the column forbids nulls. Afterwards, the getter
        ' throws until a value is written again.
        Me(Me.m_Deposit_appropriationTable.Deposit_appropriation_idColumn) = System.Convert.DBNull
    End Sub

    ''' --- >>>
    '''<summary>
    '''adapt the deposit_id to DBNull.Value
    '''</summary>
    ''' --- <<<
    Public Sub SetDeposit_idColumnNull()
        Me(Me.m_Deposit_appropriationTable.Deposit_idColumn) = System.Convert.DBNull
    End Sub

    ''' --- >>>
    '''<summary>
    '''adapt the account_id to DBNull.Value
    '''</summary>
    ''' --- <<<
    Public Sub SetAccount_idColumnNull()
        Me(Me.m_Deposit_appropriationTable.Account_idColumn) = System.Convert.DBNull
    End Sub

    ''' --- >>>
    '''<summary>
    '''adapt the appropriation_date to DBNull.Value
    '''</summary>
    ''' --- <<<
    Public Sub SetAppropriation_dateColumnNull()
        Me(Me.m_Deposit_appropriationTable.Appropriation_dateColumn) = System.Convert.DBNull
    End Sub

    ''' --- >>>
    '''<summary>
    '''adapt the appropriation_time to DBNull.Value
    '''</summary>
    ''' --- <<<
    Public Sub SetAppropriation_timeColumnNull()
        Me(Me.m_Deposit_appropriationTable.Appropriation_timeColumn) = System.Convert.DBNull
    End Sub

    ''' --- >>>
    '''<summary>
    '''adapt the amount_deposit_appropriation to DBNull.Value
    '''</summary>
    ''' --- <<<
    Public Sub SetAmount_deposit_appropriationColumnNull()
        ' Clearing the amount stores DBNull, not zero. Readers must test
        ' IsAmount_deposit_appropriationColumnNull before summing.
        Me(Me.m_Deposit_appropriationTable.Amount_deposit_appropriationColumn) = System.Convert.DBNull
    End Sub

    ''' --- >>>
    '''<summary>
    '''adapt the appropriation_kbn to DBNull.Value
    '''</summary>
    ''' --- <<<
    Public Sub SetAppropriation_kbnColumnNull()
        Me(Me.m_Deposit_appropriationTable.Appropriation_kbnColumn) = System.Convert.DBNull
    End Sub

    ''' --- >>>
    '''<summary>
    '''adapt the base_id to DBNull.Value
    '''</summary>
    ''' --- <<<
    Public Sub SetBase_idColumnNull()
        Me(Me.m_Deposit_appropriationTable.Base_idColumn) = System.Convert.DBNull
    End Sub

    ''' --- >>>
    '''<summary>
    '''adapt the create_date to DBNull.Value
    '''</summary>
    ''' --- <<<
    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Deposit_appropriationTable.Create_dateColumn) = System.Convert.DBNull
    End Sub

    ''' --- >>>
    '''<summary>
    '''adapt the create_user_id to DBNull.Value
    '''</summary>
    ''' --- <<<
    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Deposit_appropriationTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub

    ''' --- >>>
    '''<summary>
    '''adapt the update_date to DBNull.Value
    '''</summary>
    ''' --- <<<
    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Deposit_appropriationTable.Update_dateColumn) = System.Convert.DBNull
    End Sub

    ''' --- >>>
    '''<summary>
    '''adapt the update_user_id to DBNull.Value
    '''</summary>
    ''' --- <<<
    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Deposit_appropriationTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub

    ''' --- >>>
    '''<summary>
    '''adapt the data_state to DBNull.Value
    '''</summary>
    ''' --- <<<
    Public Sub SetData_stateColumnNull()
        Me(Me.m_Deposit_appropriationTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
#End Region

End Class
End Namespace
