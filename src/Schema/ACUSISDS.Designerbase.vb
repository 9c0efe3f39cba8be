' Defines a typed DataTable with twelve typed columns, whose rows are Account_cardRow objects. The
' parameterless constructor names the table and builds every column through InitClass. Clone goes
' through CreateInstance and then InitVars, which points the column fields at the clone's columns
' by name. The constructor that takes a table copies only table-level settings; it neither adds
' columns nor sets the column fields. NewRow produces Account_cardRow instances through
' NewRowFromBuilder, which is why the casts in Item, NewAccount_cardRow and AddAccount_cardRow
' hold.
Namespace Schema
''' <summary>
''' Makes the debugger step over every member of this class instead of stopping inside it.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()>
Public Class Account_cardTable
    Inherits DataTable
    Implements System.Collections.IEnumerable

    'パラメータID用フィールド
    Private m_Account_card_idColumn As DataColumn
    ''' <summary>
    ''' These fields belong to this instance; its InitClass or InitVars assigns them. The
    ''' accessors below return this table's columns.
    ''' </summary>
    Private m_Account_idColumn As DataColumn
    Private m_Pay_dateColumn As DataColumn
    Private m_Card_category_idColumn As DataColumn
    Private m_Payment_type_idColumn As DataColumn
    Private m_Amount_cardColumn As DataColumn
    Private m_Base_idColumn As DataColumn


    ''' <summary>
    ''' These four columns, and Data_state, are created with AllowDBNull False in InitClass.
    ''' </summary>
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn

    Private m_Data_stateColumn As DataColumn

    '上記パラメータのアクセッサ


    ''' <summary>
    ''' テーブルオブジェクト
    ''' </summary>
    Friend Sub New()
        ' Gives every instance made this way the fixed name "Account_cardTable", whatever name the
        ' DataSet uses.
        MyBase.New("Account_cardTable")
        ' InitClass is the only place here that creates the columns; until it runs, the column
        ' fields are Nothing and Columns is empty.
        Me.InitClass()
    End Sub

    Friend Sub New(ByVal table As System.Data.DataTable)
        MyBase.New(table.TableName)
        ' Reads table.DataSet without a check, so the source table must belong to a DataSet.
        ' CaseSensitive is copied only when it differs from the DataSet's, so that otherwise this
        ' table keeps the DataSet's value.
        If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
            Me.CaseSensitive = table.CaseSensitive
        End If

        ' Locales are compared by their string names, and the locale is copied only when it
        ' differs, like CaseSensitive above.
        If (table.Locale.ToString() <> table.DataSet.Locale.ToString()) Then
            Me.Locale = table.Locale
        End If

        ' The namespace is copied only when the source overrides the DataSet's namespace.
        If (table.Namespace <> table.DataSet.Namespace) Then
            Me.Namespace = table.Namespace
        End If

        ' These three settings are copied without any comparison.
        Me.Prefix = table.Prefix
        Me.MinimumCapacity = table.MinimumCapacity
        Me.DisplayExpression = table.DisplayExpression
    End Sub

    ''' <summary>
    ''' Hidden from property grids by Browsable(False); it returns the number of rows in Rows,
    ''' including any rows marked Deleted.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> Public ReadOnly Property Count() As Integer
        Get
            Return Me.Rows.Count
        End Get
    End Property

    ''' <summary>
    ''' An out-of-range index throws from Rows. The cast holds for rows made by NewRowFromBuilder.
    ''' </summary>
    Public Default ReadOnly Property Item(ByVal index As Integer) As Account_cardRow
        Get
            Return CType(Me.Rows(index), Account_cardRow)
        End Get
    End Property

    

    ''' <summary>
    ''' Each accessor returns the field that InitClass or InitVars assigned, so it is Nothing if
    ''' neither has run.
    ''' </summary>
    Friend ReadOnly Property Account_card_idColumn() As DataColumn
        Get
            Return m_Account_card_idColumn
        End Get
    End Property

    Friend ReadOnly Property Account_idColumn() As DataColumn
        Get
            Return m_Account_idColumn
        End Get
    End Property

    Friend ReadOnly Property Pay_dateColumn() As DataColumn
        Get
            Return m_Pay_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Card_category_idColumn() As DataColumn
        Get
            Return m_Card_category_idColumn
        End Get
    End Property

    Friend ReadOnly Property Payment_type_idColumn() As DataColumn
        Get
            Return m_Payment_type_idColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_cardColumn() As DataColumn
        Get
            Return m_Amount_cardColumn
        End Get
    End Property

    Friend ReadOnly Property Base_idColumn() As DataColumn
        Get
            Return m_Base_idColumn
        End Get
    End Property

    Friend ReadOnly Property Create_dateColumn() As DataColumn
        Get
            Return m_Create_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Create_user_idColumn() As DataColumn
        Get
            Return m_Create_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Update_dateColumn() As DataColumn
        Get
            Return m_Update_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Update_user_idColumn() As DataColumn
        Get
            Return m_Update_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Data_stateColumn() As DataColumn
        Get
            Return m_Data_stateColumn
        End Get
    End Property

    ''' <summary>
    ''' Rows.Add throws if the row already belongs to this or another table, or if a non-null column
    ''' holds DBNull.
    ''' </summary>
    Public Overloads Sub AddAccount_cardRow(ByVal row As Account_cardRow)
        Me.Rows.Add(row)
    End Sub

    Public Overloads Function FindByPrimaryKey(ByVal account_card_id As Int32) As Account_cardRow
        ' Wraps the single key value in an array. Rows.Find needs PrimaryKey to be set on this
        ' table, and InitClass here sets none.
        Return CType(Me.Rows.Find(New Object() {account_card_id}), Account_cardRow)
    End Function

    Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        ' Enumerates the DataRow objects in Rows, so a For Each over the table yields the rows
        ' directly.
        Return Me.Rows.GetEnumerator()
    End Function

    Public Overrides Function Clone() As DataTable
        ' MyBase.Clone creates the copy through CreateInstance. InitVars then points the clone's
        ' fields at its columns by name.
        Dim cln As Account_cardTable = CType(MyBase.Clone(), Account_cardTable)
        cln.InitVars()
        Return cln
    End Function

    Protected Overrides Function CreateInstance() As DataTable
        ' DataTable's cloning machinery calls this to get an instance of the derived type rather
        ' than a plain DataTable.
        Return New Account_cardTable()
    End Function

    Friend Sub InitVars()
        ' Looks each column up by name, so a name changed in InitClass must be changed here too. A
        ' name that is not found leaves its field Nothing.
        m_Account_card_idColumn = Me.Columns("Account_card_id")
        m_Account_idColumn = Me.Columns("Account_id")
        m_Pay_dateColumn = Me.Columns("Pay_date")
        m_Card_category_idColumn = Me.Columns("Card_category_id")
        m_Payment_type_idColumn = Me.Columns("Payment_type_id")
        m_Amount_cardColumn = Me.Columns("Amount_card")
        m_Base_idColumn = Me.Columns("Base_id")
        m_Create_dateColumn = Me.Columns("Create_date")
        m_Create_user_idColumn = Me.Columns("Create_user_id")
        m_Update_dateColumn = Me.Columns("Update_date")
        m_Update_user_idColumn = Me.Columns("Update_user_id")
        m_Data_stateColumn = Me.Columns("Data_state")

    End Sub

    Friend Sub InitClass()
        ' MappingType.Element writes the column as an XML element. Account_card_id is the value
        ' FindByPrimaryKey searches on.
        m_Account_card_idColumn = New DataColumn("Account_card_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Account_card_idColumn)
        ' A row reaching Rows.Add with DBNull here makes the add fail with NoNullAllowedException.
        m_Account_card_idColumn.AllowDBNull = False
        m_Account_card_idColumn.Caption = "Account_card_id"


        m_Account_idColumn = New DataColumn("Account_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Account_idColumn)
        ' This column and the next five may hold DBNull, so reads through a typed row must allow
        ' for missing values.
        m_Account_idColumn.AllowDBNull = True
        m_Account_idColumn.Caption = "Account_id"


        m_Pay_dateColumn = New DataColumn("Pay_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Pay_dateColumn)
        m_Pay_dateColumn.AllowDBNull = True
        m_Pay_dateColumn.Caption = "Pay_date"


        m_Card_category_idColumn = New DataColumn("Card_category_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Card_category_idColumn)
        m_Card_category_idColumn.AllowDBNull = True
        m_Card_category_idColumn.Caption = "Card_category_id"


        m_Payment_type_idColumn = New DataColumn("Payment_type_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Payment_type_idColumn)
        m_Payment_type_idColumn.AllowDBNull = True
        m_Payment_type_idColumn.Caption = "Payment_type_id"


        ' Decimal keeps the amount exact, without binary floating-point rounding.
        m_Amount_cardColumn = New DataColumn("Amount_card", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Amount_cardColumn)
        m_Amount_cardColumn.AllowDBNull = True
        m_Amount_cardColumn.Caption = "Amount_card"

        m_Base_idColumn = New DataColumn("Base_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Base_idColumn)
        m_Base_idColumn.AllowDBNull = True
        m_Base_idColumn.Caption = "Base_id"


        m_Create_dateColumn = New DataColumn("Create_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Create_dateColumn)
        ' No DefaultValue is set, so a new row holds DBNull here until a value is assigned.
        m_Create_dateColumn.AllowDBNull = False
        m_Create_dateColumn.Caption = "Create_date"


        m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Create_user_idColumn)
        m_Create_user_idColumn.AllowDBNull = False
        m_Create_user_idColumn.Caption = "Create_user_id"


        m_Update_dateColumn = New DataColumn("Update_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Update_dateColumn)
        m_Update_dateColumn.AllowDBNull = False
        m_Update_dateColumn.Caption = "Update_date"


        m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Update_user_idColumn)
        m_Update_user_idColumn.AllowDBNull = False
        m_Update_user_idColumn.Caption = "Update_user_id"


        ' Typed by the DataState enum, so the stored values are of that enum type rather than
        ' plain integers.
        m_Data_stateColumn = New DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(m_Data_stateColumn)
        m_Data_stateColumn.AllowDBNull = False
        m_Data_stateColumn.Caption = "Data_state"

    End Sub

    Public Function NewAccount_cardRow() As Account_cardRow
        ' The new row is detached: it is not in Rows until AddAccount_cardRow or Rows.Add is
        ' called.
        Return CType(Me.NewRow(), Account_cardRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        ' DataTable calls this for every new row, which makes every row in this table an
        ' Account_cardRow.
        Return New Account_cardRow(builder)
    End Function


    Protected Overrides Function GetRowType() As System.Type
        ' Tells DataTable which row type to use when it builds arrays of rows.
        Return GetType(Account_cardRow)
    End Function

    Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
        ' Each of these four overrides only forwards to the base, so the row events still fire
        ' unchanged.
        MyBase.OnRowChanged(e)
    End Sub

    Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
        MyBase.OnRowChanging(e)
    End Sub

    Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
        MyBase.OnRowDeleted(e)
    End Sub

    Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
        MyBase.OnRowDeleting(e)
    End Sub

    Public Sub RemoveAccount_cardRow(ByVal row As Account_cardRow)
        ' Remove takes the row out of Rows entirely, so unlike Delete it leaves no Deleted row
        ' behind for a later update to act on.
        Me.Rows.Remove(row)
    End Sub

    Public Overloads Function AddAccount_cardRow() As Account_cardRow
        Dim rowAccount_cardRow As Account_cardRow = CType(Me.NewRow(), Account_cardRow)
        ' The array has one item, so only the first column, Account_card_id, is set: to 0 on every
        ' row made this way. The other columns keep their new-row values.
        rowAccount_cardRow.ItemArray = New Object() {0}
        Me.Rows.Add(rowAccount_cardRow)
        Return rowAccount_cardRow
    End Function

End Class
End Namespace
