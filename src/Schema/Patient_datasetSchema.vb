' Defines two typed DataTable classes, one with ten columns and one with twenty-three, and both
' work the same way. Each exposes its columns through Friend properties and its rows as a typed
' row class. A new instance builds its schema in InitClass, which creates each column, adds it in
' a fixed order and keeps it in an instance field. Clone gets its new instance through
' CreateInstance and then calls InitVars, which re-reads those fields by column name so they point
' at the clone's own columns. Rows come from NewRow, which the base class routes through
' NewRowFromBuilder, so each row can be cast to the typed row class that the indexer, Find and Add
' members use.
Option Strict Off
Option Explicit On

Namespace Schema

    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over this class's code rather than into it when
    ''' stepping from a caller. Implementing IEnumerable lets For Each run directly over the table's
    ''' rows.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Patient_pconnectTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' These column fields belong to this instance. Each holds the column its own InitClass or
        ''' InitVars call assigned.
        ''' </summary>
        Private m_Patient_pconnect_idColumn As DataColumn
        Private m_Patient_idColumn As DataColumn
        Private m_Member_idColumn As DataColumn
        Private m_Bpass_idColumn As DataColumn
        Private m_Base_idColumn As DataColumn
        Private m_Create_dateColumn As DataColumn
        Private m_Create_user_idColumn As DataColumn
        Private m_Update_dateColumn As DataColumn
        Private m_Update_user_idColumn As DataColumn
        Private m_Data_stateColumn As DataColumn

        ''' <summary>
        ''' This is the constructor that CreateInstance uses. It names the table and builds all ten
        ''' columns at once, so every column property is set as soon as it returns.
        ''' </summary>
        Friend Sub New()
            MyBase.New("Patient_pconnectTable")
            InitClass()
        End Sub

        ''' <summary>
        ''' Copies table-level settings from an existing table but builds no columns and sets none
        ''' of the column fields.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            ' The source table must belong to a DataSet, because each of the three checks below
            ' reads table.DataSet and would throw a NullReferenceException on Nothing.
            MyBase.New(table.TableName)
            ' CaseSensitive, Locale and Namespace are copied only when the source overrides its
            ' DataSet's value. Otherwise they stay unset, so the new table follows whatever
            ' DataSet it joins. Example: with CaseSensitive True on the source and False on its
            ' DataSet, True is copied; with False on both, nothing is set.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared through ToString, which gives the culture name. Two CultureInfo
            ' objects for the same culture therefore count as equal, and nothing is copied.
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix, MinimumCapacity and DisplayExpression are copied whatever the DataSet holds,
            ' with no comparison.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        ''' <summary>
        ''' Browsable(False) hides Count from design-time property grids. The value is Rows.Count,
        ''' which still includes rows marked Deleted until their changes are accepted.
        ''' </summary>
        <System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' As the Default property, this makes table(i) return row i already typed. The index goes
        ''' straight to Rows, so a value outside 0 to Count - 1 throws there. The cast holds because
        ''' every row is created through NewRowFromBuilder.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As Patient_pconnectRow
            Get
                Return CType(Me.Rows(index), Patient_pconnectRow)
            End Get
        End Property

        ''' <summary>
        ''' Each column property returns its field as last set by InitClass or InitVars. Being
        ''' Friend, these properties are only visible inside the same assembly.
        ''' </summary>
        Friend ReadOnly Property Patient_pconnect_idColumn() As DataColumn
            Get
                Return Me.m_Patient_pconnect_idColumn
            End Get
        End Property

        Friend ReadOnly Property Patient_idColumn() As DataColumn
            Get
                Return Me.m_Patient_idColumn
            End Get
        End Property

        Friend ReadOnly Property Member_idColumn() As DataColumn
            Get
                Return Me.m_Member_idColumn
            End Get
        End Property

        Friend ReadOnly Property Bpass_idColumn() As DataColumn
            Get
                Return Me.m_Bpass_idColumn
            End Get
        End Property

        Friend ReadOnly Property Base_idColumn() As DataColumn
            Get
                Return Me.m_Base_idColumn
            End Get
        End Property

        Friend ReadOnly Property Create_dateColumn() As DataColumn
            Get
                Return Me.m_Create_dateColumn
            End Get
        End Property

        Friend ReadOnly Property Create_user_idColumn() As DataColumn
            Get
                Return Me.m_Create_user_idColumn
            End Get
        End Property

        Friend ReadOnly Property Update_dateColumn() As DataColumn
            Get
                Return Me.m_Update_dateColumn
            End Get
        End Property

        Friend ReadOnly Property Update_user_idColumn() As DataColumn
            Get
                Return Me.m_Update_user_idColumn
            End Get
        End Property

        Friend ReadOnly Property Data_stateColumn() As DataColumn
            Get
                Return Me.m_Data_stateColumn
            End Get
        End Property

        ''' <summary>
        ''' The row should come from this table's NewRow or NewPatient_pconnectRow. Rows.Add applies
        ''' the column constraints, so DBNull in a column with AllowDBNull False, such as Patient_id
        ''' or Create_date, makes the add throw.
        ''' </summary>
        Public Sub AddPatient_pconnectRow(ByVal row As Patient_pconnectRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Rows.Find searches on the table's PrimaryKey, so a one-column key whose type takes an
        ''' Integer must be assigned first; InitClass sets no PrimaryKey. The id is wrapped in a
        ''' one-element array to match that key. Find returns Nothing when no row matches, and the
        ''' cast passes Nothing through.
        ''' </summary>
        Public Function FindByPrimaryKey(ByVal patient_pconnect_id As Integer) As Patient_pconnectRow
            Return CType(Me.Rows.Find(New Object() {patient_pconnect_id}), Patient_pconnectRow)
        End Function

        ''' <summary>
        ''' Hands back the enumerator of Rows, so For Each over the table visits its DataRow objects
        ''' in collection order.
        ''' </summary>
        Public Overloads Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' The base Clone copies the structure but no rows, and it creates the new table through
        ''' CreateInstance. That is why the cast to Patient_pconnectTable succeeds.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As Patient_pconnectTable = CType(MyBase.Clone, Patient_pconnectTable)
            ' Re-points the column fields to the clone's columns.
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Overriding this makes the base class's Clone and Copy produce this typed class rather
        ''' than a plain DataTable. The constructor it calls also runs InitClass on the new
        ''' instance.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New Patient_pconnectTable
        End Function

        ''' <summary>
        ''' Each column is looked up by name, so these names must match the ones InitClass uses
        ''' exactly. The DataColumnCollection name indexer returns Nothing for an unknown name, so a
        ''' missing column leaves its field Nothing instead of throwing.
        ''' </summary>
        Friend Sub InitVars()
            Me.m_Patient_pconnect_idColumn = MyBase.Columns("Patient_pconnect_id")
            Me.m_Patient_idColumn = MyBase.Columns("Patient_id")
            Me.m_Member_idColumn = MyBase.Columns("Member_id")
            Me.m_Bpass_idColumn = MyBase.Columns("Bpass_id")
            Me.m_Base_idColumn = MyBase.Columns("Base_id")
            Me.m_Create_dateColumn = MyBase.Columns("Create_date")
            Me.m_Create_user_idColumn = MyBase.Columns("Create_user_id")
            Me.m_Update_dateColumn = MyBase.Columns("Update_date")
            Me.m_Update_user_idColumn = MyBase.Columns("Update_user_id")
            Me.m_Data_stateColumn = MyBase.Columns("Data_state")
        End Sub

        ''' <summary>
        ''' Columns are added in this order, which fixes their ordinals: Patient_pconnect_id is 0,
        ''' Patient_id 1, and so on up to Data_state at 9. ItemArray follows the same order.
        ''' MappingType.Element makes each column an XML element when the table is written to or
        ''' read from XML.
        ''' </summary>
        Friend Sub InitClass()
            Me.m_Patient_pconnect_idColumn = New DataColumn("Patient_pconnect_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Patient_pconnect_idColumn)
            ' Patient_pconnect_id, Patient_id, Create_date, Create_user_id, Update_date,
            ' Update_user_id and Data_state reject DBNull. Only Member_id, Bpass_id and Base_id
            ' may stay empty when a row is added.
            Me.m_Patient_pconnect_idColumn.AllowDBNull = False
            Me.m_Patient_pconnect_idColumn.Caption = "Patient_pconnect_id"
            Me.m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Patient_idColumn)
            Me.m_Patient_idColumn.AllowDBNull = False
            Me.m_Patient_idColumn.Caption = "Patient_id"
            Me.m_Member_idColumn = New DataColumn("Member_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Member_idColumn)
            Me.m_Member_idColumn.AllowDBNull = True
            Me.m_Member_idColumn.Caption = "Member_id"
            ' Bpass_id is the one String column in this table; every other id column is Integer.
            Me.m_Bpass_idColumn = New DataColumn("Bpass_id", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Bpass_idColumn)
            Me.m_Bpass_idColumn.AllowDBNull = True
            Me.m_Bpass_idColumn.Caption = "Bpass_id"
            Me.m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Base_idColumn)
            Me.m_Base_idColumn.AllowDBNull = True
            Me.m_Base_idColumn.Caption = "Base_id"
            Me.m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Create_dateColumn)
            Me.m_Create_dateColumn.AllowDBNull = False
            Me.m_Create_dateColumn.Caption = "Create_date"
            Me.m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Create_user_idColumn)
            Me.m_Create_user_idColumn.AllowDBNull = False
            Me.m_Create_user_idColumn.Caption = "Create_user_id"
            Me.m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Update_dateColumn)
            Me.m_Update_dateColumn.AllowDBNull = False
            Me.m_Update_dateColumn.Caption = "Update_date"
            Me.m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Update_user_idColumn)
            Me.m_Update_user_idColumn.AllowDBNull = False
            Me.m_Update_user_idColumn.Caption = "Update_user_id"
            ' Data_state takes the DataState enum as its DataType, so values stored in it must
            ' convert to that enum and reads return it.
            Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Data_stateColumn)
            Me.m_Data_stateColumn.AllowDBNull = False
            Me.m_Data_stateColumn.Caption = "Data_state"
        End Sub

        ''' <summary>
        ''' NewRow goes through NewRowFromBuilder, so this cast succeeds. The row returned is
        ''' detached, and each column holds DBNull because no column sets a DefaultValue, until the
        ''' row is filled and added.
        ''' </summary>
        Public Function NewPatient_pconnectRow() As Patient_pconnectRow
            Return CType(Me.NewRow, Patient_pconnectRow)
        End Function

        ''' <summary>
        ''' The base class calls this for each row it creates, whether from NewRow or from rows
        ''' loaded or merged in. That is what lets any row in Rows be cast to Patient_pconnectRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New Patient_pconnectRow(builder)
        End Function

        ''' <summary>
        ''' Tells the base class which row type to use when it builds typed row arrays, such as the
        ''' result of Select.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(Patient_pconnectRow)
        End Function

        ''' <summary>
        ''' These four overrides only pass the event arguments to the base, which raises RowChanged,
        ''' RowChanging, RowDeleted or RowDeleting as usual. They add no behaviour of their own.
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
        ''' Rows.Remove takes the row out of the collection at once, acting like Delete followed by
        ''' AcceptChanges. No Deleted row remains afterwards for later change tracking to see.
        ''' </summary>
        Public Sub RemovePatient_pconnectRow(ByVal row As Patient_pconnectRow)
            Me.Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' Assigning a one-element ItemArray sets only the column at ordinal 0,
        ''' Patient_pconnect_id, to 0. The other nine columns keep the DBNull they had from NewRow
        ''' when Rows.Add runs.
        ''' </summary>
        Public Function AddPatient_pconnectRow() As Patient_pconnectRow
            Dim rowPatient_pconnectRow As Patient_pconnectRow = CType(Me.NewRow, Patient_pconnectRow)
            rowPatient_pconnectRow.ItemArray = New Object() {0}
            Me.Rows.Add(rowPatient_pconnectRow)
            Return rowPatient_pconnectRow
        End Function

    End Class

    ''' <summary>
    ''' This class follows the same structure as the one above, with twenty-three columns.
    ''' Construction, cloning, row creation and the Find, Add and Remove members behave the same way
    ''' under these names.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Patient_public_moneyTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Instance fields like those above. A Clone or InitClass on another instance does not
        ''' change what this instance's column properties return.
        ''' </summary>
        Private m_Patient_public_money_idColumn As DataColumn
        Private m_Patient_idColumn As DataColumn
        Private m_Public_seqColumn As DataColumn
        Private m_Public_noColumn As DataColumn
        Private m_PaymentColumn As DataColumn
        Private m_Burden_noColumn As DataColumn
        Private m_Recipient_noColumn As DataColumn
        Private m_Application_start_dateColumn As DataColumn
        Private m_Application_end_dateColumn As DataColumn
        Private m_Check_dateColumn As DataColumn
        Private m_Time_limitColumn As DataColumn
        Private m_Public_disp_noColumn As DataColumn
        Private m_RateColumn As DataColumn
        Private m_Upper_amountColumn As DataColumn
        Private m_Low_incomeColumn As DataColumn
        Private m_Upper_burden_amountColumn As DataColumn
        Private m_Delete_kbnColumn As DataColumn
        Private m_Base_idColumn As DataColumn
        Private m_Create_dateColumn As DataColumn
        Private m_Create_user_idColumn As DataColumn
        Private m_Update_dateColumn As DataColumn
        Private m_Update_user_idColumn As DataColumn
        Private m_Data_stateColumn As DataColumn

        ''' <summary>
        ''' This is the constructor that CreateInstance uses. It builds all twenty-three columns
        ''' through InitClass, so the column properties are set once it returns.
        ''' </summary>
        Friend Sub New()
            MyBase.New("Patient_public_moneyTable")
            InitClass()
        End Sub

        ''' <summary>
        ''' As in the other class, the source table must belong to a DataSet, and CaseSensitive,
        ''' Locale and Namespace are copied only where they differ from that DataSet's values. No
        ''' columns are built here, so each column property returns Nothing until InitClass or
        ''' InitVars assigns it.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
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
        ''' Count is Rows.Count, which includes rows marked Deleted but not yet accepted. It is
        ''' hidden from design-time property grids.
        ''' </summary>
        <System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' The index goes straight to Rows, so it must lie between 0 and Count - 1. The cast holds
        ''' because rows are created through NewRowFromBuilder.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As Patient_public_moneyRow
            Get
                Return CType(Me.Rows(index), Patient_public_moneyRow)
            End Get
        End Property

        ''' <summary>
        ''' The column properties return the fields as last set by InitClass or InitVars, and they
        ''' are visible only inside the same assembly.
        ''' </summary>
        Friend ReadOnly Property Patient_public_money_idColumn() As DataColumn
            Get
                Return Me.m_Patient_public_money_idColumn
            End Get
        End Property

        Friend ReadOnly Property Patient_idColumn() As DataColumn
            Get
                Return Me.m_Patient_idColumn
            End Get
        End Property

        Friend ReadOnly Property Public_seqColumn() As DataColumn
            Get
                Return Me.m_Public_seqColumn
            End Get
        End Property

        Friend ReadOnly Property Public_noColumn() As DataColumn
            Get
                Return Me.m_Public_noColumn
            End Get
        End Property

        Friend ReadOnly Property PaymentColumn() As DataColumn
            Get
                Return Me.m_PaymentColumn
            End Get
        End Property

        Friend ReadOnly Property Burden_noColumn() As DataColumn
            Get
                Return Me.m_Burden_noColumn
            End Get
        End Property

        Friend ReadOnly Property Recipient_noColumn() As DataColumn
            Get
                Return Me.m_Recipient_noColumn
            End Get
        End Property

        Friend ReadOnly Property Application_start_dateColumn() As DataColumn
            Get
                Return Me.m_Application_start_dateColumn
            End Get
        End Property

        Friend ReadOnly Property Application_end_dateColumn() As DataColumn
            Get
                Return Me.m_Application_end_dateColumn
            End Get
        End Property

        Friend ReadOnly Property Check_dateColumn() As DataColumn
            Get
                Return Me.m_Check_dateColumn
            End Get
        End Property

        Friend ReadOnly Property Time_limitColumn() As DataColumn
            Get
                Return Me.m_Time_limitColumn
            End Get
        End Property

        Friend ReadOnly Property Public_disp_noColumn() As DataColumn
            Get
                Return Me.m_Public_disp_noColumn
            End Get
        End Property

        Friend ReadOnly Property RateColumn() As DataColumn
            Get
                Return Me.m_RateColumn
            End Get
        End Property

        Friend ReadOnly Property Upper_amountColumn() As DataColumn
            Get
                Return Me.m_Upper_amountColumn
            End Get
        End Property

        Friend ReadOnly Property Low_incomeColumn() As DataColumn
            Get
                Return Me.m_Low_incomeColumn
            End Get
        End Property

        Friend ReadOnly Property Upper_burden_amountColumn() As DataColumn
            Get
                Return Me.m_Upper_burden_amountColumn
            End Get
        End Property

        Friend ReadOnly Property Delete_kbnColumn() As DataColumn
            Get
                Return Me.m_Delete_kbnColumn
            End Get
        End Property

        Friend ReadOnly Property Base_idColumn() As DataColumn
            Get
                Return Me.m_Base_idColumn
            End Get
        End Property

        Friend ReadOnly Property Create_dateColumn() As DataColumn
            Get
                Return Me.m_Create_dateColumn
            End Get
        End Property

        Friend ReadOnly Property Create_user_idColumn() As DataColumn
            Get
                Return Me.m_Create_user_idColumn
            End Get
        End Property

        Friend ReadOnly Property Update_dateColumn() As DataColumn
            Get
                Return Me.m_Update_dateColumn
            End Get
        End Property

        Friend ReadOnly Property Update_user_idColumn() As DataColumn
            Get
                Return Me.m_Update_user_idColumn
            End Get
        End Property

        Friend ReadOnly Property Data_stateColumn() As DataColumn
            Get
                Return Me.m_Data_stateColumn
            End Get
        End Property

        ''' <summary>
        ''' Rows.Add checks the constraints. DBNull in any of the eight columns with AllowDBNull
        ''' False, such as Public_seq, makes the add throw, and so does a row that belongs to
        ''' another table.
        ''' </summary>
        Public Sub AddPatient_public_moneyRow(ByVal row As Patient_public_moneyRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' This needs a one-column PrimaryKey on the table that accepts an Integer, because
        ''' Rows.Find matches the one-element array against that key. It returns Nothing when no row
        ''' has the id.
        ''' </summary>
        Public Function FindByPrimaryKey(ByVal patient_public_money_id As Integer) As Patient_public_moneyRow
            Return CType(Me.Rows.Find(New Object() {patient_public_money_id}), Patient_public_moneyRow)
        End Function

        ''' <summary>
        ''' Returns the enumerator of Rows, so For Each over the table yields its DataRow objects.
        ''' </summary>
        Public Overloads Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' The cast depends on CreateInstance. InitVars then points the column fields at the
        ''' clone's columns.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As Patient_public_moneyTable = CType(MyBase.Clone, Patient_public_moneyTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Overriding this lets the base Clone and Copy create a Patient_public_moneyTable, which
        ''' the cast in Clone depends on.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New Patient_public_moneyTable
        End Function

        ''' <summary>
        ''' Fields are re-read by exact column name. A name missing from Columns leaves its field
        ''' Nothing, since the name indexer returns Nothing instead of throwing.
        ''' </summary>
        Friend Sub InitVars()
            Me.m_Patient_public_money_idColumn = MyBase.Columns("Patient_public_money_id")
            Me.m_Patient_idColumn = MyBase.Columns("Patient_id")
            Me.m_Public_seqColumn = MyBase.Columns("Public_seq")
            Me.m_Public_noColumn = MyBase.Columns("Public_no")
            Me.m_PaymentColumn = MyBase.Columns("Payment")
            Me.m_Burden_noColumn = MyBase.Columns("Burden_no")
            Me.m_Recipient_noColumn = MyBase.Columns("Recipient_no")
            Me.m_Application_start_dateColumn = MyBase.Columns("Application_start_date")
            Me.m_Application_end_dateColumn = MyBase.Columns("Application_end_date")
            Me.m_Check_dateColumn = MyBase.Columns("Check_date")
            Me.m_Time_limitColumn = MyBase.Columns("Time_limit")
            Me.m_Public_disp_noColumn = MyBase.Columns("Public_disp_no")
            Me.m_RateColumn = MyBase.Columns("Rate")
            Me.m_Upper_amountColumn = MyBase.Columns("Upper_amount")
            Me.m_Low_incomeColumn = MyBase.Columns("Low_income")
            Me.m_Upper_burden_amountColumn = MyBase.Columns("Upper_burden_amount")
            Me.m_Delete_kbnColumn = MyBase.Columns("Delete_kbn")
            Me.m_Base_idColumn = MyBase.Columns("Base_id")
            Me.m_Create_dateColumn = MyBase.Columns("Create_date")
            Me.m_Create_user_idColumn = MyBase.Columns("Create_user_id")
            Me.m_Update_dateColumn = MyBase.Columns("Update_date")
            Me.m_Update_user_idColumn = MyBase.Columns("Update_user_id")
            Me.m_Data_stateColumn = MyBase.Columns("Data_state")
        End Sub

        ''' <summary>
        ''' The add order fixes the ordinals from Patient_public_money_id at 0 to Data_state at 22.
        ''' Patient_public_money_id, Patient_id, Public_seq and the five audit columns (Create_date,
        ''' Create_user_id, Update_date, Update_user_id, Data_state) reject DBNull. The remaining
        ''' fifteen may be left empty.
        ''' </summary>
        Friend Sub InitClass()
            Me.m_Patient_public_money_idColumn = New DataColumn("Patient_public_money_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Patient_public_money_idColumn)
            Me.m_Patient_public_money_idColumn.AllowDBNull = False
            Me.m_Patient_public_money_idColumn.Caption = "Patient_public_money_id"
            Me.m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Patient_idColumn)
            Me.m_Patient_idColumn.AllowDBNull = False
            Me.m_Patient_idColumn.Caption = "Patient_id"
            Me.m_Public_seqColumn = New DataColumn("Public_seq", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Public_seqColumn)
            Me.m_Public_seqColumn.AllowDBNull = False
            Me.m_Public_seqColumn.Caption = "Public_seq"
            ' Public_no, Payment, Burden_no, Recipient_no, Time_limit and Delete_kbn are String
            ' columns. Any value stored in them is converted to a string.
            Me.m_Public_noColumn = New DataColumn("Public_no", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Public_noColumn)
            Me.m_Public_noColumn.AllowDBNull = True
            Me.m_Public_noColumn.Caption = "Public_no"
            Me.m_PaymentColumn = New DataColumn("Payment", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_PaymentColumn)
            Me.m_PaymentColumn.AllowDBNull = True
            Me.m_PaymentColumn.Caption = "Payment"
            Me.m_Burden_noColumn = New DataColumn("Burden_no", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Burden_noColumn)
            Me.m_Burden_noColumn.AllowDBNull = True
            Me.m_Burden_noColumn.Caption = "Burden_no"
            Me.m_Recipient_noColumn = New DataColumn("Recipient_no", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Recipient_noColumn)
            Me.m_Recipient_noColumn.AllowDBNull = True
            Me.m_Recipient_noColumn.Caption = "Recipient_no"
            ' Application_start_date, Application_end_date and Check_date are nullable Date
            ' columns. Create_date and Update_date, by contrast, are required.
            Me.m_Application_start_dateColumn = New DataColumn("Application_start_date", GetType(Date), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Application_start_dateColumn)
            Me.m_Application_start_dateColumn.AllowDBNull = True
            Me.m_Application_start_dateColumn.Caption = "Application_start_date"
            Me.m_Application_end_dateColumn = New DataColumn("Application_end_date", GetType(Date), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Application_end_dateColumn)
            Me.m_Application_end_dateColumn.AllowDBNull = True
            Me.m_Application_end_dateColumn.Caption = "Application_end_date"
            Me.m_Check_dateColumn = New DataColumn("Check_date", GetType(Date), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Check_dateColumn)
            Me.m_Check_dateColumn.AllowDBNull = True
            Me.m_Check_dateColumn.Caption = "Check_date"
            Me.m_Time_limitColumn = New DataColumn("Time_limit", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Time_limitColumn)
            Me.m_Time_limitColumn.AllowDBNull = True
            Me.m_Time_limitColumn.Caption = "Time_limit"
            Me.m_Public_disp_noColumn = New DataColumn("Public_disp_no", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Public_disp_noColumn)
            Me.m_Public_disp_noColumn.AllowDBNull = True
            Me.m_Public_disp_noColumn.Caption = "Public_disp_no"
            Me.m_RateColumn = New DataColumn("Rate", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_RateColumn)
            Me.m_RateColumn.AllowDBNull = True
            Me.m_RateColumn.Caption = "Rate"
            Me.m_Upper_amountColumn = New DataColumn("Upper_amount", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Upper_amountColumn)
            Me.m_Upper_amountColumn.AllowDBNull = True
            Me.m_Upper_amountColumn.Caption = "Upper_amount"
            Me.m_Low_incomeColumn = New DataColumn("Low_income", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Low_incomeColumn)
            Me.m_Low_incomeColumn.AllowDBNull = True
            Me.m_Low_incomeColumn.Caption = "Low_income"
            ' Upper_burden_amount is the only Decimal column. Rate, Upper_amount, Low_income and
            ' Public_disp_no are Integer, so values stored there are converted to Integer.
            Me.m_Upper_burden_amountColumn = New DataColumn("Upper_burden_amount", GetType(Decimal), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Upper_burden_amountColumn)
            Me.m_Upper_burden_amountColumn.AllowDBNull = True
            Me.m_Upper_burden_amountColumn.Caption = "Upper_burden_amount"
            Me.m_Delete_kbnColumn = New DataColumn("Delete_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Delete_kbnColumn)
            Me.m_Delete_kbnColumn.AllowDBNull = True
            Me.m_Delete_kbnColumn.Caption = "Delete_kbn"
            Me.m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Base_idColumn)
            Me.m_Base_idColumn.AllowDBNull = True
            Me.m_Base_idColumn.Caption = "Base_id"
            Me.m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Create_dateColumn)
            Me.m_Create_dateColumn.AllowDBNull = False
            Me.m_Create_dateColumn.Caption = "Create_date"
            Me.m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Create_user_idColumn)
            Me.m_Create_user_idColumn.AllowDBNull = False
            Me.m_Create_user_idColumn.Caption = "Create_user_id"
            Me.m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Update_dateColumn)
            Me.m_Update_dateColumn.AllowDBNull = False
            Me.m_Update_dateColumn.Caption = "Update_date"
            Me.m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Update_user_idColumn)
            Me.m_Update_user_idColumn.AllowDBNull = False
            Me.m_Update_user_idColumn.Caption = "Update_user_id"
            ' Data_state has the DataState enum as its DataType, as in the other table.
            Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Data_stateColumn)
            Me.m_Data_stateColumn.AllowDBNull = False
            Me.m_Data_stateColumn.Caption = "Data_state"
        End Sub

        ''' <summary>
        ''' The cast succeeds because NewRow builds rows through NewRowFromBuilder. The new row is
        ''' detached, with each column at DBNull, until it is filled and added.
        ''' </summary>
        Public Function NewPatient_public_moneyRow() As Patient_public_moneyRow
            Return CType(Me.NewRow, Patient_public_moneyRow)
        End Function

        ''' <summary>
        ''' The base class calls this for each row it creates, including rows loaded or merged in,
        ''' so any row in Rows can be cast to Patient_public_moneyRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New Patient_public_moneyRow(builder)
        End Function

        ''' <summary>
        ''' Gives the base class the row type it uses when building typed row arrays, for example
        ''' from Select.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(Patient_public_moneyRow)
        End Function

        ''' <summary>
        ''' The four row-event overrides only forward to the base, which raises the matching event.
        ''' They add no behaviour.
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
        ''' Rows.Remove acts like Delete followed by AcceptChanges, so the row leaves the collection
        ''' with no Deleted state kept.
        ''' </summary>
        Public Sub RemovePatient_public_moneyRow(ByVal row As Patient_public_moneyRow)
            Me.Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' The one-element ItemArray sets only ordinal 0, Patient_public_money_id, to 0. The other
        ''' twenty-two columns keep the DBNull they had from NewRow when Rows.Add runs.
        ''' </summary>
        Public Function AddPatient_public_moneyRow() As Patient_public_moneyRow
            Dim rowPatient_public_moneyRow As Patient_public_moneyRow = CType(Me.NewRow, Patient_public_moneyRow)
            rowPatient_public_moneyRow.ItemArray = New Object() {0}
            Me.Rows.Add(rowPatient_public_moneyRow)
            Return rowPatient_public_moneyRow
        End Function

    End Class

End Namespace
