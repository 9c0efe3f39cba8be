' Gives typed access to one row of the Account_card table: the constructor caches the owning
' Account_cardTable, and every accessor indexes the row through the DataColumn objects held by
' that table instead of looking columns up by name. Each property getter converts the stored
' object with CType, so reading a column that holds DBNull throws InvalidCastException. Callers
' therefore pair each getter with its matching Is…ColumnNull check, and use Set…ColumnNull rather
' than a property setter to clear a value.
Option Strict Off
Option Explicit On

Namespace Schema

'''<summary>
'''Represents strongly named DataRow class.
'''</summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Account_cardRow
    Inherits Global.System.Data.DataRow

    ''' <summary>
    ''' Cached typed owner, fixed for the row's lifetime; all accessors below read their column
    ''' objects from it, so it must be set before any property is touched.
    ''' </summary>
    Private m_Account_cardTable As Account_cardTable

    Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
        MyBase.New(rb)
        ' Me.Table is only available after the base constructor has run, so this cast must follow
        ' MyBase.New; it fails with InvalidCastException if the builder belongs to a table that is
        ' not an Account_cardTable.
        Me.m_Account_cardTable = CType(Me.Table, Account_cardTable)
    End Sub


    Public Property Account_card_id() As Integer
        Get
            ' A DBNull value cannot be converted to Integer, so this throws for a null cell; call
            ' IsAccount_card_idColumnNull first when the column may be empty.
            Return CType(Me(Me.m_Account_cardTable.Account_card_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            ' Writing through the DataRow indexer applies the column's type conversion and
            ' constraints and raises the table's column and row change events; inside BeginEdit
            ' the value goes to the proposed version.
            Me(Me.m_Account_cardTable.Account_card_idColumn) = value
        End Set
    End Property

    Public Property Account_id() As Integer
        Get
            Return CType(Me(Me.m_Account_cardTable.Account_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_cardTable.Account_idColumn) = value
        End Set
    End Property

    Public Property Pay_date() As Date
        Get
            ' Same null rule as the integer getters: a DBNull cell makes the Date conversion
            ' throw, so check IsPay_dateColumnNull before reading.
            Return CType(Me(Me.m_Account_cardTable.Pay_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Account_cardTable.Pay_dateColumn) = value
        End Set
    End Property

    Public Property Card_category_id() As Integer
        Get
            Return CType(Me(Me.m_Account_cardTable.Card_category_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_cardTable.Card_category_idColumn) = value
        End Set
    End Property

    Public Property Payment_type_id() As Integer
        Get
            Return CType(Me(Me.m_Account_cardTable.Payment_type_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_cardTable.Payment_type_idColumn) = value
        End Set
    End Property

    Public Property Amount_card() As Decimal
        Get
            ' Decimal keeps the amount exact; a null cell still throws here rather than returning
            ' zero.
            Return CType(Me(Me.m_Account_cardTable.Amount_cardColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_Account_cardTable.Amount_cardColumn) = value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return CType(Me(Me.m_Account_cardTable.Base_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_cardTable.Base_idColumn) = value
        End Set
    End Property

    Public Property Create_date() As Date
        Get
            ' Create_date and Update_date follow the same pattern, and neither getter nor setter
            ' fills them in automatically.
            Return CType(Me(Me.m_Account_cardTable.Create_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Account_cardTable.Create_dateColumn) = value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_Account_cardTable.Create_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_cardTable.Create_user_idColumn) = value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_Account_cardTable.Update_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Account_cardTable.Update_dateColumn) = value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_Account_cardTable.Update_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_cardTable.Update_user_idColumn) = value
        End Set
    End Property

    Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
        Get
            ' CType converts the stored object to the DataState enum; an integer such as 2 becomes
            ' the member with underlying value 2 even if no such member is declared, and DBNull
            ' throws.
            Return CType(Me(Me.m_Account_cardTable.Data_stateColumn), Global.FENDAZA.Common.Enums.DataState)
        End Get
        Set(ByVal value As Global.FENDAZA.Common.Enums.DataState)
            ' The boxed enum is handed to the indexer as is; the column's DataType decides how it
            ' is stored.
            Me(Me.m_Account_cardTable.Data_stateColumn) = value
        End Set
    End Property

    Public Function IsAccount_card_idColumnNull() As Boolean
        ' True when the cell holds DBNull; this is the guard callers need before the matching
        ' property getter, since the getters never return a default.
        Return Me.IsNull(Me.m_Account_cardTable.Account_card_idColumn)
    End Function

    Public Function IsAccount_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_cardTable.Account_idColumn)
    End Function

    Public Function IsPay_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_cardTable.Pay_dateColumn)
    End Function

    Public Function IsCard_category_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_cardTable.Card_category_idColumn)
    End Function

    Public Function IsPayment_type_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_cardTable.Payment_type_idColumn)
    End Function

    Public Function IsAmount_cardColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_cardTable.Amount_cardColumn)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_cardTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_cardTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_cardTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_cardTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_cardTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        ' Data_state follows the same rule as every other column: a null state must be detected
        ' here before its enum getter is read.
        Return Me.IsNull(Me.m_Account_cardTable.Data_stateColumn)
    End Function

    Public Sub SetAccount_card_idColumnNull()
        ' Convert.DBNull is the same object as DBNull.Value; the assignment raises
        ' NoNullAllowedException if the column's AllowDBNull is False.
        Me(Me.m_Account_cardTable.Account_card_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetAccount_idColumnNull()
        Me(Me.m_Account_cardTable.Account_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetPay_dateColumnNull()
        Me(Me.m_Account_cardTable.Pay_dateColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetCard_category_idColumnNull()
        Me(Me.m_Account_cardTable.Card_category_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetPayment_type_idColumnNull()
        Me(Me.m_Account_cardTable.Payment_type_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetAmount_cardColumnNull()
        Me(Me.m_Account_cardTable.Amount_cardColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetBase_idColumnNull()
        Me(Me.m_Account_cardTable.Base_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Account_cardTable.Create_dateColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Account_cardTable.Create_user_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Account_cardTable.Update_dateColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Account_cardTable.Update_user_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetData_stateColumnNull()
        ' Clearing the state stores DBNull, after which the Data_state getter throws until a value
        ' is assigned again.
        Me(Me.m_Account_cardTable.Data_stateColumn) = Global.System.Convert.DBNull
    End Sub
End Class

End Namespace
