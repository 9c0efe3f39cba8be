' Defines a typed DataTable with twelve fixed columns, whose rows come back as
' Account_insurance_cardRow instead of plain DataRow. The parameterless constructor builds the
' columns in InitClass and stores each DataColumn in a private field, which the Friend column
' properties expose to the row class. Clone and any code that receives a table built elsewhere
' must call InitVars, which finds the same columns again by name. Adding, finding, removing and
' enumerating rows all pass straight through to the base Rows collection, with a cast to the row
' type.
Option Explicit On
Option Infer Off
Option Strict On
Imports System.Data

Namespace Schema

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Account_insurance_cardTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' These fields cache the table's columns so that rows can read values without looking up a
        ''' name each time. InitClass sets them when it creates the columns, and InitVars sets them
        ''' from columns that already exist; until one of the two runs they stay Nothing.
        ''' </summary>
        Private m_Account_insurance_card_idColumn As DataColumn
        Private m_Account_insurance_idColumn As DataColumn
        Private m_Pay_dateColumn As DataColumn
        Private m_Card_category_idColumn As DataColumn
        Private m_Payment_type_idColumn As DataColumn
        Private m_Amount_cardColumn As DataColumn
        Private m_Base_idColumn As DataColumn
        Private m_Create_dateColumn As DataColumn
        Private m_Create_user_idColumn As DataColumn
        Private m_Update_dateColumn As DataColumn
        Private m_Update_user_idColumn As DataColumn
        Private m_Data_stateColumn As DataColumn

        ''' <summary>
        ''' The table name is fixed and InitClass runs at once, so every table made this way has all
        ''' twelve columns before it is used.
        ''' </summary>
        Friend Sub New()
            MyBase.New("Account_insurance_cardTable")
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Copies only table-level settings from an existing table and builds no columns, and
        ''' InitClass is not called here. The column fields stay Nothing until InitVars runs after
        ''' the columns have been added. The source table must belong to a DataSet, because the
        ''' checks below read table.DataSet.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            ' Case sensitivity, locale and namespace are copied only when the source table
            ' overrides its DataSet's value. A setting left equal to the DataSet's value is not
            ' set here.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        ''' <summary>
        ''' Browsable(False) keeps this shortcut out of designer property grids, since it only
        ''' repeats Rows.Count.
        ''' </summary>
        <System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' The cast always succeeds because NewRowFromBuilder creates every row, so each one is an
        ''' Account_insurance_cardRow; an index outside the range of Rows throws.
        ''' </summary>
        Public Default ReadOnly Property Item(ByVal index As Integer) As Account_insurance_cardRow
            Get
                Return CType(Me.Rows(index), Account_insurance_cardRow)
            End Get
        End Property

        Friend ReadOnly Property Account_insurance_card_idColumn() As DataColumn
            Get
                Return m_Account_insurance_card_idColumn
            End Get
        End Property

        Friend ReadOnly Property Account_insurance_idColumn() As DataColumn
            Get
                Return m_Account_insurance_idColumn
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

        Public Sub AddAccount_insurance_cardRow(ByVal row As Account_insurance_cardRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Wraps the single id in an object array because Rows.Find takes one value per key column.
        ''' It returns Nothing when no row matches. It works only after the table's PrimaryKey has
        ''' been set to the id column, and InitClass sets no key.
        ''' </summary>
        Public Function FindByPrimaryKey(ByVal account_insurance_card_id As Integer) As Account_insurance_cardRow
            Return CType(Me.Rows.Find(New Object() {account_insurance_card_id}), Account_insurance_cardRow)
        End Function

        ''' <summary>
        ''' Enumerates Rows directly, so the loop variable is typed Object. Rows that were deleted
        ''' but not yet accepted are still included.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' The base Clone copies the schema into a fresh instance from CreateInstance. InitVars
        ''' then points the column fields at the columns the clone actually holds, so that its rows
        ''' do not read through columns that belong to another table.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As Account_insurance_cardTable = CType(MyBase.Clone, Account_insurance_cardTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' DataTable calls this when it copies itself, so the copy is of this typed class and not a
        ''' plain DataTable.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New Account_insurance_cardTable
        End Function

        ''' <summary>
        ''' Looks columns up by name, so a column that is missing or renamed leaves its field set to
        ''' Nothing and no error is raised here.
        ''' </summary>
        Friend Sub InitVars()
            m_Account_insurance_card_idColumn = MyBase.Columns("Account_insurance_card_id")
            m_Account_insurance_idColumn = MyBase.Columns("Account_insurance_id")
            m_Pay_dateColumn = MyBase.Columns("Pay_date")
            m_Card_category_idColumn = MyBase.Columns("Card_category_id")
            m_Payment_type_idColumn = MyBase.Columns("Payment_type_id")
            m_Amount_cardColumn = MyBase.Columns("Amount_card")
            m_Base_idColumn = MyBase.Columns("Base_id")
            m_Create_dateColumn = MyBase.Columns("Create_date")
            m_Create_user_idColumn = MyBase.Columns("Create_user_id")
            m_Update_dateColumn = MyBase.Columns("Update_date")
            m_Update_user_idColumn = MyBase.Columns("Update_user_id")
            m_Data_stateColumn = MyBase.Columns("Data_state")
        End Sub

        ''' <summary>
        ''' Columns are added in a fixed order, and that order decides ItemArray positions: index 0
        ''' is the id, index 11 is Data_state. Each field is assigned before its column is added, so
        ''' the field and the table share the same DataColumn. vbNullString passes Nothing as the
        ''' expression, so none of these columns is computed.
        ''' </summary>
        Friend Sub InitClass()
            m_Account_insurance_card_idColumn = New DataColumn("Account_insurance_card_id", GetType(Integer), vbNullString, MappingType.Element)
            MyBase.Columns.Add(m_Account_insurance_card_idColumn)
            ' The id, the account insurance id, both create fields, both update fields and
            ' Data_state reject DBNull. Pay_date, the card category, the payment type, Amount_card
            ' and Base_id accept DBNull.
            m_Account_insurance_card_idColumn.AllowDBNull = False
            m_Account_insurance_card_idColumn.Caption = "Account_insurance_card_id"
            m_Account_insurance_idColumn = New DataColumn("Account_insurance_id", GetType(Integer), vbNullString, MappingType.Element)
            MyBase.Columns.Add(m_Account_insurance_idColumn)
            m_Account_insurance_idColumn.AllowDBNull = False
            m_Account_insurance_idColumn.Caption = "Account_insurance_id"
            m_Pay_dateColumn = New DataColumn("Pay_date", GetType(Date), vbNullString, MappingType.Element)
            MyBase.Columns.Add(m_Pay_dateColumn)
            m_Pay_dateColumn.AllowDBNull = True
            m_Pay_dateColumn.Caption = "Pay_date"
            m_Card_category_idColumn = New DataColumn("Card_category_id", GetType(Integer), vbNullString, MappingType.Element)
            MyBase.Columns.Add(m_Card_category_idColumn)
            m_Card_category_idColumn.AllowDBNull = True
            m_Card_category_idColumn.Caption = "Card_category_id"
            m_Payment_type_idColumn = New DataColumn("Payment_type_id", GetType(Integer), vbNullString, MappingType.Element)
            MyBase.Columns.Add(m_Payment_type_idColumn)
            m_Payment_type_idColumn.AllowDBNull = True
            m_Payment_type_idColumn.Caption = "Payment_type_id"
            m_Amount_cardColumn = New DataColumn("Amount_card", GetType(Decimal), vbNullString, MappingType.Element)
            MyBase.Columns.Add(m_Amount_cardColumn)
            m_Amount_cardColumn.AllowDBNull = True
            m_Amount_cardColumn.Caption = "Amount_card"
            m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), vbNullString, MappingType.Element)
            MyBase.Columns.Add(m_Base_idColumn)
            m_Base_idColumn.AllowDBNull = True
            m_Base_idColumn.Caption = "Base_id"
            m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), vbNullString, MappingType.Element)
            MyBase.Columns.Add(m_Create_dateColumn)
            m_Create_dateColumn.AllowDBNull = False
            m_Create_dateColumn.Caption = "Create_date"
            m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), vbNullString, MappingType.Element)
            MyBase.Columns.Add(m_Create_user_idColumn)
            m_Create_user_idColumn.AllowDBNull = False
            m_Create_user_idColumn.Caption = "Create_user_id"
            m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), vbNullString, MappingType.Element)
            MyBase.Columns.Add(m_Update_dateColumn)
            m_Update_dateColumn.AllowDBNull = False
            m_Update_dateColumn.Caption = "Update_date"
            m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), vbNullString, MappingType.Element)
            MyBase.Columns.Add(m_Update_user_idColumn)
            m_Update_user_idColumn.AllowDBNull = False
            m_Update_user_idColumn.Caption = "Update_user_id"
            ' The column is typed with the DataState enum, so values are stored as that enum and
            ' not as plain integers.
            m_Data_stateColumn = New DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), vbNullString, MappingType.Element)
            MyBase.Columns.Add(m_Data_stateColumn)
            m_Data_stateColumn.AllowDBNull = False
            m_Data_stateColumn.Caption = "Data_state"
        End Sub

        ''' <summary>
        ''' NewRow goes through NewRowFromBuilder, which is what makes this cast valid. The row is
        ''' detached until it is passed to AddAccount_insurance_cardRow.
        ''' </summary>
        Public Function NewAccount_insurance_cardRow() As Account_insurance_cardRow
            Return CType(Me.NewRow, Account_insurance_cardRow)
        End Function

        ''' <summary>
        ''' This override is the one place where row objects are created, so every row in the table
        ''' has the typed class.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New Account_insurance_cardRow(builder)
        End Function

        ''' <summary>
        ''' Reports the typed row class so that the base table creates and handles arrays of the
        ''' right element type.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(Account_insurance_cardRow)
        End Function

        ''' <summary>
        ''' These four overrides only forward to the base class, so RowChanging, RowChanged,
        ''' RowDeleting and RowDeleted fire exactly as in a plain DataTable.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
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

        ''' <summary>
        ''' Rows.Remove takes the row out of the collection at once instead of marking it Deleted.
        ''' No delete reaches the data source through RowState.
        ''' </summary>
        Public Sub RemoveAccount_insurance_cardRow(ByVal row As Account_insurance_cardRow)
            Me.Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' Sets only the first value, the id, to 0, because an ItemArray shorter than the column
        ''' count leaves the later columns at their defaults. For example, the new row holds 0 for
        ''' Account_insurance_card_id and DBNull for Amount_card.
        ''' </summary>
        Public Function AddAccount_insurance_cardRow() As Account_insurance_cardRow
            Dim rowAccount_insurance_cardRow As Account_insurance_cardRow = CType(Me.NewRow, Account_insurance_cardRow)
            rowAccount_insurance_cardRow.ItemArray = New Object() {0}
            Me.Rows.Add(rowAccount_insurance_cardRow)
            Return rowAccount_insurance_cardRow
        End Function
    End Class
End Namespace
