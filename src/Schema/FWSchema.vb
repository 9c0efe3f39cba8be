' Defines two typed DataTable classes: one holds Mail_react rows and the other holds Mask rows
' keyed by clinic id. Each class comes with a typed row class. The parameterless constructor calls
' InitClass, which creates every column and caches it in a field. Clone calls InitVars instead,
' which looks the same columns up by name on the copy. New rows come from the base NewRow, which
' the base class routes through NewRowFromBuilder so that each row is of the typed row class. The
' indexer, finder and factory methods then cast rows back from the Rows collection.
Namespace Schema

#Region "Mail_react"
    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over this class's members rather than into them.
    ''' Every column InitClass adds to this table is non-nullable, so a row can only be added once
    ''' all of its values are set.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Mail_reactTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Cached column references, one per column. InitClass sets them on construction, InitVars
        ''' resets them on a clone, and the Friend column properties hand them out.
        ''' </summary>
        Private m_Mail_react_idColumn As DataColumn
        Private m_Mail_control_idColumn As DataColumn
        Private m_Patient_idColumn As DataColumn
        Private m_Send_stateColumn As DataColumn
        Private m_Mail_react_kbnColumn As DataColumn
        Private m_Base_idColumn As DataColumn
        Private m_Create_dateColumn As DataColumn
        Private m_Create_user_idColumn As DataColumn
        Private m_Update_dateColumn As DataColumn
        Private m_Update_user_idColumn As DataColumn
        Private m_Data_stateColumn As DataColumn

        ''' <summary>
        ''' Builds the whole column set at once, so a table made here is ready for NewMail_reactRow.
        ''' CreateInstance relies on this constructor.
        ''' </summary>
        Friend Sub New()
            MyBase.New("Mail_reactTable")
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Copies table-level settings from an existing table but adds no columns and does not call
        ''' InitVars. The source must belong to a DataSet, because table.DataSet is read for each
        ''' comparison.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            ' CaseSensitive, Locale and Namespace are copied only when the source differs from its
            ' own DataSet; matching values are left to follow whatever DataSet this table joins.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their ToString names, so two culture objects both named
            ' ja-JP count as the same and nothing is copied.
            If table.Locale.ToString() <> table.DataSet.Locale.ToString() Then
                Me.Locale = table.Locale
            End If
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            ' These three settings are copied unconditionally, whatever the DataSet holds.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        ''' <summary>
        ''' Browsable(False) hides Count from designer property grids; the value simply mirrors
        ''' Rows.Count.
        ''' </summary>
        <System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Default property, so table(i) returns the i-th row already cast. An index outside 0 to
        ''' Count - 1 throws from the Rows collection.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As Mail_reactRow
            Get
                Return CType(Me.Rows(index), Mail_reactRow)
            End Get
        End Property

        ''' <summary>
        ''' The Friend column accessors return the cached fields and are Nothing until InitClass or
        ''' InitVars has run on this instance.
        ''' </summary>
        Friend ReadOnly Property Mail_react_idColumn() As DataColumn
            Get
                Return m_Mail_react_idColumn
            End Get
        End Property

        Friend ReadOnly Property Mail_control_idColumn() As DataColumn
            Get
                Return m_Mail_control_idColumn
            End Get
        End Property

        Friend ReadOnly Property Patient_idColumn() As DataColumn
            Get
                Return m_Patient_idColumn
            End Get
        End Property

        Friend ReadOnly Property Send_stateColumn() As DataColumn
            Get
                Return m_Send_stateColumn
            End Get
        End Property

        Friend ReadOnly Property Mail_react_kbnColumn() As DataColumn
            Get
                Return m_Mail_react_kbnColumn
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
        ''' The row must come from this table's NewRow. Rows.Add throws if the row already belongs
        ''' to a table or if a non-nullable column still holds DBNull.
        ''' </summary>
        Public Sub AddMail_reactRow(ByVal row As Mail_reactRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Wraps the id in a one-element key array for Rows.Find. Rows.Find needs the table's
        ''' PrimaryKey to be set and throws MissingPrimaryKeyException when it is not; an id with no
        ''' matching row returns Nothing.
        ''' </summary>
        Public Function FindByPrimaryKey(ByVal mail_react_id As Integer) As Mail_reactRow
            Return CType(Me.Rows.Find(New Object() {mail_react_id}), Mail_reactRow)
        End Function

        ''' <summary>
        ''' Lets For Each walk the table directly. Items come back as Object and must be cast to
        ''' Mail_reactRow.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator()
        End Function

        ''' <summary>
        ''' MyBase.Clone copies the schema into an instance made by CreateInstance, which is why the
        ''' cast to Mail_reactTable holds. InitVars then points the cached fields at the clone's own
        ''' columns.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As Mail_reactTable = CType(MyBase.Clone(), Mail_reactTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' The base class calls this when it needs a new table of the same kind, as in Clone, so
        ''' copies stay Mail_reactTable instead of plain DataTable.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New Mail_reactTable()
        End Function

        ''' <summary>
        ''' Each lookup is by column name, and a name that is not present leaves its field Nothing
        ''' instead of throwing. Renaming a column in InitClass therefore needs the same change
        ''' here.
        ''' </summary>
        Friend Sub InitVars()
            m_Mail_react_idColumn = Me.Columns("Mail_react_id")
            m_Mail_control_idColumn = Me.Columns("Mail_control_id")
            m_Patient_idColumn = Me.Columns("Patient_id")
            m_Send_stateColumn = Me.Columns("Send_state")
            m_Mail_react_kbnColumn = Me.Columns("Mail_react_kbn")
            m_Base_idColumn = Me.Columns("Base_id")
            m_Create_dateColumn = Me.Columns("Create_date")
            m_Create_user_idColumn = Me.Columns("Create_user_id")
            m_Update_dateColumn = Me.Columns("Update_date")
            m_Update_user_idColumn = Me.Columns("Update_user_id")
            m_Data_stateColumn = Me.Columns("Data_state")
        End Sub

        ''' <summary>
        ''' Adds the columns in a fixed order, setting AllowDBNull and Caption on each after it is
        ''' added. The parameterless AddMail_reactRow fills values by position through ItemArray, so
        ''' Mail_react_id must stay the first column.
        ''' </summary>
        Friend Sub InitClass()
            m_Mail_react_idColumn = New DataColumn("Mail_react_id", GetType(Integer), Nothing, MappingType.Element)
            Me.Columns.Add(m_Mail_react_idColumn)
            m_Mail_react_idColumn.AllowDBNull = False
            m_Mail_react_idColumn.Caption = "Mail_react_id"
            m_Mail_control_idColumn = New DataColumn("Mail_control_id", GetType(Integer), Nothing, MappingType.Element)
            Me.Columns.Add(m_Mail_control_idColumn)
            m_Mail_control_idColumn.AllowDBNull = False
            m_Mail_control_idColumn.Caption = "Mail_control_id"
            m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, MappingType.Element)
            Me.Columns.Add(m_Patient_idColumn)
            m_Patient_idColumn.AllowDBNull = False
            m_Patient_idColumn.Caption = "Patient_id"
            ' Send_state, Mail_react_kbn and Data_state take enum types from the common Enums
            ' namespace, so these columns hold enum values rather than plain integers.
            m_Send_stateColumn = New DataColumn("Send_state", GetType(FENDAZA.Common.Enums.SendState), Nothing, MappingType.Element)
            Me.Columns.Add(m_Send_stateColumn)
            m_Send_stateColumn.AllowDBNull = False
            m_Send_stateColumn.Caption = "Send_state"
            m_Mail_react_kbnColumn = New DataColumn("Mail_react_kbn", GetType(FENDAZA.Common.Enums.MailReactKbn), Nothing, MappingType.Element)
            Me.Columns.Add(m_Mail_react_kbnColumn)
            m_Mail_react_kbnColumn.AllowDBNull = False
            m_Mail_react_kbnColumn.Caption = "Mail_react_kbn"
            m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, MappingType.Element)
            Me.Columns.Add(m_Base_idColumn)
            m_Base_idColumn.AllowDBNull = False
            m_Base_idColumn.Caption = "Base_id"
            ' The audit columns (create and update date and user, plus Data_state) are required
            ' here, as they are in MaskTable.
            m_Create_dateColumn = New DataColumn("Create_date", GetType(DateTime), Nothing, MappingType.Element)
            Me.Columns.Add(m_Create_dateColumn)
            m_Create_dateColumn.AllowDBNull = False
            m_Create_dateColumn.Caption = "Create_date"
            m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, MappingType.Element)
            Me.Columns.Add(m_Create_user_idColumn)
            m_Create_user_idColumn.AllowDBNull = False
            m_Create_user_idColumn.Caption = "Create_user_id"
            m_Update_dateColumn = New DataColumn("Update_date", GetType(DateTime), Nothing, MappingType.Element)
            Me.Columns.Add(m_Update_dateColumn)
            m_Update_dateColumn.AllowDBNull = False
            m_Update_dateColumn.Caption = "Update_date"
            m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, MappingType.Element)
            Me.Columns.Add(m_Update_user_idColumn)
            m_Update_user_idColumn.AllowDBNull = False
            m_Update_user_idColumn.Caption = "Update_user_id"
            m_Data_stateColumn = New DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, MappingType.Element)
            Me.Columns.Add(m_Data_stateColumn)
            m_Data_stateColumn.AllowDBNull = False
            m_Data_stateColumn.Caption = "Data_state"
        End Sub

        ''' <summary>
        ''' NewRow goes through NewRowFromBuilder, so this cast always succeeds. The row stays
        ''' detached until it is passed to AddMail_reactRow.
        ''' </summary>
        Public Function NewMail_reactRow() As Mail_reactRow
            Return CType(Me.NewRow(), Mail_reactRow)
        End Function

        ''' <summary>
        ''' The base NewRow calls this hook to construct each row; returning Mail_reactRow here is
        ''' what makes every row in the table typed.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New Mail_reactRow(builder)
        End Function

        ''' <summary>
        ''' Reports the row class this table produces to the base DataTable.
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(Mail_reactRow)
        End Function

        ''' <summary>
        ''' This and the next three overrides only forward to the base class, which raises the
        ''' RowChanged, RowChanging, RowDeleted and RowDeleting events.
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
        ''' Removes the row from the collection outright. DataRow.Delete, by contrast, only marks a
        ''' row deleted until changes are accepted.
        ''' </summary>
        Public Sub RemoveMail_reactRow(ByVal row As Mail_reactRow)
            Me.Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' Creates, fills and adds a row in one call, then returns it.
        ''' </summary>
        Public Function AddMail_reactRow() As Mail_reactRow
            Dim row As Mail_reactRow = CType(Me.NewRow(), Mail_reactRow)
            ' A one-element ItemArray sets only the first column, Mail_react_id, to 0 and leaves
            ' the later columns with the values NewRow gave them.
            row.ItemArray = New Object() {0}
            Me.Rows.Add(row)
            Return row
        End Function

    End Class
