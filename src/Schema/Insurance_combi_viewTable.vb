' Holds rows built from 48 fixed columns: keys, a block of primary-insurance values, four numbered
' groups of seven public-money columns, an enum-typed kind, and create/update audit columns ending
' with an enum-typed state. The parameterless constructor builds every column through InitClass,
' which also fills the private column fields. InitVars instead rebinds those fields by name to
' columns that already exist, which Clone relies on. Rows come from NewRow, which the overridden
' NewRowFromBuilder turns into Insurance_combi_viewRow objects, so the casts in Item,
' FindByPrimaryKey, NewInsurance_combi_viewRow and AddInsurance_combi_viewRow depend on that
' override. Callers reach rows by index, by For Each or by key, and the Friend properties expose
' the cached column objects.
Option Explicit On
Option Strict On

Namespace Schema
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class Insurance_combi_viewTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        ''' <summary>
        ''' Each m_...Column field caches the DataColumn of the same name so the accessors need no
        ''' string lookup. InitClass sets all 48 when the table is built and InitVars resets them.
        ''' They stay Nothing until one of the two runs, as on an instance made by the constructor
        ''' that takes a DataTable.
        ''' </summary>
        Private m_Insurance_combi_idColumn As Global.System.Data.DataColumn

        Private m_Patient_idColumn As Global.System.Data.DataColumn

        Private m_Medical_noColumn As Global.System.Data.DataColumn

        Private m_Insurance_combi_seqColumn As Global.System.Data.DataColumn

        Private m_Primary_patient_insurance_idColumn As Global.System.Data.DataColumn

        Private m_Primary_insurance_noColumn As Global.System.Data.DataColumn

        Private m_Primary_insurer_noColumn As Global.System.Data.DataColumn

        Private m_Primary_insurer_first_nameColumn As Global.System.Data.DataColumn

        Private m_Primary_insurer_last_nameColumn As Global.System.Data.DataColumn

        Private m_Primary_familyColumn As Global.System.Data.DataColumn

        Private m_Primary_rateColumn As Global.System.Data.DataColumn

        Private m_Primary_insurance_codeColumn As Global.System.Data.DataColumn

        Private m_Primary_insurance_numColumn As Global.System.Data.DataColumn

        ''' <summary>
        ''' The public-money columns come in four groups suffixed 1 to 4. Each group has the same
        ''' seven fields in the same order: an Integer id, four String columns, then an Integer rate
        ''' and an Integer upper amount. An edit to one group's shape has to be mirrored in the
        ''' other three, in InitClass and in InitVars.
        ''' </summary>
        Private m_Patient_public_money_id1Column As Global.System.Data.DataColumn

        Private m_Public_no1Column As Global.System.Data.DataColumn

        Private m_Payment1Column As Global.System.Data.DataColumn

        Private m_Burden_no1Column As Global.System.Data.DataColumn

        Private m_Recipient_no1Column As Global.System.Data.DataColumn

        Private m_Rate1Column As Global.System.Data.DataColumn

        Private m_Upper_amount1Column As Global.System.Data.DataColumn

        ''' <summary>
        ''' Group 2 of the public-money fields, parallel to group 1.
        ''' </summary>
        Private m_Patient_public_money_id2Column As Global.System.Data.DataColumn

        Private m_Public_no2Column As Global.System.Data.DataColumn

        Private m_Payment2Column As Global.System.Data.DataColumn

        Private m_Burden_no2Column As Global.System.Data.DataColumn

        Private m_Recipient_no2Column As Global.System.Data.DataColumn

        Private m_Rate2Column As Global.System.Data.DataColumn

        Private m_Upper_amount2Column As Global.System.Data.DataColumn

        ''' <summary>
        ''' Group 3 of the public-money fields, parallel to group 1.
        ''' </summary>
        Private m_Patient_public_money_id3Column As Global.System.Data.DataColumn

        Private m_Public_no3Column As Global.System.Data.DataColumn

        Private m_Payment3Column As Global.System.Data.DataColumn

        Private m_Burden_no3Column As Global.System.Data.DataColumn

        Private m_Recipient_no3Column As Global.System.Data.DataColumn

        Private m_Rate3Column As Global.System.Data.DataColumn

        Private m_Upper_amount3Column As Global.System.Data.DataColumn

        ''' <summary>
        ''' Group 4 of the public-money fields, parallel to group 1.
        ''' </summary>
        Private m_Patient_public_money_id4Column As Global.System.Data.DataColumn

        Private m_Public_no4Column As Global.System.Data.DataColumn

        Private m_Payment4Column As Global.System.Data.DataColumn

        Private m_Burden_no4Column As Global.System.Data.DataColumn

        Private m_Recipient_no4Column As Global.System.Data.DataColumn

        Private m_Rate4Column As Global.System.Data.DataColumn

        Private m_Upper_amount4Column As Global.System.Data.DataColumn

        ''' <summary>
        ''' The Insurance_kind and Data_state columns take enum types from Common as their DataType,
        ''' not Integer.
        ''' </summary>
        Private m_Insurance_kindColumn As Global.System.Data.DataColumn

        Private m_Base_idColumn As Global.System.Data.DataColumn

        ''' <summary>
        ''' The four audit columns and Data_state are not nullable. So are Insurance_combi_id,
        ''' Patient_id and Insurance_combi_seq, making eight such columns in total.
        ''' </summary>
        Private m_Create_dateColumn As Global.System.Data.DataColumn

        Private m_Create_user_idColumn As Global.System.Data.DataColumn

        Private m_Update_dateColumn As Global.System.Data.DataColumn

        Private m_Update_user_idColumn As Global.System.Data.DataColumn

        Private m_Data_stateColumn As Global.System.Data.DataColumn

        Friend Sub New()
            MyBase.New("Insurance_combi_viewTable")
            ' InitClass must run before any row is created, because NewRow sizes each row from the
            ' column set present at that moment.
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Copies table-level settings from another table but creates no columns and does not call
        ''' InitVars. The cached column fields therefore remain Nothing here. The source table must
        ''' belong to a DataSet, since its DataSet properties are read without a check.
        ''' </summary>
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
            ' CaseSensitive, Locale and Namespace are copied only when the source differs from its
            ' DataSet. Otherwise this table keeps its defaults, which DataTable takes from
            ' whatever DataSet it later joins.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by culture name text. For example, two distinct CultureInfo
            ' objects both named "ja-JP" count as equal and nothing is copied.
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix, MinimumCapacity and DisplayExpression are copied unconditionally, whatever
            ' the DataSet holds.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        ''' <summary>
        ''' Browsable(False) hides Count from designer property grids. The value is Rows.Count,
        ''' which still includes rows in the Deleted state until changes are accepted.
        ''' </summary>
        <Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Default property, so table(i) returns the row at position i of Rows. An index outside 0
        ''' to Count - 1 raises the collection's out-of-range exception. The cast holds for rows
        ''' created through NewRow, because NewRowFromBuilder builds them as
        ''' Insurance_combi_viewRow.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As Insurance_combi_viewRow
            Get
                Return CType(Me.Rows(index), Insurance_combi_viewRow)
            End Get
        End Property

        ''' <summary>
        ''' These Friend accessors return the cached fields without any lookup, so they return
        ''' Nothing until InitClass or InitVars has run. Friend keeps them inside this assembly.
        ''' </summary>
        Friend ReadOnly Property Insurance_combi_idColumn() As Global.System.Data.DataColumn
            Get
                Return m_Insurance_combi_idColumn
            End Get
        End Property

        Friend ReadOnly Property Patient_idColumn() As Global.System.Data.DataColumn
            Get
                Return m_Patient_idColumn
            End Get
        End Property

        Friend ReadOnly Property Medical_noColumn() As Global.System.Data.DataColumn
            Get
                Return m_Medical_noColumn
            End Get
        End Property

        Friend ReadOnly Property Insurance_combi_seqColumn() As Global.System.Data.DataColumn
            Get
                Return m_Insurance_combi_seqColumn
            End Get
        End Property

        Friend ReadOnly Property Primary_patient_insurance_idColumn() As Global.System.Data.DataColumn
            Get
                Return m_Primary_patient_insurance_idColumn
            End Get
        End Property

        Friend ReadOnly Property Primary_insurance_noColumn() As Global.System.Data.DataColumn
            Get
                Return m_Primary_insurance_noColumn
            End Get
        End Property

        Friend ReadOnly Property Primary_insurer_noColumn() As Global.System.Data.DataColumn
            Get
                Return m_Primary_insurer_noColumn
            End Get
        End Property

        Friend ReadOnly Property Primary_insurer_first_nameColumn() As Global.System.Data.DataColumn
            Get
                Return m_Primary_insurer_first_nameColumn
            End Get
        End Property

        Friend ReadOnly Property Primary_insurer_last_nameColumn() As Global.System.Data.DataColumn
            Get
                Return m_Primary_insurer_last_nameColumn
            End Get
        End Property

        Friend ReadOnly Property Primary_familyColumn() As Global.System.Data.DataColumn
            Get
                Return m_Primary_familyColumn
            End Get
        End Property

        Friend ReadOnly Property Primary_rateColumn() As Global.System.Data.DataColumn
            Get
                Return m_Primary_rateColumn
            End Get
        End Property

        Friend ReadOnly Property Primary_insurance_codeColumn() As Global.System.Data.DataColumn
            Get
                Return m_Primary_insurance_codeColumn
            End Get
        End Property

        Friend ReadOnly Property Primary_insurance_numColumn() As Global.System.Data.DataColumn
            Get
                Return m_Primary_insurance_numColumn
            End Get
        End Property

        ''' <summary>
        ''' Accessors for the group-1 public-money columns begin here. Groups 2 to 4 below repeat
        ''' the pattern with their own suffixes.
        ''' </summary>
        Friend ReadOnly Property Patient_public_money_id1Column() As Global.System.Data.DataColumn
            Get
                Return m_Patient_public_money_id1Column
            End Get
        End Property

        Friend ReadOnly Property Public_no1Column() As Global.System.Data.DataColumn
            Get
                Return m_Public_no1Column
            End Get
        End Property

        Friend ReadOnly Property Payment1Column() As Global.System.Data.DataColumn
            Get
                Return m_Payment1Column
            End Get
        End Property

        Friend ReadOnly Property Burden_no1Column() As Global.System.Data.DataColumn
            Get
                Return m_Burden_no1Column
            End Get
        End Property

        Friend ReadOnly Property Recipient_no1Column() As Global.System.Data.DataColumn
            Get
                Return m_Recipient_no1Column
            End Get
        End Property

        Friend ReadOnly Property Rate1Column() As Global.System.Data.DataColumn
            Get
                Return m_Rate1Column
            End Get
        End Property

        Friend ReadOnly Property Upper_amount1Column() As Global.System.Data.DataColumn
            Get
                Return m_Upper_amount1Column
            End Get
        End Property

        Friend ReadOnly Property Patient_public_money_id2Column() As Global.System.Data.DataColumn
            Get
                Return m_Patient_public_money_id2Column
            End Get
        End Property

        Friend ReadOnly Property Public_no2Column() As Global.System.Data.DataColumn
            Get
                Return m_Public_no2Column
            End Get
        End Property

        Friend ReadOnly Property Payment2Column() As Global.System.Data.DataColumn
            Get
                Return m_Payment2Column
            End Get
        End Property

        Friend ReadOnly Property Burden_no2Column() As Global.System.Data.DataColumn
            Get
                Return m_Burden_no2Column
            End Get
        End Property

        Friend ReadOnly Property Recipient_no2Column() As Global.System.Data.DataColumn
            Get
                Return m_Recipient_no2Column
            End Get
        End Property

        Friend ReadOnly Property Rate2Column() As Global.System.Data.DataColumn
            Get
                Return m_Rate2Column
            End Get
        End Property

        Friend ReadOnly Property Upper_amount2Column() As Global.System.Data.DataColumn
            Get
                Return m_Upper_amount2Column
            End Get
        End Property

        Friend ReadOnly Property Patient_public_money_id3Column() As Global.System.Data.DataColumn
            Get
                Return m_Patient_public_money_id3Column
            End Get
        End Property

        Friend ReadOnly Property Public_no3Column() As Global.System.Data.DataColumn
            Get
                Return m_Public_no3Column
            End Get
        End Property

        Friend ReadOnly Property Payment3Column() As Global.System.Data.DataColumn
            Get
                Return m_Payment3Column
            End Get
        End Property

        Friend ReadOnly Property Burden_no3Column() As Global.System.Data.DataColumn
            Get
                Return m_Burden_no3Column
            End Get
        End Property

        Friend ReadOnly Property Recipient_no3Column() As Global.System.Data.DataColumn
            Get
                Return m_Recipient_no3Column
            End Get
        End Property

        Friend ReadOnly Property Rate3Column() As Global.System.Data.DataColumn
            Get
                Return m_Rate3Column
            End Get
        End Property

        Friend ReadOnly Property Upper_amount3Column() As Global.System.Data.DataColumn
            Get
                Return m_Upper_amount3Column
            End Get
        End Property

        Friend ReadOnly Property Patient_public_money_id4Column() As Global.System.Data.DataColumn
            Get
                Return m_Patient_public_money_id4Column
            End Get
        End Property

        Friend ReadOnly Property Public_no4Column() As Global.System.Data.DataColumn
            Get
                Return m_Public_no4Column
            End Get
        End Property

        Friend ReadOnly Property Payment4Column() As Global.System.Data.DataColumn
            Get
                Return m_Payment4Column
            End Get
        End Property

        Friend ReadOnly Property Burden_no4Column() As Global.System.Data.DataColumn
            Get
                Return m_Burden_no4Column
            End Get
        End Property

        Friend ReadOnly Property Recipient_no4Column() As Global.System.Data.DataColumn
            Get
                Return m_Recipient_no4Column
            End Get
        End Property

        Friend ReadOnly Property Rate4Column() As Global.System.Data.DataColumn
            Get
                Return m_Rate4Column
            End Get
        End Property

        Friend ReadOnly Property Upper_amount4Column() As Global.System.Data.DataColumn
            Get
                Return m_Upper_amount4Column
            End Get
        End Property

        Friend ReadOnly Property Insurance_kindColumn() As Global.System.Data.DataColumn
            Get
                Return m_Insurance_kindColumn
            End Get
        End Property

        Friend ReadOnly Property Base_idColumn() As Global.System.Data.DataColumn
            Get
                Return m_Base_idColumn
            End Get
        End Property

        Friend ReadOnly Property Create_dateColumn() As Global.System.Data.DataColumn
            Get
                Return m_Create_dateColumn
            End Get
        End Property

        Friend ReadOnly Property Create_user_idColumn() As Global.System.Data.DataColumn
            Get
                Return m_Create_user_idColumn
            End Get
        End Property

        Friend ReadOnly Property Update_dateColumn() As Global.System.Data.DataColumn
            Get
                Return m_Update_dateColumn
            End Get
        End Property

        Friend ReadOnly Property Update_user_idColumn() As Global.System.Data.DataColumn
            Get
                Return m_Update_user_idColumn
            End Get
        End Property

        ''' <summary>
        ''' The Data_state column is the last one InitClass adds, at ordinal 47.
        ''' </summary>
        Friend ReadOnly Property Data_stateColumn() As Global.System.Data.DataColumn
            Get
                Return m_Data_stateColumn
            End Get
        End Property

        ''' <summary>
        ''' The row must come from this table's NewRow or NewInsurance_combi_viewRow. The collection
        ''' rejects, with ArgumentException, a row that belongs to another table or is already in
        ''' this one. Rows.Add also checks the column constraints at this point.
        ''' </summary>
        Public Sub AddInsurance_combi_viewRow(ByVal row As Insurance_combi_viewRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Builds a one-element key array from insurance_combi_id and passes it to
        ''' DataRowCollection.Find. Find needs the table's PrimaryKey to be a single column, and
        ''' InitClass assigns no key. The key must therefore be set beforehand, or Find raises
        ''' MissingPrimaryKeyException. When no row matches, Find returns Nothing and CType passes
        ''' it through. For example, FindByPrimaryKey(5) returns Nothing when no row has 5 in its
        ''' key column.
        ''' </summary>
        Public Function FindByPrimaryKey(ByVal insurance_combi_id As Integer) As Insurance_combi_viewRow
            Return CType(Me.Rows.Find(New Object() {insurance_combi_id}), Insurance_combi_viewRow)
        End Function

        ''' <summary>
        ''' Implements IEnumerable by handing out the Rows enumerator, so For Each over the table
        ''' yields each DataRow as Object, in collection order.
        ''' </summary>
        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The base Clone copies the schema but no data, and it gets the new object from
            ' CreateInstance. That is why the cast to this type holds.
            Dim cln As Insurance_combi_viewTable = CType(MyBase.Clone, Insurance_combi_viewTable)
            ' Runs after the base copy has finished, so the clone's cached fields are rebound by
            ' name to the columns the clone holds once cloning is complete.
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' The base DataTable calls this whenever it needs a blank instance of the same type, as in
        ''' Clone and Copy. Going through the parameterless constructor means the new instance
        ''' already has all 48 columns from InitClass.
        ''' </summary>
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Insurance_combi_viewTable
        End Function

        ''' <summary>
        ''' Resolves every cached field from Columns by name. The string indexer returns Nothing for
        ''' an absent name, so a mismatch with the names used in InitClass leaves that field Nothing
        ''' instead of failing here.
        ''' </summary>
        Friend Sub InitVars()
            m_Insurance_combi_idColumn = Me.Columns("Insurance_combi_id")
            m_Patient_idColumn = Me.Columns("Patient_id")
            m_Medical_noColumn = Me.Columns("Medical_no")
            m_Insurance_combi_seqColumn = Me.Columns("Insurance_combi_seq")
            m_Primary_patient_insurance_idColumn = Me.Columns("Primary_patient_insurance_id")
            m_Primary_insurance_noColumn = Me.Columns("Primary_insurance_no")
            m_Primary_insurer_noColumn = Me.Columns("Primary_insurer_no")
            m_Primary_insurer_first_nameColumn = Me.Columns("Primary_insurer_first_name")
            m_Primary_insurer_last_nameColumn = Me.Columns("Primary_insurer_last_name")
            m_Primary_familyColumn = Me.Columns("Primary_family")
            m_Primary_rateColumn = Me.Columns("Primary_rate")
            m_Primary_insurance_codeColumn = Me.Columns("Primary_insurance_code")
            m_Primary_insurance_numColumn = Me.Columns("Primary_insurance_num")
            ' The public-money lookups follow, seven per group for groups 1 to 4, in the same
            ' order InitClass adds them.
            m_Patient_public_money_id1Column = Me.Columns("Patient_public_money_id1")
            m_Public_no1Column = Me.Columns("Public_no1")
            m_Payment1Column = Me.Columns("Payment1")
            m_Burden_no1Column = Me.Columns("Burden_no1")
            m_Recipient_no1Column = Me.Columns("Recipient_no1")
            m_Rate1Column = Me.Columns("Rate1")
            m_Upper_amount1Column = Me.Columns("Upper_amount1")
            m_Patient_public_money_id2Column = Me.Columns("Patient_public_money_id2")
            m_Public_no2Column = Me.Columns("Public_no2")
            m_Payment2Column = Me.Columns("Payment2")
            m_Burden_no2Column = Me.Columns("Burden_no2")
            m_Recipient_no2Column = Me.Columns("Recipient_no2")
            m_Rate2Column = Me.Columns("Rate2")
            m_Upper_amount2Column = Me.Columns("Upper_amount2")
            m_Patient_public_money_id3Column = Me.Columns("Patient_public_money_id3")
            m_Public_no3Column = Me.Columns("Public_no3")
            m_Payment3Column = Me.Columns("Payment3")
            m_Burden_no3Column = Me.Columns("Burden_no3")
            m_Recipient_no3Column = Me.Columns("Recipient_no3")
            m_Rate3Column = Me.Columns("Rate3")
            m_Upper_amount3Column = Me.Columns("Upper_amount3")
            m_Patient_public_money_id4Column = Me.Columns("Patient_public_money_id4")
            m_Public_no4Column = Me.Columns("Public_no4")
            m_Payment4Column = Me.Columns("Payment4")
            m_Burden_no4Column = Me.Columns("Burden_no4")
            m_Recipient_no4Column = Me.Columns("Recipient_no4")
            m_Rate4Column = Me.Columns("Rate4")
            m_Upper_amount4Column = Me.Columns("Upper_amount4")
            m_Insurance_kindColumn = Me.Columns("Insurance_kind")
            m_Base_idColumn = Me.Columns("Base_id")
            m_Create_dateColumn = Me.Columns("Create_date")
            m_Create_user_idColumn = Me.Columns("Create_user_id")
            m_Update_dateColumn = Me.Columns("Update_date")
            m_Update_user_idColumn = Me.Columns("Update_user_id")
            ' This is the last lookup. A column added in InitClass also needs a matching field, a
            ' Friend accessor and a line here.
            m_Data_stateColumn = Me.Columns("Data_state")
        End Sub

        ''' <summary>
        ''' Builds the schema from scratch. Each block creates a column with a fixed type, adds it,
        ''' then sets nullability and a caption equal to its name. The order of the Add calls fixes
        ''' each column's ordinal, and AddInsurance_combi_viewRow relies on ordinals through
        ''' ItemArray. Insurance_combi_id is ordinal 0. Calling this on a table that already holds
        ''' these columns would raise DuplicateNameException from Columns.Add.
        ''' </summary>
        Friend Sub InitClass()
            ' Every column passes Nothing as its expression, so none is computed. Each uses
            ' MappingType.Element, so XML written from the table stores every value as a child
            ' element.
            m_Insurance_combi_idColumn = New Global.System.Data.DataColumn("Insurance_combi_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Insurance_combi_idColumn)
            ' With AllowDBNull False and no DefaultValue set, a new row holds DBNull here. That
            ' DBNull must be replaced before the row is added while constraints are enforced, or a
            ' NoNullAllowedException follows.
            m_Insurance_combi_idColumn.AllowDBNull = False
            m_Insurance_combi_idColumn.Caption = "Insurance_combi_id"

            m_Patient_idColumn = New Global.System.Data.DataColumn("Patient_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Patient_idColumn)
            m_Patient_idColumn.AllowDBNull = False
            m_Patient_idColumn.Caption = "Patient_id"

            m_Medical_noColumn = New Global.System.Data.DataColumn("Medical_no", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Medical_noColumn)
            m_Medical_noColumn.AllowDBNull = True
            m_Medical_noColumn.Caption = "Medical_no"

            ' Insurance_combi_seq is an Integer column that, like the two id columns, rejects
            ' DBNull.
            m_Insurance_combi_seqColumn = New Global.System.Data.DataColumn("Insurance_combi_seq", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Insurance_combi_seqColumn)
            m_Insurance_combi_seqColumn.AllowDBNull = False
            m_Insurance_combi_seqColumn.Caption = "Insurance_combi_seq"

            ' All nine primary-insurance columns from here allow DBNull, so a row may carry no
            ' primary insurance values at all. Primary_patient_insurance_id and Primary_rate are
            ' Integer and the other seven are String.
            m_Primary_patient_insurance_idColumn = New Global.System.Data.DataColumn("Primary_patient_insurance_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Primary_patient_insurance_idColumn)
            m_Primary_patient_insurance_idColumn.AllowDBNull = True
            m_Primary_patient_insurance_idColumn.Caption = "Primary_patient_insurance_id"

            m_Primary_insurance_noColumn = New Global.System.Data.DataColumn("Primary_insurance_no", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Primary_insurance_noColumn)
            m_Primary_insurance_noColumn.AllowDBNull = True
            m_Primary_insurance_noColumn.Caption = "Primary_insurance_no"

            m_Primary_insurer_noColumn = New Global.System.Data.DataColumn("Primary_insurer_no", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Primary_insurer_noColumn)
            m_Primary_insurer_noColumn.AllowDBNull = True
            m_Primary_insurer_noColumn.Caption = "Primary_insurer_no"

            m_Primary_insurer_first_nameColumn = New Global.System.Data.DataColumn("Primary_insurer_first_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Primary_insurer_first_nameColumn)
            m_Primary_insurer_first_nameColumn.AllowDBNull = True
            m_Primary_insurer_first_nameColumn.Caption = "Primary_insurer_first_name"

            m_Primary_insurer_last_nameColumn = New Global.System.Data.DataColumn("Primary_insurer_last_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Primary_insurer_last_nameColumn)
            m_Primary_insurer_last_nameColumn.AllowDBNull = True
            m_Primary_insurer_last_nameColumn.Caption = "Primary_insurer_last_name"

            m_Primary_familyColumn = New Global.System.Data.DataColumn("Primary_family", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Primary_familyColumn)
            m_Primary_familyColumn.AllowDBNull = True
            m_Primary_familyColumn.Caption = "Primary_family"

            m_Primary_rateColumn = New Global.System.Data.DataColumn("Primary_rate", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Primary_rateColumn)
            m_Primary_rateColumn.AllowDBNull = True
            m_Primary_rateColumn.Caption = "Primary_rate"

            m_Primary_insurance_codeColumn = New Global.System.Data.DataColumn("Primary_insurance_code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Primary_insurance_codeColumn)
            m_Primary_insurance_codeColumn.AllowDBNull = True
            m_Primary_insurance_codeColumn.Caption = "Primary_insurance_code"

            m_Primary_insurance_numColumn = New Global.System.Data.DataColumn("Primary_insurance_num", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Primary_insurance_numColumn)
            m_Primary_insurance_numColumn.AllowDBNull = True
            m_Primary_insurance_numColumn.Caption = "Primary_insurance_num"

            ' Group 1 of the public-money columns begins. Here and in groups 2 to 4, every column
            ' is nullable. The id, Rate and Upper_amount columns are Integer, and Public_no,
            ' Payment, Burden_no and Recipient_no are String.
            m_Patient_public_money_id1Column = New Global.System.Data.DataColumn("Patient_public_money_id1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Patient_public_money_id1Column)
            m_Patient_public_money_id1Column.AllowDBNull = True
            m_Patient_public_money_id1Column.Caption = "Patient_public_money_id1"

            m_Public_no1Column = New Global.System.Data.DataColumn("Public_no1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Public_no1Column)
            m_Public_no1Column.AllowDBNull = True
            m_Public_no1Column.Caption = "Public_no1"

            m_Payment1Column = New Global.System.Data.DataColumn("Payment1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Payment1Column)
            m_Payment1Column.AllowDBNull = True
            m_Payment1Column.Caption = "Payment1"

            m_Burden_no1Column = New Global.System.Data.DataColumn("Burden_no1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Burden_no1Column)
            m_Burden_no1Column.AllowDBNull = True
            m_Burden_no1Column.Caption = "Burden_no1"

            m_Recipient_no1Column = New Global.System.Data.DataColumn("Recipient_no1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Recipient_no1Column)
            m_Recipient_no1Column.AllowDBNull = True
            m_Recipient_no1Column.Caption = "Recipient_no1"

            m_Rate1Column = New Global.System.Data.DataColumn("Rate1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Rate1Column)
            m_Rate1Column.AllowDBNull = True
            m_Rate1Column.Caption = "Rate1"

            m_Upper_amount1Column = New Global.System.Data.DataColumn("Upper_amount1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Upper_amount1Column)
            m_Upper_amount1Column.AllowDBNull = True
            m_Upper_amount1Column.Caption = "Upper_amount1"

            ' Group 2 repeats group 1 column for column with suffix 2.
            m_Patient_public_money_id2Column = New Global.System.Data.DataColumn("Patient_public_money_id2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Patient_public_money_id2Column)
            m_Patient_public_money_id2Column.AllowDBNull = True
            m_Patient_public_money_id2Column.Caption = "Patient_public_money_id2"

            m_Public_no2Column = New Global.System.Data.DataColumn("Public_no2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Public_no2Column)
            m_Public_no2Column.AllowDBNull = True
            m_Public_no2Column.Caption = "Public_no2"

            m_Payment2Column = New Global.System.Data.DataColumn("Payment2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Payment2Column)
            m_Payment2Column.AllowDBNull = True
            m_Payment2Column.Caption = "Payment2"

            m_Burden_no2Column = New Global.System.Data.DataColumn("Burden_no2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Burden_no2Column)
            m_Burden_no2Column.AllowDBNull = True
            m_Burden_no2Column.Caption = "Burden_no2"

            m_Recipient_no2Column = New Global.System.Data.DataColumn("Recipient_no2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Recipient_no2Column)
            m_Recipient_no2Column.AllowDBNull = True
            m_Recipient_no2Column.Caption = "Recipient_no2"

            m_Rate2Column = New Global.System.Data.DataColumn("Rate2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Rate2Column)
            m_Rate2Column.AllowDBNull = True
            m_Rate2Column.Caption = "Rate2"

            m_Upper_amount2Column = New Global.System.Data.DataColumn("Upper_amount2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Upper_amount2Column)
            m_Upper_amount2Column.AllowDBNull = True
            m_Upper_amount2Column.Caption = "Upper_amount2"

            ' Group 3 repeats group 1 column for column with suffix 3.
            m_Patient_public_money_id3Column = New Global.System.Data.DataColumn("Patient_public_money_id3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Patient_public_money_id3Column)
            m_Patient_public_money_id3Column.AllowDBNull = True
            m_Patient_public_money_id3Column.Caption = "Patient_public_money_id3"

            m_Public_no3Column = New Global.System.Data.DataColumn("Public_no3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Public_no3Column)
            m_Public_no3Column.AllowDBNull = True
            m_Public_no3Column.Caption = "Public_no3"

            m_Payment3Column = New Global.System.Data.DataColumn("Payment3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Payment3Column)
            m_Payment3Column.AllowDBNull = True
            m_Payment3Column.Caption = "Payment3"

            m_Burden_no3Column = New Global.System.Data.DataColumn("Burden_no3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Burden_no3Column)
            m_Burden_no3Column.AllowDBNull = True
            m_Burden_no3Column.Caption = "Burden_no3"

            m_Recipient_no3Column = New Global.System.Data.DataColumn("Recipient_no3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Recipient_no3Column)
            m_Recipient_no3Column.AllowDBNull = True
            m_Recipient_no3Column.Caption = "Recipient_no3"

            m_Rate3Column = New Global.System.Data.DataColumn("Rate3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Rate3Column)
            m_Rate3Column.AllowDBNull = True
            m_Rate3Column.Caption = "Rate3"

            m_Upper_amount3Column = New Global.System.Data.DataColumn("Upper_amount3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Upper_amount3Column)
            m_Upper_amount3Column.AllowDBNull = True
            m_Upper_amount3Column.Caption = "Upper_amount3"

            ' Group 4 repeats group 1 column for column with suffix 4 and closes the public-money
            ' columns.
            m_Patient_public_money_id4Column = New Global.System.Data.DataColumn("Patient_public_money_id4", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Patient_public_money_id4Column)
            m_Patient_public_money_id4Column.AllowDBNull = True
            m_Patient_public_money_id4Column.Caption = "Patient_public_money_id4"

            m_Public_no4Column = New Global.System.Data.DataColumn("Public_no4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Public_no4Column)
            m_Public_no4Column.AllowDBNull = True
            m_Public_no4Column.Caption = "Public_no4"

            m_Payment4Column = New Global.System.Data.DataColumn("Payment4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Payment4Column)
            m_Payment4Column.AllowDBNull = True
            m_Payment4Column.Caption = "Payment4"

            m_Burden_no4Column = New Global.System.Data.DataColumn("Burden_no4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Burden_no4Column)
            m_Burden_no4Column.AllowDBNull = True
            m_Burden_no4Column.Caption = "Burden_no4"

            m_Recipient_no4Column = New Global.System.Data.DataColumn("Recipient_no4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Recipient_no4Column)
            m_Recipient_no4Column.AllowDBNull = True
            m_Recipient_no4Column.Caption = "Recipient_no4"

            m_Rate4Column = New Global.System.Data.DataColumn("Rate4", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Rate4Column)
            m_Rate4Column.AllowDBNull = True
            m_Rate4Column.Caption = "Rate4"

            m_Upper_amount4Column = New Global.System.Data.DataColumn("Upper_amount4", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Upper_amount4Column)
            m_Upper_amount4Column.AllowDBNull = True
            m_Upper_amount4Column.Caption = "Upper_amount4"

            ' The column's DataType is the InsuranceKind enum type itself. DBNull is allowed when
            ' no kind is set.
            m_Insurance_kindColumn = New Global.System.Data.DataColumn("Insurance_kind", GetType(Common.EnumsReceipt.InsuranceKind), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Insurance_kindColumn)
            m_Insurance_kindColumn.AllowDBNull = True
            m_Insurance_kindColumn.Caption = "Insurance_kind"

            m_Base_idColumn = New Global.System.Data.DataColumn("Base_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Base_idColumn)
            m_Base_idColumn.AllowDBNull = True
            m_Base_idColumn.Caption = "Base_id"

            ' The four audit columns allow no DBNull and have no default. Each row therefore needs
            ' a create date, create user, update date and update user before it is added while
            ' constraints are enforced.
            m_Create_dateColumn = New Global.System.Data.DataColumn("Create_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Create_dateColumn)
            m_Create_dateColumn.AllowDBNull = False
            m_Create_dateColumn.Caption = "Create_date"

            m_Create_user_idColumn = New Global.System.Data.DataColumn("Create_user_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Create_user_idColumn)
            m_Create_user_idColumn.AllowDBNull = False
            m_Create_user_idColumn.Caption = "Create_user_id"

            m_Update_dateColumn = New Global.System.Data.DataColumn("Update_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Update_dateColumn)
            m_Update_dateColumn.AllowDBNull = False
            m_Update_dateColumn.Caption = "Update_date"

            m_Update_user_idColumn = New Global.System.Data.DataColumn("Update_user_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Update_user_idColumn)
            m_Update_user_idColumn.AllowDBNull = False
            m_Update_user_idColumn.Caption = "Update_user_id"

            ' Data_state takes the DataState enum type and is the last column added, at ordinal
            ' 47.
            m_Data_stateColumn = New Global.System.Data.DataColumn("Data_state", GetType(Common.Enums.DataState), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Data_stateColumn)
            m_Data_stateColumn.AllowDBNull = False
            m_Data_stateColumn.Caption = "Data_state"

        End Sub

        ''' <summary>
        ''' Returns a detached row shaped by the current columns and built by NewRowFromBuilder. It
        ''' is not part of Rows until passed to AddInsurance_combi_viewRow.
        ''' </summary>
        Public Function NewInsurance_combi_viewRow() As Insurance_combi_viewRow
            Return CType(Me.NewRow, Insurance_combi_viewRow)
        End Function

        ''' <summary>
        ''' NewRow and other base paths call this to construct rows, so every row created through
        ''' the table is an Insurance_combi_viewRow. The CType casts in this class depend on that.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Insurance_combi_viewRow(builder)
        End Function

        ''' <summary>
        ''' Reports the row type to the base class, which uses it when it allocates arrays of rows
        ''' for this table.
        ''' </summary>
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Insurance_combi_viewRow)
        End Function

        ''' <summary>
        ''' The four row-event overrides only call the base, so RowChanging, RowChanged, RowDeleting
        ''' and RowDeleted reach subscribers exactly as DataTable raises them. Dropping a base call
        ''' would stop that event from being raised.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
        End Sub

        ''' <summary>
        ''' Rows.Remove takes the row out of the table entirely instead of marking it Deleted, so no
        ''' pending deletion is left for change tracking. The row must belong to this table, or the
        ''' collection raises an exception.
        ''' </summary>
        Public Sub RemoveInsurance_combi_viewRow(ByVal row As Insurance_combi_viewRow)
            Me.Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' Creates, adds and returns a row in one call, so the caller edits an attached row whose
        ''' changes are tracked while it stays in the Added state. If a primary key on
        ''' Insurance_combi_id has been assigned, a second call adds another 0 and the constraint
        ''' check in Rows.Add rejects it.
        ''' </summary>
        Public Function AddInsurance_combi_viewRow() As Insurance_combi_viewRow
            Dim rowInsurance_combi_viewRow As Insurance_combi_viewRow = CType(Me.NewRow, Insurance_combi_viewRow)
            ' An ItemArray shorter than the column count sets only the leading positions. This one
            ' writes 0 into ordinal 0 and leaves the other 47 columns as NewRow made them. It
            ' depends on Insurance_combi_id staying the first column InitClass adds.
            rowInsurance_combi_viewRow.ItemArray = New Object() {0}
            Me.Rows.Add(rowInsurance_combi_viewRow)
            Return rowInsurance_combi_viewRow
        End Function

    End Class

End Namespace
