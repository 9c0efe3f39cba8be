' Exposes a DataRow of a Patient_public_moneyTable through typed properties, one per column, each
' paired with an IsXColumnNull test and a SetXColumnNull writer. The constructor casts the owning
' table once and keeps it. Every property, test and writer goes through that cached table's
' DataColumn objects to index this row. Getters convert the boxed cell with CType, so any column
' left at DBNull must be checked before reading. Setters and null writers both write through the
' DataRow indexer and share its type conversion, change tracking and events. No property validates
' its value or compares one column with another.
Option Strict On
Option Explicit On

Imports FENDAZA.Common


Namespace Schema
'''<summary>
'''Patient_public_moneyRow
'''</summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Patient_public_moneyRow
    Inherits System.Data.DataRow
    ''' <summary>
    ''' Typed copy of the owning table kept for the life of the row; all accessors fetch their
    ''' DataColumn from it, which avoids recasting Table or looking columns up by name.
    ''' </summary>
    Private m_Patient_public_moneyTable As Patient_public_moneyTable

    ''' <summary>
    ''' Friend and built from a DataRowBuilder that only the table can supply, so a row of this type
    ''' exists only as a row created by a Patient_public_moneyTable.
    ''' </summary>
    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        ' Runs after MyBase.New has set Table; if the row's table is another type, the cast throws
        ' InvalidCastException and no row is produced.
        m_Patient_public_moneyTable = CType(Table, Patient_public_moneyTable)
    End Sub

    ' Patient_public_money_id プロパティ
    Public Property [Patient_public_money_id]() As Integer
        Get
            ' CType from the boxed cell throws on DBNull, so a new row whose id has not been
            ' filled cannot be read here; test IsPatient_public_money_idColumnNull first.
            Return CType(Me(m_Patient_public_moneyTable.Patient_public_money_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            ' The indexer converts the value to the column type, moves an Unchanged row to
            ' Modified and raises ColumnChanging and ColumnChanged, as every setter in this class
            ' does.
            Me(Me.m_Patient_public_moneyTable.Patient_public_money_idColumn) = value
        End Set
    End Property

    ' Patient_id プロパティ
    Public Property [Patient_id]() As Integer
        Get
            Return CType(Me(m_Patient_public_moneyTable.Patient_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Patient_public_moneyTable.Patient_idColumn) = value
        End Set
    End Property

    ' Public_seq プロパティ
    Public Property [Public_seq]() As Integer
        Get
            Return CType(Me(m_Patient_public_moneyTable.Public_seqColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Patient_public_moneyTable.Public_seqColumn) = value
        End Set
    End Property

    ' Public_no プロパティ
    Public Property [Public_no]() As String
        Get
            ' Public_no is kept as a String, so leading zeros such as "0012" survive. A DBNull
            ' cell still makes the conversion fail instead of returning Nothing.
            Return CType(Me(m_Patient_public_moneyTable.Public_noColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(Me.m_Patient_public_moneyTable.Public_noColumn) = value
        End Set
    End Property

    ' Payment プロパティ
    Public Property [Payment]() As String
        Get
            ' Payment is a String column, not a number; nothing here parses it, and a DBNull cell
            ' throws on read.
            Return CType(Me(m_Patient_public_moneyTable.PaymentColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(Me.m_Patient_public_moneyTable.PaymentColumn) = value
        End Set
    End Property

    ' Burden_no プロパティ
    Public Property [Burden_no]() As String
        Get
            Return CType(Me(m_Patient_public_moneyTable.Burden_noColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(Me.m_Patient_public_moneyTable.Burden_noColumn) = value
        End Set
    End Property

    ' Recipient_no プロパティ
    Public Property [Recipient_no]() As String
        Get
            Return CType(Me(m_Patient_public_moneyTable.Recipient_noColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(Me.m_Patient_public_moneyTable.Recipient_noColumn) = value
        End Set
    End Property

    ' Application_start_date プロパティ
    Public Property [Application_start_date]() As Date
        Get
            ' A missing start date is DBNull, and converting it to Date throws; check
            ' IsApplication_start_dateColumnNull when the date may be absent.
            Return CType(Me(m_Patient_public_moneyTable.Application_start_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            Me(Me.m_Patient_public_moneyTable.Application_start_dateColumn) = value
        End Set
    End Property

    ' Application_end_date プロパティ
    Public Property [Application_end_date]() As Date
        Get
            ' Read independently of Application_start_date; this class never compares the two, so
            ' an end before the start passes through unchanged.
            Return CType(Me(m_Patient_public_moneyTable.Application_end_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            Me(Me.m_Patient_public_moneyTable.Application_end_dateColumn) = value
        End Set
    End Property

    ' Check_date プロパティ
    Public Property [Check_date]() As Date
        Get
            ' Same DBNull rule as the other dates; Check_date has no link to the application dates
            ' in this class.
            Return CType(Me(m_Patient_public_moneyTable.Check_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            Me(Me.m_Patient_public_moneyTable.Check_dateColumn) = value
        End Set
    End Property

    ' Time_limit プロパティ
    Public Property [Time_limit]() As String
        Get
            ' Time_limit is read as a String, so its content is returned exactly as stored, with
            ' no date parsing.
            Return CType(Me(m_Patient_public_moneyTable.Time_limitColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(Me.m_Patient_public_moneyTable.Time_limitColumn) = value
        End Set
    End Property

    ' Public_disp_no プロパティ
    Public Property [Public_disp_no]() As Integer
        Get
            ' Integer read of Public_disp_no; DBNull throws, and no range or uniqueness among rows
            ' is checked here.
            Return CType(Me(m_Patient_public_moneyTable.Public_disp_noColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Patient_public_moneyTable.Public_disp_noColumn) = value
        End Set
    End Property

    ' Rate プロパティ
    Public Property [Rate]() As Integer
        Get
            ' Rate comes back as an Integer, so a stored 30 returns 30 with no fractional part;
            ' DBNull throws as for the other integers.
            Return CType(Me(m_Patient_public_moneyTable.RateColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Patient_public_moneyTable.RateColumn) = value
        End Set
    End Property

    ' Upper_amount プロパティ
    Public Property [Upper_amount]() As Integer
        Get
            ' Upper_amount and Upper_burden_amount are separate columns with different types; this
            ' one is read as Integer.
            Return CType(Me(m_Patient_public_moneyTable.Upper_amountColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Patient_public_moneyTable.Upper_amountColumn) = value
        End Set
    End Property

    ' Low_income プロパティ
    Public Property [Low_income]() As Integer
        Get
            ' Low_income is read as an Integer; any meaning given to particular values is not
            ' checked in this class.
            Return CType(Me(m_Patient_public_moneyTable.Low_incomeColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Patient_public_moneyTable.Low_incomeColumn) = value
        End Set
    End Property

    ' Upper_burden_amount プロパティ
    Public Property [Upper_burden_amount]() As Decimal
        Get
            ' The one Decimal column: a stored 1500.50 returns 1500.50 with its fraction intact,
            ' where the Integer columns hold whole numbers only.
            Return CType(Me(m_Patient_public_moneyTable.Upper_burden_amountColumn), Decimal)
        End Get
        Set(ByVal Value As Decimal)
            ' The Decimal is passed to the indexer as is; the column's own type decides whether it
            ' is stored exactly or converted.
            Me(Me.m_Patient_public_moneyTable.Upper_burden_amountColumn) = value
        End Set
    End Property

    ' Delete_kbn プロパティ
    Public Property [Delete_kbn]() As String
        Get
            ' Delete_kbn is a plain String; the row does not restrict which values it may hold,
            ' and DBNull throws on read.
            Return CType(Me(m_Patient_public_moneyTable.Delete_kbnColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(Me.m_Patient_public_moneyTable.Delete_kbnColumn) = value
        End Set
    End Property

    ' Base_id プロパティ
    Public Property [Base_id]() As Integer
        Get
            Return CType(Me(m_Patient_public_moneyTable.Base_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Patient_public_moneyTable.Base_idColumn) = value
        End Set
    End Property

    ' Create_date プロパティ
    Public Property [Create_date]() As Date
        Get
            Return CType(Me(m_Patient_public_moneyTable.Create_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            Me(Me.m_Patient_public_moneyTable.Create_dateColumn) = value
        End Set
    End Property

    ' Create_user_id プロパティ
    Public Property [Create_user_id]() As Integer
        Get
            Return CType(Me(m_Patient_public_moneyTable.Create_user_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Patient_public_moneyTable.Create_user_idColumn) = value
        End Set
    End Property

    ' Update_date プロパティ
    Public Property [Update_date]() As Date
        Get
            Return CType(Me(m_Patient_public_moneyTable.Update_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            Me(Me.m_Patient_public_moneyTable.Update_dateColumn) = value
        End Set
    End Property

    ' Update_user_id プロパティ
    Public Property [Update_user_id]() As Integer
        Get
            Return CType(Me(m_Patient_public_moneyTable.Update_user_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Patient_public_moneyTable.Update_user_idColumn) = value
        End Set
    End Property

    ' Data_state プロパティ
    Public Property [Data_state]() As Enums.DataState
        Get
            ' CType maps the stored value onto Enums.DataState without checking that it names a
            ' defined member; DBNull throws.
            Return CType(Me(m_Patient_public_moneyTable.Data_stateColumn), Enums.DataState)
        End Get
        Set(ByVal Value As Enums.DataState)
            ' The enum value goes to the indexer, which converts it to the Data_state column's
            ' type before storing.
            Me(Me.m_Patient_public_moneyTable.Data_stateColumn) = value
        End Set
    End Property

    ' Patient_public_money_idがNULLかの判定
    Public Function IsPatient_public_money_idColumnNull() As Boolean
        ' DataRow.IsNull for the id column: True while the cell is DBNull, which is the case to
        ' guard before reading Patient_public_money_id.
        Return IsNull(Me.m_Patient_public_moneyTable.Patient_public_money_idColumn)
    End Function

    ' Patient_idがNULLかの判定
    Public Function IsPatient_idColumnNull() As Boolean
        Return IsNull(Me.m_Patient_public_moneyTable.Patient_idColumn)
    End Function

    ' Public_seqがNULLかの判定
    Public Function IsPublic_seqColumnNull() As Boolean
        Return IsNull(Me.m_Patient_public_moneyTable.Public_seqColumn)
    End Function

    ' Public_noがNULLかの判定
    Public Function IsPublic_noColumnNull() As Boolean
        Return IsNull(Me.m_Patient_public_moneyTable.Public_noColumn)
    End Function

    ' Paymentがnullかの判定
    Public Function IsPaymentColumnNull() As Boolean
        ' Only DBNull counts as null; an empty Payment string returns False here.
        Return IsNull(Me.m_Patient_public_moneyTable.PaymentColumn)
    End Function

    ' Burden_noがNULLかの判定
    Public Function IsBurden_noColumnNull() As Boolean
        Return IsNull(Me.m_Patient_public_moneyTable.Burden_noColumn)
    End Function

    ' Recipient_noがNULLかの判定
    Public Function IsRecipient_noColumnNull() As Boolean
        Return IsNull(Me.m_Patient_public_moneyTable.Recipient_noColumn)
    End Function

    ' Application_start_dateがNULLかの判定
    Public Function IsApplication_start_dateColumnNull() As Boolean
        ' Use before reading Application_start_date: True means the getter would throw.
        Return IsNull(Me.m_Patient_public_moneyTable.Application_start_dateColumn)
    End Function

    ' Application_end_dateがNULLかの判定
    Public Function IsApplication_end_dateColumnNull() As Boolean
        ' Use before reading Application_end_date; a row may have a start date and a null end
        ' date, since each is tested on its own.
        Return IsNull(Me.m_Patient_public_moneyTable.Application_end_dateColumn)
    End Function

    ' Check_dateがNULLかの判定
    Public Function IsCheck_dateColumnNull() As Boolean
        Return IsNull(Me.m_Patient_public_moneyTable.Check_dateColumn)
    End Function

    ' Time_limitがNULLかの判定
    Public Function IsTime_limitColumnNull() As Boolean
        Return IsNull(Me.m_Patient_public_moneyTable.Time_limitColumn)
    End Function

    ' Public_disp_noがNULLかの判定
    Public Function IsPublic_disp_noColumnNull() As Boolean
        Return IsNull(Me.m_Patient_public_moneyTable.Public_disp_noColumn)
    End Function

    ' RateがNULLかの判定
    Public Function IsRateColumnNull() As Boolean
        Return IsNull(Me.m_Patient_public_moneyTable.RateColumn)
    End Function

    ' Upper_amountがNULLかの判定
    Public Function IsUpper_amountColumnNull() As Boolean
        Return IsNull(Me.m_Patient_public_moneyTable.Upper_amountColumn)
    End Function

    ' Low_incomeがNULLかの判定
    Public Function IsLow_incomeColumnNull() As Boolean
        Return IsNull(Me.m_Patient_public_moneyTable.Low_incomeColumn)
    End Function

    ' Upper_burden_amountがNULLかの判定
    Public Function IsUpper_burden_amountColumnNull() As Boolean
        ' Guards the Decimal getter; a stored 0 is a value and returns False, only DBNull returns
        ' True.
        Return IsNull(Me.m_Patient_public_moneyTable.Upper_burden_amountColumn)
    End Function

    ' Delete_kbnがNULLかの判定
    Public Function IsDelete_kbnColumnNull() As Boolean
        Return IsNull(Me.m_Patient_public_moneyTable.Delete_kbnColumn)
    End Function

    ' Base_idがNULLかの判定
    Public Function IsBase_idColumnNull() As Boolean
        Return IsNull(Me.m_Patient_public_moneyTable.Base_idColumn)
    End Function

    ' Create_dateがNULLかの判定
    Public Function IsCreate_dateColumnNull() As Boolean
        Return IsNull(Me.m_Patient_public_moneyTable.Create_dateColumn)
    End Function

    ' Create_user_idがNULLかの判定
    Public Function IsCreate_user_idColumnNull() As Boolean
        Return IsNull(Me.m_Patient_public_moneyTable.Create_user_idColumn)
    End Function

    ' Update_dateがNULLかの判定
    Public Function IsUpdate_dateColumnNull() As Boolean
        Return IsNull(Me.m_Patient_public_moneyTable.Update_dateColumn)
    End Function

    ' Update_user_idがNULLかの判定
    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return IsNull(Me.m_Patient_public_moneyTable.Update_user_idColumn)
    End Function

    ' Data_stateがNULLかの判定
    Public Function IsData_stateColumnNull() As Boolean
        Return IsNull(Me.m_Patient_public_moneyTable.Data_stateColumn)
    End Function

    ' Patient_public_money_idをNULLに設定
    Public Sub SetPatient_public_money_idColumnNull()
        ' Writes DBNull.Value through the indexer, so change tracking and events apply exactly as
        ' for a setter; a column that disallows nulls throws NoNullAllowedException here.
        Me(Me.m_Patient_public_moneyTable.Patient_public_money_idColumn) = System.Convert.DBNull
    End Sub

    ' Patient_idをNULLに設定
    Public Sub SetPatient_idColumnNull()
        Me(Me.m_Patient_public_moneyTable.Patient_idColumn) = System.Convert.DBNull
    End Sub

    ' Public_seqをNULLに設定
    Public Sub SetPublic_seqColumnNull()
        Me(Me.m_Patient_public_moneyTable.Public_seqColumn) = System.Convert.DBNull
    End Sub

    ' Public_noをNULLに設定
    Public Sub SetPublic_noColumnNull()
        Me(Me.m_Patient_public_moneyTable.Public_noColumn) = System.Convert.DBNull
    End Sub

    ' Paymentをnullに設定
    Public Sub SetPaymentColumnNull()
        ' After this call IsPaymentColumnNull returns True and the Payment getter throws until a
        ' string is assigned again.
        Me(Me.m_Patient_public_moneyTable.PaymentColumn) = System.Convert.DBNull
    End Sub

    ' Burden_noをNULLに設定
    Public Sub SetBurden_noColumnNull()
        Me(Me.m_Patient_public_moneyTable.Burden_noColumn) = System.Convert.DBNull
    End Sub

    ' Recipient_noをNULLに設定
    Public Sub SetRecipient_noColumnNull()
        Me(Me.m_Patient_public_moneyTable.Recipient_noColumn) = System.Convert.DBNull
    End Sub

    ' Application_start_dateをNULLに設定
    Public Sub SetApplication_start_dateColumnNull()
        ' Clears only the start date; Application_end_date keeps whatever it held.
        Me(Me.m_Patient_public_moneyTable.Application_start_dateColumn) = System.Convert.DBNull
    End Sub

    ' Application_end_dateをNULLに設定
    Public Sub SetApplication_end_dateColumnNull()
        ' Clears only the end date; the start date is left as it was.
        Me(Me.m_Patient_public_moneyTable.Application_end_dateColumn) = System.Convert.DBNull
    End Sub

    ' Check_dateをNULLに設定
    Public Sub SetCheck_dateColumnNull()
        Me(Me.m_Patient_public_moneyTable.Check_dateColumn) = System.Convert.DBNull
    End Sub

    ' Time_limitをNULLに設定
    Public Sub SetTime_limitColumnNull()
        Me(Me.m_Patient_public_moneyTable.Time_limitColumn) = System.Convert.DBNull
    End Sub

    ' Public_disp_noをNULLに設定
    Public Sub SetPublic_disp_noColumnNull()
        Me(Me.m_Patient_public_moneyTable.Public_disp_noColumn) = System.Convert.DBNull
    End Sub

    ' RateをNULLに設定
    Public Sub SetRateColumnNull()
        Me(Me.m_Patient_public_moneyTable.RateColumn) = System.Convert.DBNull
    End Sub

    ' Upper_amountをNULLに設定
    Public Sub SetUpper_amountColumnNull()
        Me(Me.m_Patient_public_moneyTable.Upper_amountColumn) = System.Convert.DBNull
    End Sub

    ' Low_incomeをNULLに設定
    Public Sub SetLow_incomeColumnNull()
        Me(Me.m_Patient_public_moneyTable.Low_incomeColumn) = System.Convert.DBNull
    End Sub

    ' Upper_burden_amountをNULLに設定
    Public Sub SetUpper_burden_amountColumnNull()
        ' Sets the Decimal column to DBNull rather than 0, so IsUpper_burden_amountColumnNull can
        ' tell "no amount" apart from a zero amount.
        Me(Me.m_Patient_public_moneyTable.Upper_burden_amountColumn) = System.Convert.DBNull
    End Sub

    ' Delete_kbnをNULLに設定
    Public Sub SetDelete_kbnColumnNull()
        ' Sets Delete_kbn to DBNull; afterwards IsDelete_kbnColumnNull returns True.
        Me(Me.m_Patient_public_moneyTable.Delete_kbnColumn) = System.Convert.DBNull
    End Sub

    ' Base_idをNULLに設定
    Public Sub SetBase_idColumnNull()
        Me(Me.m_Patient_public_moneyTable.Base_idColumn) = System.Convert.DBNull
    End Sub

    ' Create_dateをNULLに設定
    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Patient_public_moneyTable.Create_dateColumn) = System.Convert.DBNull
    End Sub

    ' Create_user_idをNULLに設定
    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Patient_public_moneyTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub

    ' Update_dateをNULLに設定
    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Patient_public_moneyTable.Update_dateColumn) = System.Convert.DBNull
    End Sub

    ' Update_user_idをNULLに設定
    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Patient_public_moneyTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub

    ' Data_stateをNULLに設定
    Public Sub SetData_stateColumnNull()
        ' Clears Data_state to DBNull; reading Data_state then throws until a value is set again.
        Me(Me.m_Patient_public_moneyTable.Data_stateColumn) = System.Convert.DBNull
    End Sub

End Class
End Namespace
