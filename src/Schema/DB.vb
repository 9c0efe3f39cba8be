' Wraps single rows of four ADO.NET tables in typed classes. Each class reads and writes fields
' through the row indexer and converts the values with CInt, CStr, CDate or CType. Each row class
' is given its owning typed table in its constructor and casts it once. It then looks up every
' column through that cached table instead of by column name. Each column gets a getter, a setter,
' an Is…ColumnNull test and a Set…ColumnNull clear, because the typed getters throw on a DBNull
' cell and callers must test before they read. Three of the classes share base_id, create/update
' audit and data_state columns, and the last one holds only five string columns. The imported
' namespace supplies the DataState and SoapExpression enums that two of the getters cast to.
#Region "Imports"
Imports FENDAZA.Common.Enums
#End Region

Namespace Schema
    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over these accessors instead of into them. The
    ''' class is the typed row of Short_codeTable and carries id, code, kind, base, audit and
    ''' data_state fields, each mapped one-to-one onto a column of that table.
    ''' </summary>
    <DebuggerStepThrough()> _
    Public Class Short_codeRow
        Inherits DataRow

        ''' <summary>
        ''' Owning table, typed. It is set only in the constructor, and every accessor below reads
        ''' its column objects from it, so no accessor works before construction has finished.
        ''' </summary>
        Private m_Short_codeTable As Short_codeTable

        ''' <summary>
        ''' DataRowBuilder instances come only from a DataTable's own row creation, so rows of this
        ''' class are made through the table, for example by NewRow, and not by outside code.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            ' The base constructor must run first, because it is what attaches the row to its
            ' table and makes Me.Table usable on the next line.
            MyBase.New(rb)
            ' Casting once here saves a cast on every property access. If the builder belongs to a
            ' table that is not a Short_codeTable, CType throws InvalidCastException and no row is
            ' created.
            m_Short_codeTable = CType(Me.Table, Short_codeTable)
        End Sub


        ''' <summary>
        ''' short_code_id
        ''' </summary>
        Public Property Short_code_id() As Integer
            Get
                ' CInt on a DBNull cell throws InvalidCastException, so call
                ' IsShort_code_idColumnNull first whenever the column may be empty. Reading a row
                ' that has been deleted also throws, because the current version no longer exists.
                Return CInt(Me(m_Short_codeTable.Short_code_idColumn))
            End Get
            Set(ByVal Value As Integer)
                ' Writing through the indexer raises the table's ColumnChanging and ColumnChanged
                ' events. It also moves an attached Unchanged row to Modified, while a detached
                ' row stays Detached until it is added to the table.
                Me(m_Short_codeTable.Short_code_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' short_code
        ''' </summary>
        Public Property Short_code() As String
            Get
                ' CStr does not turn DBNull into Nothing or an empty string; it throws. An empty
                ' cell therefore has to be detected with IsShort_codeColumnNull instead of by
                ' checking the returned string.
                Return CStr(Me(m_Short_codeTable.Short_codeColumn))
            End Get
            Set(ByVal Value As String)
                Me(m_Short_codeTable.Short_codeColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' master_code
        ''' </summary>
        Public Property Master_code() As String
            Get
                ' This getter converts the same way as Short_code: a stored string comes back
                ' unchanged, and a null cell throws instead of yielding a default.
                Return CStr(Me(m_Short_codeTable.Master_codeColumn))
            End Get
            Set(ByVal Value As String)
                ' The setter stores the string as given. Passing Nothing is not the same as
                ' calling SetMaster_codeColumnNull, which writes DBNull explicitly.
                Me(m_Short_codeTable.Master_codeColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' master_kind
        ''' </summary>
        Public Property Master_kind() As String
            Get
                ' This getter throws on a null cell just like the other CStr getters, so guard it
                ' with IsMaster_kindColumnNull.
                Return CStr(Me(m_Short_codeTable.Master_kindColumn))
            End Get
            Set(ByVal Value As String)
                Me(m_Short_codeTable.Master_kindColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' division_code
        ''' </summary>
        Public Property Division_code() As String
            Get
                ' Division_code is read as text, so any numeric-looking content is returned as a
                ' string without being parsed.
                Return CStr(Me(m_Short_codeTable.Division_codeColumn))
            End Get
            Set(ByVal Value As String)
                Me(m_Short_codeTable.Division_codeColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' base_id
        ''' </summary>
        Public Property Base_id() As Integer
            Get
                ' Base_id is read with CInt, so a stored value outside the Integer range, or a
                ' DBNull, makes the read throw.
                Return CInt(Me(m_Short_codeTable.Base_idColumn))
            End Get
            Set(ByVal Value As Integer)
                Me(m_Short_codeTable.Base_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' create_date
        ''' </summary>
        Public Property Create_date() As Date
            Get
                ' CDate returns the stored DateTime exactly as held in the cell, with no time-zone
                ' or kind adjustment. Reading a null cell throws.
                Return CDate(Me(m_Short_codeTable.Create_dateColumn))
            End Get
            Set(ByVal Value As Date)
                Me(m_Short_codeTable.Create_dateColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' create_user_id
        ''' </summary>
        Public Property Create_user_id() As Integer
            Get
                ' Create_user_id is an Integer audit field. This class never fills it, so callers
                ' must set it themselves.
                Return CInt(Me(m_Short_codeTable.Create_user_idColumn))
            End Get
            Set(ByVal Value As Integer)
                Me(m_Short_codeTable.Create_user_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' update_date
        ''' </summary>
        Public Property Update_date() As Date
            Get
                ' The update timestamp is read in the same way as Create_date and is not refreshed
                ' automatically by the setters of the other columns.
                Return CDate(Me(m_Short_codeTable.Update_dateColumn))
            End Get
            Set(ByVal Value As Date)
                Me(m_Short_codeTable.Update_dateColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' update_user_id
        ''' </summary>
        Public Property Update_user_id() As Integer
            Get
                ' Update_user_id follows the same CInt rule as the other integer fields: a null
                ' cell throws, so check IsUpdate_user_idColumnNull first.
                Return CInt(Me(m_Short_codeTable.Update_user_idColumn))
            End Get
            Set(ByVal Value As Integer)
                Me(m_Short_codeTable.Update_user_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' data_state
        ''' </summary>
        Public Property Data_state() As DataState
            Get
                ' CType converts the stored value to DataState without checking that it names a
                ' member. A stored 99 therefore comes back as DataState 99, even if the enum has
                ' no member with that value.
                Return CType(Me(m_Short_codeTable.Data_stateColumn), DataState)
            End Get
            Set(ByVal Value As DataState)
                ' The enum is handed to the indexer boxed, and the column's DataType decides how
                ' it is stored in the cell.
                Me(m_Short_codeTable.Data_stateColumn) = Value
            End Set
        End Property


        ''' <summary>
        ''' short_code_id IS NULL
        ''' </summary>

        Public Function IsShort_code_idColumnNull() As Boolean
            ' IsNull tests the current version of the cell for DBNull. It is the only way to check
            ' this column before calling the Short_code_id getter, which would otherwise throw.
            Return IsNull(m_Short_codeTable.Short_code_idColumn)
        End Function

        ''' <summary>
        ''' short_code IS NULL
        ''' </summary>

        Public Function IsShort_codeColumnNull() As Boolean
            ' This is the guard for the Short_code getter. It returns True for DBNull but False
            ' for an empty string.
            Return IsNull(m_Short_codeTable.Short_codeColumn)
        End Function

        ''' <summary>
        ''' master_code IS NULL
        ''' </summary>

        Public Function IsMaster_codeColumnNull() As Boolean
            Return IsNull(m_Short_codeTable.Master_codeColumn)
        End Function

        ''' <summary>
        ''' master_kind IS NULL
        ''' </summary>

        Public Function IsMaster_kindColumnNull() As Boolean
            Return IsNull(m_Short_codeTable.Master_kindColumn)
        End Function

        ''' <summary>
        ''' division_code IS NULL
        ''' </summary>

        Public Function IsDivision_codeColumnNull() As Boolean
            Return IsNull(m_Short_codeTable.Division_codeColumn)
        End Function

        ''' <summary>
        ''' base_id IS NULL
        ''' </summary>

        Public Function IsBase_idColumnNull() As Boolean
            ' This is the guard for Base_id, which must be checked before the CInt getter reads
            ' the cell.
            Return IsNull(m_Short_codeTable.Base_idColumn)
        End Function

        ''' <summary>
        ''' create_date IS NULL
        ''' </summary>

        Public Function IsCreate_dateColumnNull() As Boolean
            ' This is the guard for Create_date. An empty date cell is reported here, because the
            ' CDate getter cannot return it.
            Return IsNull(m_Short_codeTable.Create_dateColumn)
        End Function

        ''' <summary>
        ''' create_user_id IS NULL
        ''' </summary>

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return IsNull(m_Short_codeTable.Create_user_idColumn)
        End Function

        ''' <summary>
        ''' update_date IS NULL
        ''' </summary>

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return IsNull(m_Short_codeTable.Update_dateColumn)
        End Function

        ''' <summary>
        ''' update_user_id IS NULL
        ''' </summary>

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return IsNull(m_Short_codeTable.Update_user_idColumn)
        End Function

        ''' <summary>
        ''' data_state IS NULL
        ''' </summary>

        Public Function IsData_stateColumnNull() As Boolean
            ' This is the guard for Data_state, which must be checked before the enum cast is
            ' applied to the cell.
            Return IsNull(m_Short_codeTable.Data_stateColumn)
        End Function


        ''' <summary>
        ''' short_code_id Set NULL
        ''' </summary>

        Public Sub SetShort_code_idColumnNull()
            ' Convert.DBNull is DBNull.Value. Writing it throws NoNullAllowedException if the
            ' column's AllowDBNull is False, so clearing a required column fails at this line.
            Me(m_Short_codeTable.Short_code_idColumn) = Convert.DBNull
        End Sub

        ''' <summary>
        ''' short_code Set NULL
        ''' </summary>

        Public Sub SetShort_codeColumnNull()
            ' This writes DBNull into the code cell. Afterwards IsShort_codeColumnNull returns
            ' True and the Short_code getter throws until a new value is set.
            Me(m_Short_codeTable.Short_codeColumn) = Convert.DBNull
        End Sub

        ''' <summary>
        ''' master_code Set NULL
        ''' </summary>

        Public Sub SetMaster_codeColumnNull()
            Me(m_Short_codeTable.Master_codeColumn) = Convert.DBNull
        End Sub

        ''' <summary>
        ''' master_kind Set NULL
        ''' </summary>

        Public Sub SetMaster_kindColumnNull()
            Me(m_Short_codeTable.Master_kindColumn) = Convert.DBNull
        End Sub

        ''' <summary>
        ''' division_code Set NULL
        ''' </summary>

        Public Sub SetDivision_codeColumnNull()
            Me(m_Short_codeTable.Division_codeColumn) = Convert.DBNull
        End Sub

        ''' <summary>
        ''' base_id Set NULL
        ''' </summary>

        Public Sub SetBase_idColumnNull()
            ' This clears Base_id. Like every setter it marks an attached row as Modified and
            ' raises the column-change events.
            Me(m_Short_codeTable.Base_idColumn) = Convert.DBNull
        End Sub

        ''' <summary>
        ''' create_date Set NULL
        ''' </summary>

        Public Sub SetCreate_dateColumnNull()
            Me(m_Short_codeTable.Create_dateColumn) = Convert.DBNull
        End Sub

        ''' <summary>
        ''' create_user_id Set NULL
        ''' </summary>

        Public Sub SetCreate_user_idColumnNull()
            Me(m_Short_codeTable.Create_user_idColumn) = Convert.DBNull
        End Sub

        ''' <summary>
        ''' update_date Set NULL
        ''' </summary>

        Public Sub SetUpdate_dateColumnNull()
            Me(m_Short_codeTable.Update_dateColumn) = Convert.DBNull
        End Sub

        ''' <summary>
        ''' update_user_id Set NULL
        ''' </summary>

        Public Sub SetUpdate_user_idColumnNull()
            Me(m_Short_codeTable.Update_user_idColumn) = Convert.DBNull
        End Sub

        ''' <summary>
        ''' data_state Set NULL
        ''' </summary>

        Public Sub SetData_stateColumnNull()
            ' This clears Data_state. The getter would then fail on the enum cast, so readers must
            ' test IsData_stateColumnNull.
            Me(m_Short_codeTable.Data_stateColumn) = Convert.DBNull
        End Sub

    End Class


    ''' <summary>
    ''' This is the typed row of Smtp_settingsTable. It holds host, port, sender, template,
    ''' authentication and priority fields together with the same base, audit and data_state columns
    ''' as the other tables.
    ''' </summary>
    <DebuggerStepThrough()> _
    Public Class Smtp_settingsRow
        Inherits DataRow

        ''' <summary>
        ''' Owning table in typed form. It is assigned once in the constructor, and every property
        ''' uses it to find its column.
        ''' </summary>
        Private m_Smtp_settingsTable As Smtp_settingsTable

        ''' <summary>
        ''' As with the other rows, only the table's row factory can supply the DataRowBuilder, so
        ''' instances come from the table.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            ' The row is attached to its table here, before Me.Table is read and cast on the next
            ' line.
            MyBase.New(rb)
            ' This throws InvalidCastException when the builder's table is not a
            ' Smtp_settingsTable.
            m_Smtp_settingsTable = CType(Me.Table, Smtp_settingsTable)
        End Sub

        ''' <summary>
        ''' smtp_settings_id
        ''' </summary>
        Public Property Smtp_settings_id() As Integer
            Get
                ' The settings id is read with CInt, so a null cell throws. Test
                ' IsSmtp_settings_idColumnNull before reading when the row is new.
                Return CInt(Me(m_Smtp_settingsTable.Smtp_settings_idColumn))
            End Get
            Set(ByVal Value As Integer)
                Me(m_Smtp_settingsTable.Smtp_settings_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' host
        ''' </summary>
        Public Property Host() As String
            Get
                ' The host is returned as the stored string, with no trimming or validation. A
                ' null cell throws.
                Return CStr(Me(m_Smtp_settingsTable.HostColumn))
            End Get
            Set(ByVal Value As String)
                Me(m_Smtp_settingsTable.HostColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' port
        ''' </summary>
        Public Property Port() As Integer
            Get
                ' The port is a plain Integer. This class does not check that it lies in any
                ' range, so whatever value is stored is returned.
                Return CInt(Me(m_Smtp_settingsTable.PortColumn))
            End Get
            Set(ByVal Value As Integer)
                Me(m_Smtp_settingsTable.PortColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' from_address
        ''' </summary>
        Public Property From_address() As String
            Get
                ' The sender address string is returned as stored, with no format check.
                Return CStr(Me(m_Smtp_settingsTable.From_addressColumn))
            End Get
            Set(ByVal Value As String)
                Me(m_Smtp_settingsTable.From_addressColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' from_displayname
        ''' </summary>
        Public Property From_displayname() As String
            Get
                ' The display name is read as text, and a DBNull cell throws instead of returning
                ' Nothing.
                Return CStr(Me(m_Smtp_settingsTable.From_displaynameColumn))
            End Get
            Set(ByVal Value As String)
                Me(m_Smtp_settingsTable.From_displaynameColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' This property has no summary, unlike its neighbours. It reads Subject_templateColumn as
        ''' a string, and its null test is IsSubject_templateColumnNull.
        ''' </summary>
        Public Property Subject_template() As String
            Get
                ' The template text is returned raw. Nothing in this class fills in or expands
                ' placeholders.
                Return CStr(Me(m_Smtp_settingsTable.Subject_templateColumn))
            End Get
            Set(ByVal Value As String)
                Me(m_Smtp_settingsTable.Subject_templateColumn) = Value
            End Set
        End Property

        Public Property Body_template() As String
            Get
                ' Body_template is returned as the stored string, and a null cell makes the read
                ' throw.
                Return CStr(Me(m_Smtp_settingsTable.Body_templateColumn))
            End Get
            Set(ByVal Value As String)
                Me(m_Smtp_settingsTable.Body_templateColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Need_auth is typed as Integer and not Boolean, so callers compare it numerically. CInt
        ''' on a DBNull cell throws.
        ''' </summary>
        Public Property Need_auth() As Integer
            Get
                Return CInt(Me(m_Smtp_settingsTable.Need_authColumn))
            End Get
            Set(ByVal Value As Integer)
                Me(m_Smtp_settingsTable.Need_authColumn) = Value
            End Set
        End Property

        Public Property User_name() As String
            Get
                ' User_name is read as text. It is an ordinary string column handled like Host.
                Return CStr(Me(m_Smtp_settingsTable.User_nameColumn))
            End Get
            Set(ByVal Value As String)
                Me(m_Smtp_settingsTable.User_nameColumn) = Value
            End Set
        End Property

        Public Property Password() As String
            Get
                ' The cell content is returned exactly as stored. The class applies no
                ' transformation in either direction.
                Return CStr(Me(m_Smtp_settingsTable.PasswordColumn))
            End Get
            Set(ByVal Value As String)
                ' The setter writes the given string straight into the cell, with no
                ' transformation.
                Me(m_Smtp_settingsTable.PasswordColumn) = Value
            End Set
        End Property

        Public Property Dest_priority() As Integer
            Get
                ' Dest_priority is read with CInt, so a null cell throws and values are returned
                ' without any range check.
                Return CInt(Me(m_Smtp_settingsTable.Dest_priorityColumn))
            End Get
            Set(ByVal Value As Integer)
                Me(m_Smtp_settingsTable.Dest_priorityColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' base_id
        ''' </summary>
        Public Property Base_id() As Integer
            Get
                ' Base_id is read here in the same way as in the other typed rows, with no
                ' cross-table check.
                Return CInt(Me(m_Smtp_settingsTable.Base_idColumn))
            End Get
            Set(ByVal Value As Integer)
                Me(m_Smtp_settingsTable.Base_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' create_date
        ''' </summary>
        Public Property Create_date() As Date
            Get
                ' The creation time is read with CDate and returned unchanged.
                Return CDate(Me(m_Smtp_settingsTable.Create_dateColumn))
            End Get
            Set(ByVal Value As Date)
                Me(m_Smtp_settingsTable.Create_dateColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' create_user_id
        ''' </summary>
        Public Property Create_user_id() As Integer
            Get
                Return CInt(Me(m_Smtp_settingsTable.Create_user_idColumn))
            End Get
            Set(ByVal Value As Integer)
                Me(m_Smtp_settingsTable.Create_user_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' update_date
        ''' </summary>
        Public Property Update_date() As Date
            Get
                ' The update time is likewise unchanged, and the setters of other columns do not
                ' touch it.
                Return CDate(Me(m_Smtp_settingsTable.Update_dateColumn))
            End Get
            Set(ByVal Value As Date)
                Me(m_Smtp_settingsTable.Update_dateColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' update_user_id
        ''' </summary>
        Public Property Update_user_id() As Integer
            Get
                Return CInt(Me(m_Smtp_settingsTable.Update_user_idColumn))
            End Get
            Set(ByVal Value As Integer)
                Me(m_Smtp_settingsTable.Update_user_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' data_state
        ''' </summary>
        Public Property Data_state() As DataState
            Get
                ' As in the other rows, the cast to DataState does not check range, so an
                ' undefined stored number is returned as-is.
                Return CType(Me(m_Smtp_settingsTable.Data_stateColumn), DataState)
            End Get
            Set(ByVal Value As DataState)
                Me(m_Smtp_settingsTable.Data_stateColumn) = Value
            End Set
        End Property


        ''' <summary>
        ''' smtp_settings_id IS NULL
        ''' </summary>

        Public Function IsSmtp_settings_idColumnNull() As Boolean
            ' This guards the settings-id getter and is true only for a DBNull cell.
            Return IsNull(m_Smtp_settingsTable.Smtp_settings_idColumn)
        End Function

        ''' <summary>
        ''' host IS NULL
        ''' </summary>

        Public Function IsHostColumnNull() As Boolean
            Return IsNull(m_Smtp_settingsTable.HostColumn)
        End Function

        ''' <summary>
        ''' port IS NULL
        ''' </summary>

        Public Function IsPortColumnNull() As Boolean
            Return IsNull(m_Smtp_settingsTable.PortColumn)
        End Function

        ''' <summary>
        ''' from_address IS NULL
        ''' </summary>

        Public Function IsFrom_addressColumnNull() As Boolean
            ' This guards From_address. It returns False for an empty string, because only DBNull
            ' counts as null.
            Return IsNull(m_Smtp_settingsTable.From_addressColumn)
        End Function

        ''' <summary>
        ''' from_displayname IS NULL
        ''' </summary>

        Public Function IsFrom_displaynameColumnNull() As Boolean
            Return IsNull(m_Smtp_settingsTable.From_displaynameColumn)
        End Function

        ''' <summary>
        ''' subject_template IS NULL
        ''' </summary>

        Public Function IsSubject_templateColumnNull() As Boolean
            ' This is the null test for the subject template, which must be checked before reading
            ' it with CStr.
            Return IsNull(m_Smtp_settingsTable.Subject_templateColumn)
        End Function

        ''' <summary>
        ''' body_template IS NULL
        ''' </summary>

        Public Function IsBody_templateColumnNull() As Boolean
            Return IsNull(m_Smtp_settingsTable.Body_templateColumn)
        End Function

        ''' <summary>
        ''' need_auth IS NULL
        ''' </summary>

        Public Function IsNeed_authColumnNull() As Boolean
            ' This guards Need_auth. A null cell here is distinct from a stored 0, which the
            ' getter can return.
            Return IsNull(m_Smtp_settingsTable.Need_authColumn)
        End Function

        ''' <summary>
        ''' user_name IS NULL
        ''' </summary>

        Public Function IsUser_nameColumnNull() As Boolean
            Return IsNull(m_Smtp_settingsTable.User_nameColumn)
        End Function

        ''' <summary>
        ''' password IS NULL
        ''' </summary>

        Public Function IsPasswordColumnNull() As Boolean
            ' This guards the Password getter, whose CStr conversion would throw on a DBNull cell.
            Return IsNull(m_Smtp_settingsTable.PasswordColumn)
        End Function

        ''' <summary>
        ''' dest_priority IS NULL
        ''' </summary>

        Public Function IsDest_priorityColumnNull() As Boolean
            ' This guards Dest_priority before its CInt read.
            Return IsNull(m_Smtp_settingsTable.Dest_priorityColumn)
        End Function

        ''' <summary>
        ''' base_id IS NULL
        ''' </summary>

        Public Function IsBase_idColumnNull() As Boolean
            Return IsNull(m_Smtp_settingsTable.Base_idColumn)
        End Function

        ''' <summary>
        ''' create_date IS NULL
        ''' </summary>

        Public Function IsCreate_dateColumnNull() As Boolean
            Return IsNull(m_Smtp_settingsTable.Create_dateColumn)
        End Function

        ''' <summary>
        ''' create_user_id IS NULL
        ''' </summary>

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return IsNull(m_Smtp_settingsTable.Create_user_idColumn)
        End Function

        ''' <summary>
        ''' update_date IS NULL
        ''' </summary>

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return IsNull(m_Smtp_settingsTable.Update_dateColumn)
        End Function

        ''' <summary>
        ''' update_user_id IS NULL
        ''' </summary>

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return IsNull(m_Smtp_settingsTable.Update_user_idColumn)
        End Function

        ''' <summary>
        ''' data_state IS NULL
        ''' </summary>

        Public Function IsData_stateColumnNull() As Boolean
            ' This guards the Data_state enum getter.
            Return IsNull(m_Smtp_settingsTable.Data_stateColumn)
        End Function


        ''' <summary>
        ''' smtp_settings_id Set NULL
        ''' </summary>

        Public Sub SetSmtp_settings_idColumnNull()
            ' This clears the settings id. If the column is required, writing DBNull throws
            ' NoNullAllowedException.
            Me(m_Smtp_settingsTable.Smtp_settings_idColumn) = Convert.DBNull
        End Sub

        ''' <summary>
        ''' host Set NULL
        ''' </summary>

        Public Sub SetHostColumnNull()
            ' This clears the host. Any later read of Host throws until a new string is set.
            Me(m_Smtp_settingsTable.HostColumn) = Convert.DBNull
        End Sub

        ''' <summary>
        ''' port Set NULL
        ''' </summary>

        Public Sub SetPortColumnNull()
            ' This clears the port. A cleared port is DBNull, not 0, and IsPortColumnNull reports
            ' it.
            Me(m_Smtp_settingsTable.PortColumn) = Convert.DBNull
        End Sub

        ''' <summary>
        ''' from_address Set NULL
        ''' </summary>

        Public Sub SetFrom_addressColumnNull()
            Me(m_Smtp_settingsTable.From_addressColumn) = Convert.DBNull
        End Sub

        ''' <summary>
        ''' from_displayname Set NULL
        ''' </summary>

        Public Sub SetFrom_displaynameColumnNull()
            Me(m_Smtp_settingsTable.From_displaynameColumn) = Convert.DBNull
        End Sub

        ''' <summary>
        ''' subject_template Set NULL
        ''' </summary>

        Public Sub SetSubject_templateColumnNull()
            Me(m_Smtp_settingsTable.Subject_templateColumn) = Convert.DBNull
        End Sub

        ''' <summary>
        ''' body_template Set NULL
        ''' </summary>

        Public Sub SetBody_templateColumnNull()
            ' This writes DBNull into the body template cell and marks an attached row as
            ' Modified.
            Me(m_Smtp_settingsTable.Body_templateColumn) = Convert.DBNull
        End Sub

        ''' <summary>
        ''' need_auth Set NULL
        ''' </summary>

        Public Sub SetNeed_authColumnNull()
            ' This clears Need_auth, leaving it distinct from both 0 and any other number.
            Me(m_Smtp_settingsTable.Need_authColumn) = Convert.DBNull
        End Sub

        ''' <summary>
        ''' user_name Set NULL
        ''' </summary>

        Public Sub SetUser_nameColumnNull()
            Me(m_Smtp_settingsTable.User_nameColumn) = Convert.DBNull
        End Sub

        ''' <summary>
        ''' password Set NULL
        ''' </summary>

        Public Sub SetPasswordColumnNull()
            ' This replaces the stored string with DBNull.
            Me(m_Smtp_settingsTable.PasswordColumn) = Convert.DBNull
        End Sub

        ''' <summary>
        ''' dest_priority Set NULL
        ''' </summary>

        Public Sub SetDest_priorityColumnNull()
            ' This clears the priority, after which the Dest_priority getter throws until a new
            ' value is written.
            Me(m_Smtp_settingsTable.Dest_priorityColumn) = Convert.DBNull
        End Sub

        ''' <summary>
        ''' base_id Set NULL
        ''' </summary>

        Public Sub SetBase_idColumnNull()
            Me(m_Smtp_settingsTable.Base_idColumn) = Convert.DBNull
        End Sub

        ''' <summary>
        ''' create_date Set NULL
        ''' </summary>

        Public Sub SetCreate_dateColumnNull()
            Me(m_Smtp_settingsTable.Create_dateColumn) = Convert.DBNull
        End Sub

        ''' <summary>
        ''' create_user_id Set NULL
        ''' </summary>

        Public Sub SetCreate_user_idColumnNull()
            Me(m_Smtp_settingsTable.Create_user_idColumn) = Convert.DBNull
        End Sub

        ''' <summary>
        ''' update_date Set NULL
        ''' </summary>

        Public Sub SetUpdate_dateColumnNull()
            Me(m_Smtp_settingsTable.Update_dateColumn) = Convert.DBNull
        End Sub

        ''' <summary>
        ''' update_user_id Set NULL
        ''' </summary>

        Public Sub SetUpdate_user_idColumnNull()
            Me(m_Smtp_settingsTable.Update_user_idColumn) = Convert.DBNull
        End Sub

        ''' <summary>
        ''' data_state Set NULL
        ''' </summary>

        Public Sub SetData_stateColumnNull()
            ' This clears data_state, which the enum getter can no longer read afterwards.
            Me(m_Smtp_settingsTable.Data_stateColumn) = Convert.DBNull
        End Sub

    End Class

    ''' <summary>
    ''' This is the typed row of Soap_expressionTable. It holds an id, a category typed as
    ''' SoapExpression, the expression text and an integer seq, plus the shared base, audit and
    ''' data_state columns.
    ''' </summary>
    <DebuggerStepThrough()> _
    Public Class Soap_expressionRow
        Inherits DataRow

        ''' <summary>
        ''' Typed owning table. It is assigned only in the constructor, and every accessor indexes
        ''' the row through its column objects.
        ''' </summary>
        Private m_Soap_expressionTable As Soap_expressionTable

        ''' <summary>
        ''' Rows are created by the table's row factory, which supplies the DataRowBuilder.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            ' The row is attached to its table first, so that Me.Table is available for the cast.
            MyBase.New(rb)
            ' A table of any other type makes CType throw, so the row cannot be built at all.
            m_Soap_expressionTable = CType(Me.Table, Soap_expressionTable)
        End Sub


        ''' <summary>
        ''' expression_id
        ''' </summary>
        Public Property Expression_id() As Integer
            Get
                ' The expression id is read with CInt, and a null cell throws.
                Return CInt(Me(m_Soap_expressionTable.Expression_idColumn))
            End Get
            Set(ByVal Value As Integer)
                Me(m_Soap_expressionTable.Expression_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' soap_kbn
        ''' </summary>
        Public Property Soap_kbn() As SoapExpression
            Get
                ' The cell is cast to SoapExpression without checking that the value names a
                ' member. A stored 7 comes back as SoapExpression 7, whether or not 7 is defined.
                Return CType(Me(m_Soap_expressionTable.Soap_kbnColumn), SoapExpression)
            End Get
            Set(ByVal Value As SoapExpression)
                ' The enum value is written boxed, and the column's DataType governs how it is
                ' stored.
                Me(m_Soap_expressionTable.Soap_kbnColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' expression
        ''' </summary>
        Public Property Expression() As String
            Get
                ' The expression text is returned exactly as stored. This class does not parse or
                ' evaluate it.
                Return CStr(Me(m_Soap_expressionTable.ExpressionColumn))
            End Get
            Set(ByVal Value As String)
                Me(m_Soap_expressionTable.ExpressionColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' seq
        ''' </summary>
        Public Property Seq() As Integer
            Get
                ' Seq is a plain Integer, with no uniqueness or ordering enforced here. Any
                ' ordering by it happens in the callers.
                Return CInt(Me(m_Soap_expressionTable.SeqColumn))
            End Get
            Set(ByVal Value As Integer)
                ' This writes the number as given, so duplicate or negative values are accepted by
                ' this setter.
                Me(m_Soap_expressionTable.SeqColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' base_id
        ''' </summary>
        Public Property Base_id() As Integer
            Get
                ' Base_id uses the same CInt read as the other rows, so a null cell throws.
                Return CInt(Me(m_Soap_expressionTable.Base_idColumn))
            End Get
            Set(ByVal Value As Integer)
                Me(m_Soap_expressionTable.Base_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' create_date
        ''' </summary>
        Public Property Create_date() As Date
            Get
                Return CDate(Me(m_Soap_expressionTable.Create_dateColumn))
            End Get
            Set(ByVal Value As Date)
                Me(m_Soap_expressionTable.Create_dateColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' create_user_id
        ''' </summary>
        Public Property Create_user_id() As Integer
            Get
                Return CInt(Me(m_Soap_expressionTable.Create_user_idColumn))
            End Get
            Set(ByVal Value As Integer)
                Me(m_Soap_expressionTable.Create_user_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' update_date
        ''' </summary>
        Public Property Update_date() As Date
            Get
                Return CDate(Me(m_Soap_expressionTable.Update_dateColumn))
            End Get
            Set(ByVal Value As Date)
                Me(m_Soap_expressionTable.Update_dateColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' update_user_id
        ''' </summary>
        Public Property Update_user_id() As Integer
            Get
                Return CInt(Me(m_Soap_expressionTable.Update_user_idColumn))
            End Get
            Set(ByVal Value As Integer)
                Me(m_Soap_expressionTable.Update_user_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' data_state
        ''' </summary>
        Public Property Data_state() As DataState
            Get
                ' The DataState cast behaves as in the other rows and does not validate the value.
                Return CType(Me(m_Soap_expressionTable.Data_stateColumn), DataState)
            End Get
            Set(ByVal Value As DataState)
                Me(m_Soap_expressionTable.Data_stateColumn) = Value
            End Set
        End Property


        ''' <summary>
        ''' expression_id IS NULL
        ''' </summary>

        Public Function IsExpression_idColumnNull() As Boolean
            ' This guards the Expression_id getter.
            Return IsNull(m_Soap_expressionTable.Expression_idColumn)
        End Function

        ''' <summary>
        ''' soap_kbn IS NULL
        ''' </summary>

        Public Function IsSoap_kbnColumnNull() As Boolean
            ' This guards the SoapExpression cast, which cannot handle a DBNull cell.
            Return IsNull(m_Soap_expressionTable.Soap_kbnColumn)
        End Function

        ''' <summary>
        ''' expression IS NULL
        ''' </summary>

        Public Function IsExpressionColumnNull() As Boolean
            ' This guards the expression text. It is True only for DBNull and not for an empty
            ' string.
            Return IsNull(m_Soap_expressionTable.ExpressionColumn)
        End Function

        ''' <summary>
        ''' seq IS NULL
        ''' </summary>

        Public Function IsSeqColumnNull() As Boolean
            ' This guards Seq before its CInt read.
            Return IsNull(m_Soap_expressionTable.SeqColumn)
        End Function

        ''' <summary>
        ''' base_id IS NULL
        ''' </summary>

        Public Function IsBase_idColumnNull() As Boolean
            Return IsNull(m_Soap_expressionTable.Base_idColumn)
        End Function

        ''' <summary>
        ''' create_date IS NULL
        ''' </summary>

        Public Function IsCreate_dateColumnNull() As Boolean
            Return IsNull(m_Soap_expressionTable.Create_dateColumn)
        End Function

        ''' <summary>
        ''' create_user_id IS NULL
        ''' </summary>

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return IsNull(m_Soap_expressionTable.Create_user_idColumn)
        End Function

        ''' <summary>
        ''' update_date IS NULL
        ''' </summary>

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return IsNull(m_Soap_expressionTable.Update_dateColumn)
        End Function

        ''' <summary>
        ''' update_user_id IS NULL
        ''' </summary>

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return IsNull(m_Soap_expressionTable.Update_user_idColumn)
        End Function

        ''' <summary>
        ''' data_state IS NULL
        ''' </summary>

        Public Function IsData_stateColumnNull() As Boolean
            ' This guards the Data_state enum read.
            Return IsNull(m_Soap_expressionTable.Data_stateColumn)
        End Function


        ''' <summary>
        ''' expression_id Set NULL
        ''' </summary>

        Public Sub SetExpression_idColumnNull()
            ' This clears the id. It throws NoNullAllowedException if the column disallows nulls.
            Me(m_Soap_expressionTable.Expression_idColumn) = Convert.DBNull
        End Sub

        ''' <summary>
        ''' soap_kbn Set NULL
        ''' </summary>

        Public Sub SetSoap_kbnColumnNull()
            ' This clears the category. The Soap_kbn getter then throws until a value is written
            ' again.
            Me(m_Soap_expressionTable.Soap_kbnColumn) = Convert.DBNull
        End Sub

        ''' <summary>
        ''' expression Set NULL
        ''' </summary>

        Public Sub SetExpressionColumnNull()
            ' This clears the expression text, which is distinct from storing an empty string.
            Me(m_Soap_expressionTable.ExpressionColumn) = Convert.DBNull
        End Sub

        ''' <summary>
        ''' seq Set NULL
        ''' </summary>

        Public Sub SetSeqColumnNull()
            ' This clears seq, and IsSeqColumnNull reports it afterwards.
            Me(m_Soap_expressionTable.SeqColumn) = Convert.DBNull
        End Sub

        ''' <summary>
        ''' base_id Set NULL
        ''' </summary>

        Public Sub SetBase_idColumnNull()
            Me(m_Soap_expressionTable.Base_idColumn) = Convert.DBNull
        End Sub

        ''' <summary>
        ''' create_date Set NULL
        ''' </summary>

        Public Sub SetCreate_dateColumnNull()
            Me(m_Soap_expressionTable.Create_dateColumn) = Convert.DBNull
        End Sub

        ''' <summary>
        ''' create_user_id Set NULL
        ''' </summary>

        Public Sub SetCreate_user_idColumnNull()
            Me(m_Soap_expressionTable.Create_user_idColumn) = Convert.DBNull
        End Sub

        ''' <summary>
        ''' update_date Set NULL
        ''' </summary>

        Public Sub SetUpdate_dateColumnNull()
            Me(m_Soap_expressionTable.Update_dateColumn) = Convert.DBNull
        End Sub

        ''' <summary>
        ''' update_user_id Set NULL
        ''' </summary>

        Public Sub SetUpdate_user_idColumnNull()
            Me(m_Soap_expressionTable.Update_user_idColumn) = Convert.DBNull
        End Sub

        ''' <summary>
        ''' data_state Set NULL
        ''' </summary>

        Public Sub SetData_stateColumnNull()
            ' This clears data_state and marks an attached row as Modified.
            Me(m_Soap_expressionTable.Data_stateColumn) = Convert.DBNull
        End Sub

    End Class

    ''' <summary>
    ''' This is the typed row of Sougo_sayou_check_viewTable. It has five string columns and, unlike
    ''' the other three classes, no base, audit or data_state fields.
    ''' </summary>
    <DebuggerStepThrough()> _
    Public Class Sougo_sayou_check_viewRow
        Inherits DataRow

        ''' <summary>
        ''' Typed owning table, assigned once and used by all five string accessors to find their
        ''' columns.
        ''' </summary>
        Private m_Sougo_sayou_check_viewTable As Sougo_sayou_check_viewTable

        ''' <summary>
        ''' As elsewhere, the row comes from its table's row factory through DataRowBuilder.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            ' The base constructor attaches the row to its table before the cast below.
            MyBase.New(rb)
            ' This throws InvalidCastException for a table of any other type.
            m_Sougo_sayou_check_viewTable = CType(Me.Table, Sougo_sayou_check_viewTable)
        End Sub


        ''' <summary>
        ''' yrl_toroku_code_oya
        ''' </summary>
        Public Property Yrl_toroku_code_oya() As String
            Get
                ' Every getter in this class uses CStr, so each one throws on a DBNull cell and
                ' needs its matching Is…ColumnNull check.
                Return CStr(Me(m_Sougo_sayou_check_viewTable.Yrl_toroku_code_oyaColumn))
            End Get
            Set(ByVal Value As String)
                ' Like every setter here, this one raises ColumnChanging and ColumnChanged and
                ' marks an attached row as Modified.
                Me(m_Sougo_sayou_check_viewTable.Yrl_toroku_code_oyaColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' yrl_shohin_oya
        ''' </summary>
        Public Property Yrl_shohin_oya() As String
            Get
                ' The value is returned as stored text with no conversion.
                Return CStr(Me(m_Sougo_sayou_check_viewTable.Yrl_shohin_oyaColumn))
            End Get
            Set(ByVal Value As String)
                Me(m_Sougo_sayou_check_viewTable.Yrl_shohin_oyaColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' yrl_toroku_code_ko
        ''' </summary>
        Public Property Yrl_toroku_code_ko() As String
            Get
                ' This reads the third string column in the same way, and a null cell throws.
                Return CStr(Me(m_Sougo_sayou_check_viewTable.Yrl_toroku_code_koColumn))
            End Get
            Set(ByVal Value As String)
                Me(m_Sougo_sayou_check_viewTable.Yrl_toroku_code_koColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' yrl_shohin_ko
        ''' </summary>
        Public Property Yrl_shohin_ko() As String
            Get
                ' The fourth string column is returned raw.
                Return CStr(Me(m_Sougo_sayou_check_viewTable.Yrl_shohin_koColumn))
            End Get
            Set(ByVal Value As String)
                Me(m_Sougo_sayou_check_viewTable.Yrl_shohin_koColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' ri_prm_code
        ''' </summary>
        Public Property Ri_prm_code() As String
            Get
                ' Ri_prm_code is returned as stored text, and a DBNull cell throws instead of
                ' returning Nothing.
                Return CStr(Me(m_Sougo_sayou_check_viewTable.Ri_prm_codeColumn))
            End Get
            Set(ByVal Value As String)
                Me(m_Sougo_sayou_check_viewTable.Ri_prm_codeColumn) = Value
            End Set
        End Property


        ''' <summary>
        ''' yrl_toroku_code_oya IS NULL
        ''' </summary>

        Public Function IsYrl_toroku_code_oyaColumnNull() As Boolean
            ' This is the guard for the first string getter. It reports DBNull only, and an empty
            ' string is not treated as null.
            Return IsNull(m_Sougo_sayou_check_viewTable.Yrl_toroku_code_oyaColumn)
        End Function

        ''' <summary>
        ''' yrl_shohin_oya IS NULL
        ''' </summary>

        Public Function IsYrl_shohin_oyaColumnNull() As Boolean
            ' This is the null test for the second string column.
            Return IsNull(m_Sougo_sayou_check_viewTable.Yrl_shohin_oyaColumn)
        End Function

        ''' <summary>
        ''' yrl_toroku_code_ko IS NULL
        ''' </summary>

        Public Function IsYrl_toroku_code_koColumnNull() As Boolean
            Return IsNull(m_Sougo_sayou_check_viewTable.Yrl_toroku_code_koColumn)
        End Function

        ''' <summary>
        ''' yrl_shohin_ko IS NULL
        ''' </summary>

        Public Function IsYrl_shohin_koColumnNull() As Boolean
            Return IsNull(m_Sougo_sayou_check_viewTable.Yrl_shohin_koColumn)
        End Function

        ''' <summary>
        ''' ri_prm_code IS NULL
        ''' </summary>

        Public Function IsRi_prm_codeColumnNull() As Boolean
            ' This is the null test for Ri_prm_code.
            Return IsNull(m_Sougo_sayou_check_viewTable.Ri_prm_codeColumn)
        End Function


        ''' <summary>
        ''' yrl_toroku_code_oya Set NULL
        ''' </summary>

        Public Sub SetYrl_toroku_code_oyaColumnNull()
            ' This writes DBNull. If the column's AllowDBNull is False, NoNullAllowedException is
            ' thrown here.
            Me(m_Sougo_sayou_check_viewTable.Yrl_toroku_code_oyaColumn) = Convert.DBNull
        End Sub

        ''' <summary>
        ''' yrl_shohin_oya Set NULL
        ''' </summary>

        Public Sub SetYrl_shohin_oyaColumnNull()
            Me(m_Sougo_sayou_check_viewTable.Yrl_shohin_oyaColumn) = Convert.DBNull
        End Sub

        ''' <summary>
        ''' yrl_toroku_code_ko Set NULL
        ''' </summary>

        Public Sub SetYrl_toroku_code_koColumnNull()
            ' This clears the third string column, after which its getter throws until a new value
            ' is set.
            Me(m_Sougo_sayou_check_viewTable.Yrl_toroku_code_koColumn) = Convert.DBNull
        End Sub

        ''' <summary>
        ''' yrl_shohin_ko Set NULL
        ''' </summary>

        Public Sub SetYrl_shohin_koColumnNull()
            Me(m_Sougo_sayou_check_viewTable.Yrl_shohin_koColumn) = Convert.DBNull
        End Sub

        ''' <summary>
        ''' ri_prm_code Set NULL
        ''' </summary>

        Public Sub SetRi_prm_codeColumnNull()
            ' This clears Ri_prm_code, and IsRi_prm_codeColumnNull returns True afterwards.
            Me(m_Sougo_sayou_check_viewTable.Ri_prm_codeColumn) = Convert.DBNull
        End Sub

    End Class

End Namespace