#End Region

#Region "Mask"
    ''' <summary>
    ''' Shares the structure of Mail_reactTable but holds rows keyed by Clinic_id. The seven flag
    ''' columns and Base_id accept DBNull, so each flag can be True, False or unset. Clinic_id and
    ''' the audit columns are required.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class MaskTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Cached column references. InitClass sets them on construction, InitVars resets them
        ''' after Clone, and the Friend column properties hand them out.
        ''' </summary>
        Private m_Clinic_idColumn As DataColumn
        Private m_Birthday_flagColumn As DataColumn
        Private m_Home_phone_flagColumn As DataColumn
        Private m_Mobile_phone_flagColumn As DataColumn
        Private m_Fax_flagColumn As DataColumn
        Private m_Mail_personal_flagColumn As DataColumn
        Private m_Mail_mobile_flagColumn As DataColumn
        Private m_Address_flagColumn As DataColumn
        Private m_Base_idColumn As DataColumn
        Private m_Create_dateColumn As DataColumn
        Private m_Create_user_idColumn As DataColumn
        Private m_Update_dateColumn As DataColumn
        Private m_Update_user_idColumn As DataColumn
        Private m_Data_stateColumn As DataColumn

        ''' <summary>
        ''' Builds every column at once; CreateInstance relies on this to produce clones of the same
        ''' shape.
        ''' </summary>
        Friend Sub New()
            MyBase.New("MaskTable")
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Copies table-level settings only and builds no columns. CaseSensitive, Locale and
        ''' Namespace are copied only when they differ from the source's DataSet, and the source
        ''' must belong to a DataSet.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If table.Locale.ToString() <> table.DataSet.Locale.ToString() Then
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
        ''' Hidden from designer property grids; the value mirrors Rows.Count.
        ''' </summary>
        <System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' table(i) returns the i-th row already cast to MaskRow and throws when i is outside 0 to
        ''' Count - 1.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As MaskRow
            Get
                Return CType(Me.Rows(index), MaskRow)
            End Get
        End Property

        ''' <summary>
        ''' Each Friend column accessor returns its cached field, which stays Nothing until
        ''' InitClass or InitVars has run on this instance.
        ''' </summary>
        Friend ReadOnly Property Clinic_idColumn() As DataColumn
            Get
                Return m_Clinic_idColumn
            End Get
        End Property

        Friend ReadOnly Property Birthday_flagColumn() As DataColumn
            Get
                Return m_Birthday_flagColumn
            End Get
        End Property

        Friend ReadOnly Property Home_phone_flagColumn() As DataColumn
            Get
                Return m_Home_phone_flagColumn
            End Get
        End Property

        Friend ReadOnly Property Mobile_phone_flagColumn() As DataColumn
            Get
                Return m_Mobile_phone_flagColumn
            End Get
        End Property

        Friend ReadOnly Property Fax_flagColumn() As DataColumn
            Get
                Return m_Fax_flagColumn
            End Get
        End Property

        Friend ReadOnly Property Mail_personal_flagColumn() As DataColumn
            Get
                Return m_Mail_personal_flagColumn
            End Get
        End Property

        Friend ReadOnly Property Mail_mobile_flagColumn() As DataColumn
            Get
                Return m_Mail_mobile_flagColumn
            End Get
        End Property

        Friend ReadOnly Property Address_flagColumn() As DataColumn
            Get
                Return m_Address_flagColumn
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
        ''' The row must come from this table's NewRow. Rows.Add rejects a row that is already
        ''' attached, or one with DBNull in Clinic_id or an audit column.
        ''' </summary>
        Public Sub AddMaskRow(ByVal row As MaskRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Looks a row up by clinic id through Rows.Find. This needs the table's PrimaryKey to be
        ''' set, and an id with no matching row returns Nothing.
        ''' </summary>
        Public Function FindByPrimaryKey(ByVal clinic_id As Integer) As MaskRow
            Return CType(Me.Rows.Find(New Object() {clinic_id}), MaskRow)
        End Function

        ''' <summary>
        ''' For Each over the table yields MaskRow objects typed as Object.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator()
        End Function

        ''' <summary>
        ''' The base Clone creates the copy through CreateInstance; InitVars then rebinds the cached
        ''' fields to the clone's columns by name.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As MaskTable = CType(MyBase.Clone(), MaskTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Keeps copies made by the base class typed as MaskTable.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New MaskTable()
        End Function

        ''' <summary>
        ''' A column name missing from Columns leaves its field Nothing, so names here must match
        ''' InitClass exactly.
        ''' </summary>
        Friend Sub InitVars()
            m_Clinic_idColumn = Me.Columns("Clinic_id")
            m_Birthday_flagColumn = Me.Columns("Birthday_flag")
            m_Home_phone_flagColumn = Me.Columns("Home_phone_flag")
            m_Mobile_phone_flagColumn = Me.Columns("Mobile_phone_flag")
            m_Fax_flagColumn = Me.Columns("Fax_flag")
            m_Mail_personal_flagColumn = Me.Columns("Mail_personal_flag")
            m_Mail_mobile_flagColumn = Me.Columns("Mail_mobile_flag")
            m_Address_flagColumn = Me.Columns("Address_flag")
            m_Base_idColumn = Me.Columns("Base_id")
            m_Create_dateColumn = Me.Columns("Create_date")
            m_Create_user_idColumn = Me.Columns("Create_user_id")
            m_Update_dateColumn = Me.Columns("Update_date")
            m_Update_user_idColumn = Me.Columns("Update_user_id")
            m_Data_stateColumn = Me.Columns("Data_state")
        End Sub

        ''' <summary>
        ''' Adds the columns in a fixed order. Clinic_id must stay first because the parameterless
        ''' AddMaskRow sets values by position.
        ''' </summary>
        Friend Sub InitClass()
            m_Clinic_idColumn = New DataColumn("Clinic_id", GetType(Integer), Nothing, MappingType.Element)
            Me.Columns.Add(m_Clinic_idColumn)
            m_Clinic_idColumn.AllowDBNull = False
            m_Clinic_idColumn.Caption = "Clinic_id"
            ' Each flag is a nullable Boolean column. An unset flag is stored as DBNull.Value,
            ' which is distinct from False.
            m_Birthday_flagColumn = New DataColumn("Birthday_flag", GetType(Boolean), Nothing, MappingType.Element)
            Me.Columns.Add(m_Birthday_flagColumn)
            m_Birthday_flagColumn.AllowDBNull = True
            m_Birthday_flagColumn.Caption = "Birthday_flag"
            m_Home_phone_flagColumn = New DataColumn("Home_phone_flag", GetType(Boolean), Nothing, MappingType.Element)
            Me.Columns.Add(m_Home_phone_flagColumn)
            m_Home_phone_flagColumn.AllowDBNull = True
            m_Home_phone_flagColumn.Caption = "Home_phone_flag"
            m_Mobile_phone_flagColumn = New DataColumn("Mobile_phone_flag", GetType(Boolean), Nothing, MappingType.Element)
            Me.Columns.Add(m_Mobile_phone_flagColumn)
            m_Mobile_phone_flagColumn.AllowDBNull = True
            m_Mobile_phone_flagColumn.Caption = "Mobile_phone_flag"
            m_Fax_flagColumn = New DataColumn("Fax_flag", GetType(Boolean), Nothing, MappingType.Element)
            Me.Columns.Add(m_Fax_flagColumn)
            m_Fax_flagColumn.AllowDBNull = True
            m_Fax_flagColumn.Caption = "Fax_flag"
            m_Mail_personal_flagColumn = New DataColumn("Mail_personal_flag", GetType(Boolean), Nothing, MappingType.Element)
            Me.Columns.Add(m_Mail_personal_flagColumn)
            m_Mail_personal_flagColumn.AllowDBNull = True
            m_Mail_personal_flagColumn.Caption = "Mail_personal_flag"
            m_Mail_mobile_flagColumn = New DataColumn("Mail_mobile_flag", GetType(Boolean), Nothing, MappingType.Element)
            Me.Columns.Add(m_Mail_mobile_flagColumn)
            m_Mail_mobile_flagColumn.AllowDBNull = True
            m_Mail_mobile_flagColumn.Caption = "Mail_mobile_flag"
            m_Address_flagColumn = New DataColumn("Address_flag", GetType(Boolean), Nothing, MappingType.Element)
            Me.Columns.Add(m_Address_flagColumn)
            m_Address_flagColumn.AllowDBNull = True
            m_Address_flagColumn.Caption = "Address_flag"
            ' Base_id is nullable in this table, unlike in Mail_reactTable.
            m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, MappingType.Element)
            Me.Columns.Add(m_Base_idColumn)
            m_Base_idColumn.AllowDBNull = True
            m_Base_idColumn.Caption = "Base_id"
            ' The audit columns are required, so every row must have them filled before Rows.Add
            ' accepts it.
            m_Create_dateColumn = New DataColumn("Create_date", GetType(DateTime), Nothing, MappingType.Element)
            Me.Columns.Add(m_Create_dateColumn)
            m_Create_dateColumn.AllowDBNull = False
            m_Create_dateColumn.Caption = "Create_date"
            m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, MappingType.Element)
            Me.Columns.Add(m_Create_user_idColumn)
            m_Create_user_idColumn.AllowDBNull = False
            m_Create_user_idColumn.Caption = "Create_user_id"
            m_Update_dateColumn = New DataColumn("Update_date", GetType(DateTime), Nothing, MappingType.Element)
            Me.Columns.Add(m_Update_dateColumn)
            m_Update_dateColumn.AllowDBNull = False
            m_Update_dateColumn.Caption = "Update_date"
            m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, MappingType.Element)
            Me.Columns.Add(m_Update_user_idColumn)
            m_Update_user_idColumn.AllowDBNull = False
            m_Update_user_idColumn.Caption = "Update_user_id"
            m_Data_stateColumn = New DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, MappingType.Element)
            Me.Columns.Add(m_Data_stateColumn)
            m_Data_stateColumn.AllowDBNull = False
            m_Data_stateColumn.Caption = "Data_state"
        End Sub

        ''' <summary>
        ''' Returns a detached MaskRow; the cast holds because NewRowFromBuilder builds MaskRow.
        ''' </summary>
        Public Function NewMaskRow() As MaskRow
            Return CType(Me.NewRow(), MaskRow)
        End Function

        ''' <summary>
        ''' The base NewRow calls this hook, so every row of this table is a MaskRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New MaskRow(builder)
        End Function

        ''' <summary>
        ''' Reports MaskRow as the row class to the base DataTable.
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(MaskRow)
        End Function

        ''' <summary>
        ''' This and the next three overrides pass the events straight to the base class.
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
        ''' Removes the row outright instead of marking it deleted.
        ''' </summary>
        Public Sub RemoveMaskRow(ByVal row As MaskRow)
            Me.Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' Creates, fills and adds a row in one call. The one-element ItemArray sets only Clinic_id
        ''' to 0, and the other columns keep their NewRow values before the row is added.
        ''' </summary>
        Public Function AddMaskRow() As MaskRow
            Dim row As MaskRow = CType(Me.NewRow(), MaskRow)
            row.ItemArray = New Object() {0}
            Me.Rows.Add(row)
            Return row
        End Function

    End Class
#End Region

End Namespace
