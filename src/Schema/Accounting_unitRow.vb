' Gives typed access to one row of an accounting-unit table, reading and writing each column
' through the column objects exposed by the owning Accounting_unitTable. The constructor stores
' the owning table once, and every property, null test and null setter then uses that stored
' reference to reach its column. Getters convert the stored object with CType, so a column holding
' DBNull makes its getter throw. Callers therefore check the matching Is...ColumnNull function
' before reading, and use the Set...ColumnNull subroutine to store a null. Writes go through the
' DataRow indexer, so the column rules and change events of the table apply to them.
Option Strict Off
Option Explicit On

Imports FENDAZA.Common
Namespace Schema

    ''' <summary>
    ''' The attribute makes the debugger step over every accessor in this class instead of stopping
    ''' inside it, so breakpoints belong in the calling code.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Accounting_unitRow
        Inherits System.Data.DataRow

        ''' <summary>
        ''' Typed reference to the owning table, set once in the constructor and read by every
        ''' member, so each accessor reaches its column object directly instead of looking up the
        ''' column by name on every call.
        ''' </summary>
        Private m_Accounting_unitTable As Accounting_unitTable

        ''' <summary>
        ''' Friend scope and the DataRowBuilder argument mean rows come from the table machinery,
        ''' such as the table's NewRow, and not from outside code. The builder is passed unchanged
        ''' to DataRow, which binds the row to its table.
        ''' </summary>
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Runs after MyBase.New because Me.Table is only available once the base constructor
            ' has bound the row. If the row belonged to any table other than an
            ' Accounting_unitTable, this CType would throw and the row would not be created.
            Me.m_Accounting_unitTable = CType(Me.Table, Accounting_unitTable)
        End Sub

        ''' <summary>
        ''' If the id holds DBNull, for example on a new row with no id assigned and no column
        ''' default, reading it throws InvalidCastException. Check IsAccounting_unit_idColumnNull
        ''' first whenever the value may be missing.
        ''' </summary>
        Public Property Accounting_unit_id() As Integer
            Get
                Return CType(Me(Me.m_Accounting_unitTable.Accounting_unit_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                ' Assigning through the indexer lets DataRow convert the value to the column's
                ' type, enforce the column's constraints, and raise the table's ColumnChanging and
                ' ColumnChanged events. Between BeginEdit and EndEdit the value stays a proposed
                ' value.
                Me(Me.m_Accounting_unitTable.Accounting_unit_idColumn) = Value
            End Set
        End Property
        Public Property Accounting_unit_name() As String
            Get
                ' CType of DBNull to String throws instead of returning Nothing or an empty
                ' string, so string columns need the same null check as numeric ones.
                Return CType(Me(Me.m_Accounting_unitTable.Accounting_unit_nameColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Accounting_unitTable.Accounting_unit_nameColumn) = Value
            End Set
        End Property
        Public Property Representative_position() As String
            Get
                Return CType(Me(Me.m_Accounting_unitTable.Representative_positionColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Accounting_unitTable.Representative_positionColumn) = Value
            End Set
        End Property
        Public Property Representative_name() As String
            Get
                Return CType(Me(Me.m_Accounting_unitTable.Representative_nameColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Accounting_unitTable.Representative_nameColumn) = Value
            End Set
        End Property
        ''' <summary>
        ''' Held as a String, so leading zeros and separators come back exactly as they were stored.
        ''' </summary>
        Public Property Zipcode() As String
            Get
                Return CType(Me(Me.m_Accounting_unitTable.ZipcodeColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Accounting_unitTable.ZipcodeColumn) = Value
            End Set
        End Property
        Public Property Address1() As String
            Get
                Return CType(Me(Me.m_Accounting_unitTable.Address1Column), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Accounting_unitTable.Address1Column) = Value
            End Set
        End Property
        Public Property Address2() As String
            Get
                Return CType(Me(Me.m_Accounting_unitTable.Address2Column), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Accounting_unitTable.Address2Column) = Value
            End Set
        End Property
        Public Property Phone() As String
            Get
                Return CType(Me(Me.m_Accounting_unitTable.PhoneColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Accounting_unitTable.PhoneColumn) = Value
            End Set
        End Property
        Public Property Bank_name() As String
            Get
                Return CType(Me(Me.m_Accounting_unitTable.Bank_nameColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Accounting_unitTable.Bank_nameColumn) = Value
            End Set
        End Property
        Public Property Branch_name() As String
            Get
                Return CType(Me(Me.m_Accounting_unitTable.Branch_nameColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Accounting_unitTable.Branch_nameColumn) = Value
            End Set
        End Property
        ''' <summary>
        ''' The getter turns the stored value into AccountKbn with CType, which does not check that
        ''' the number matches a named member. An unexpected code therefore comes back as an unnamed
        ''' enum value instead of raising an error.
        ''' </summary>
        Public Property Account_kbn() As Enums.AccountKbn
            Get
                Return CType(Me(Me.m_Accounting_unitTable.Account_kbnColumn), Enums.AccountKbn)
            End Get
            Set(ByVal Value As Enums.AccountKbn)
                Me(Me.m_Accounting_unitTable.Account_kbnColumn) = Value
            End Set
        End Property
        ''' <summary>
        ''' Kept as a String, so leading zeros in the number are preserved and no arithmetic
        ''' conversion takes place.
        ''' </summary>
        Public Property Account_number() As String
            Get
                Return CType(Me(Me.m_Accounting_unitTable.Account_numberColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Accounting_unitTable.Account_numberColumn) = Value
            End Set
        End Property
        Public Property Account_name() As String
            Get
                Return CType(Me(Me.m_Accounting_unitTable.Account_nameColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Accounting_unitTable.Account_nameColumn) = Value
            End Set
        End Property
        Public Property Seq() As Integer
            Get
                Return CType(Me(Me.m_Accounting_unitTable.SeqColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Accounting_unitTable.SeqColumn) = Value
            End Set
        End Property
        ''' <summary>
        ''' Like the other getters, this one throws on DBNull. A missing value must be detected with
        ''' IsExpire_dateColumnNull rather than by comparing the result against a sentinel date.
        ''' </summary>
        Public Property Expire_date() As Date
            Get
                Return CType(Me(Me.m_Accounting_unitTable.Expire_dateColumn), Date)
            End Get
            Set(ByVal Value As Date)
                Me(Me.m_Accounting_unitTable.Expire_dateColumn) = Value
            End Set
        End Property
        Public Property Short_name() As String
            Get
                Return CType(Me(Me.m_Accounting_unitTable.Short_nameColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Accounting_unitTable.Short_nameColumn) = Value
            End Set
        End Property
        Public Property Medical_no_header() As String
            Get
                Return CType(Me(Me.m_Accounting_unitTable.Medical_no_headerColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Accounting_unitTable.Medical_no_headerColumn) = Value
            End Set
        End Property
        ''' <summary>
        ''' Decimal keeps the amount exact. A null stored value throws on read; it is not read as
        ''' zero.
        ''' </summary>
        Public Property Sales_target() As Decimal
            Get
                Return CType(Me(Me.m_Accounting_unitTable.Sales_targetColumn), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                Me(Me.m_Accounting_unitTable.Sales_targetColumn) = Value
            End Set
        End Property
        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Accounting_unitTable.Base_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Accounting_unitTable.Base_idColumn) = Value
            End Set
        End Property
        ''' <summary>
        ''' Nothing in this class fills the create and update columns, so any code that saves the
        ''' row must set these four properties itself.
        ''' </summary>
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Accounting_unitTable.Create_dateColumn), Date)
            End Get
            Set(ByVal Value As Date)
                Me(Me.m_Accounting_unitTable.Create_dateColumn) = Value
            End Set
        End Property
        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Accounting_unitTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Accounting_unitTable.Create_user_idColumn) = Value
            End Set
        End Property
        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Accounting_unitTable.Update_dateColumn), Date)
            End Get
            Set(ByVal Value As Date)
                Me(Me.m_Accounting_unitTable.Update_dateColumn) = Value
            End Set
        End Property
        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Accounting_unitTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Accounting_unitTable.Update_user_idColumn) = Value
            End Set
        End Property
        ''' <summary>
        ''' Uses the same enum conversion as Account_kbn, so a stored number with no DataState
        ''' member reads back without error.
        ''' </summary>
        Public Property Data_state() As Enums.DataState
            Get
                Return CType(Me(Me.m_Accounting_unitTable.Data_stateColumn), Enums.DataState)
            End Get
            Set(ByVal Value As Enums.DataState)
                Me(Me.m_Accounting_unitTable.Data_stateColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Each Is...ColumnNull function calls DataRow.IsNull with the column object and returns
        ''' True only when the field holds DBNull. It is the check to make before calling the
        ''' matching typed getter.
        ''' </summary>
        Public Function IsAccounting_unit_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Accounting_unitTable.Accounting_unit_idColumn)
        End Function

        Public Function IsAccounting_unit_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Accounting_unitTable.Accounting_unit_nameColumn)
        End Function

        Public Function IsRepresentative_positionColumnNull() As Boolean
            Return Me.IsNull(Me.m_Accounting_unitTable.Representative_positionColumn)
        End Function

        Public Function IsRepresentative_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Accounting_unitTable.Representative_nameColumn)
        End Function

        Public Function IsZipcodeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Accounting_unitTable.ZipcodeColumn)
        End Function

        Public Function IsAddress1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Accounting_unitTable.Address1Column)
        End Function

        Public Function IsAddress2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Accounting_unitTable.Address2Column)
        End Function

        Public Function IsPhoneColumnNull() As Boolean
            Return Me.IsNull(Me.m_Accounting_unitTable.PhoneColumn)
        End Function

        Public Function IsBank_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Accounting_unitTable.Bank_nameColumn)
        End Function

        Public Function IsBranch_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Accounting_unitTable.Branch_nameColumn)
        End Function

        Public Function IsAccount_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Accounting_unitTable.Account_kbnColumn)
        End Function

        Public Function IsAccount_numberColumnNull() As Boolean
            Return Me.IsNull(Me.m_Accounting_unitTable.Account_numberColumn)
        End Function

        Public Function IsAccount_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Accounting_unitTable.Account_nameColumn)
        End Function

        Public Function IsSeqColumnNull() As Boolean
            Return Me.IsNull(Me.m_Accounting_unitTable.SeqColumn)
        End Function

        Public Function IsExpire_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Accounting_unitTable.Expire_dateColumn)
        End Function

        Public Function IsShort_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Accounting_unitTable.Short_nameColumn)
        End Function

        Public Function IsMedical_no_headerColumnNull() As Boolean
            Return Me.IsNull(Me.m_Accounting_unitTable.Medical_no_headerColumn)
        End Function

        Public Function IsSales_targetColumnNull() As Boolean
            Return Me.IsNull(Me.m_Accounting_unitTable.Sales_targetColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Accounting_unitTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Accounting_unitTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Accounting_unitTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Accounting_unitTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Accounting_unitTable.Update_user_idColumn)
        End Function

        ''' <summary>
        ''' A null state cannot be read through Data_state, which throws instead of falling back to
        ''' a default member, so this check must come first.
        ''' </summary>
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Accounting_unitTable.Data_stateColumn)
        End Function

        ''' <summary>
        ''' Each Set...ColumnNull subroutine stores System.Convert.DBNull, the DBNull.Value
        ''' singleton, through the same indexer as the setters, so the same change events fire. A
        ''' column with AllowDBNull set to False rejects the null with an exception.
        ''' </summary>
        Public Sub SetAccounting_unit_idColumnNull()
            Me(Me.m_Accounting_unitTable.Accounting_unit_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetAccounting_unit_nameColumnNull()
            Me(Me.m_Accounting_unitTable.Accounting_unit_nameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetRepresentative_positionColumnNull()
            Me(Me.m_Accounting_unitTable.Representative_positionColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetRepresentative_nameColumnNull()
            Me(Me.m_Accounting_unitTable.Representative_nameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetZipcodeColumnNull()
            Me(Me.m_Accounting_unitTable.ZipcodeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetAddress1ColumnNull()
            Me(Me.m_Accounting_unitTable.Address1Column) = System.Convert.DBNull
        End Sub

        Public Sub SetAddress2ColumnNull()
            Me(Me.m_Accounting_unitTable.Address2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetPhoneColumnNull()
            Me(Me.m_Accounting_unitTable.PhoneColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBank_nameColumnNull()
            Me(Me.m_Accounting_unitTable.Bank_nameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBranch_nameColumnNull()
            Me(Me.m_Accounting_unitTable.Branch_nameColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' After this call, reading Account_kbn throws until a value is assigned again.
        ''' </summary>
        Public Sub SetAccount_kbnColumnNull()
            Me(Me.m_Accounting_unitTable.Account_kbnColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetAccount_numberColumnNull()
            Me(Me.m_Accounting_unitTable.Account_numberColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetAccount_nameColumnNull()
            Me(Me.m_Accounting_unitTable.Account_nameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetSeqColumnNull()
            Me(Me.m_Accounting_unitTable.SeqColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Storing DBNull is the only way to record a missing date here. Passing Nothing to the
        ''' Date setter gives the minimum Date value, which would be stored as a real date.
        ''' </summary>
        Public Sub SetExpire_dateColumnNull()
            Me(Me.m_Accounting_unitTable.Expire_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetShort_nameColumnNull()
            Me(Me.m_Accounting_unitTable.Short_nameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMedical_no_headerColumnNull()
            Me(Me.m_Accounting_unitTable.Medical_no_headerColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' The Decimal setter cannot record a missing amount, because passing 0 stores zero. Only
        ''' this call leaves the field null.
        ''' </summary>
        Public Sub SetSales_targetColumnNull()
            Me(Me.m_Accounting_unitTable.Sales_targetColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_Accounting_unitTable.Base_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Accounting_unitTable.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Accounting_unitTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Accounting_unitTable.Update_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Accounting_unitTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' On a deleted row, this call and every other accessor in the class throws
        ''' DeletedRowInaccessibleException, because the indexer cannot read or write the current
        ''' values of a deleted row.
        ''' </summary>
        Public Sub SetData_stateColumnNull()
            Me(Me.m_Accounting_unitTable.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class

End Namespace
