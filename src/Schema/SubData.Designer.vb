Namespace Schema
<System.Diagnostics.DebuggerStepThrough()>
Public Class Short_codeTable
    Inherits DataTable
    Implements System.Collections.IEnumerable

    Private m_Short_code_idColumn As DataColumn

    Private m_Short_codeColumn As DataColumn

    Private m_Master_codeColumn As DataColumn

    Private m_Master_kindColumn As DataColumn

    Private m_Division_codeColumn As DataColumn

    Private m_Base_idColumn As DataColumn

    Private m_Create_dateColumn As DataColumn

    Private m_Create_user_idColumn As DataColumn

    Private m_Update_dateColumn As DataColumn

    Private m_Update_user_idColumn As DataColumn

    Private m_Data_stateColumn As DataColumn

    Friend Sub New()
        MyBase.New("Short_codeTable")
        Me.InitClass()
    End Sub

    Friend Sub New(ByVal table As DataTable)
        MyBase.New(table.TableName)

        If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
            Me.CaseSensitive = table.CaseSensitive
        End If

        If (table.Locale.ToString() <> table.DataSet.Locale.ToString()) Then
            Me.Locale = table.Locale
        End If

        If (table.Namespace <> table.DataSet.Namespace) Then
            Me.Namespace = table.Namespace
        End If

        Me.Prefix = table.Prefix
        Me.MinimumCapacity = table.MinimumCapacity
        Me.DisplayExpression = table.DisplayExpression
    End Sub

    <System.ComponentModel.Browsable(False)>
    Public ReadOnly Property Count() As Integer
        Get
            Return Me.Rows.Count
        End Get
    End Property

    Public Default ReadOnly Property Item(ByVal index As Integer) As Short_codeRow
        Get
            Return CType(Me.Rows(index), Short_codeRow)
        End Get
    End Property

    Friend ReadOnly Property Short_code_idColumn() As DataColumn
        Get
            Return m_Short_code_idColumn
        End Get
    End Property

    Friend ReadOnly Property Short_codeColumn() As DataColumn
        Get
            Return m_Short_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Master_codeColumn() As DataColumn
        Get
            Return m_Master_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Master_kindColumn() As DataColumn
        Get
            Return m_Master_kindColumn
        End Get
    End Property

    Friend ReadOnly Property Division_codeColumn() As DataColumn
        Get
            Return m_Division_codeColumn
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

    Public Sub AddShort_codeRow(ByVal row As FENDAZA.Schema.Short_codeRow)
        Me.Rows.Add(row)
    End Sub

    Public Overloads Function FindByPrimaryKey(ByVal short_code_id As Integer) As Short_codeRow
        Return CType(Me.Rows.Find(New Object() {short_code_id}), Short_codeRow)
    End Function

    Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        Return Me.Rows.GetEnumerator()
    End Function

    Public Overrides Function Clone() As DataTable
        Dim cln As Short_codeTable = CType(MyBase.Clone(), Short_codeTable)
        cln.InitVars()
        Return cln
    End Function

    Protected Overrides Function CreateInstance() As DataTable
        Return New Short_codeTable()
    End Function

    Friend Sub InitVars()
        m_Short_code_idColumn = MyBase.Columns("Short_code_id")
        m_Short_codeColumn = MyBase.Columns("Short_code")
        m_Master_codeColumn = MyBase.Columns("Master_code")
        m_Master_kindColumn = MyBase.Columns("Master_kind")
        m_Division_codeColumn = MyBase.Columns("Division_code")
        m_Base_idColumn = MyBase.Columns("Base_id")
        m_Create_dateColumn = MyBase.Columns("Create_date")
        m_Create_user_idColumn = MyBase.Columns("Create_user_id")
        m_Update_dateColumn = MyBase.Columns("Update_date")
        m_Update_user_idColumn = MyBase.Columns("Update_user_id")
        m_Data_stateColumn = MyBase.Columns("Data_state")
    End Sub

    Friend Sub InitClass()
        m_Short_code_idColumn = New DataColumn("Short_code_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Short_code_idColumn)
        m_Short_code_idColumn.AllowDBNull = False
        m_Short_code_idColumn.Caption = "Short_code_id"

        m_Short_codeColumn = New DataColumn("Short_code", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Short_codeColumn)
        m_Short_codeColumn.AllowDBNull = False
        m_Short_codeColumn.Caption = "Short_code"

        m_Master_codeColumn = New DataColumn("Master_code", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Master_codeColumn)
        m_Master_codeColumn.AllowDBNull = False
        m_Master_codeColumn.Caption = "Master_code"

        m_Master_kindColumn = New DataColumn("Master_kind", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Master_kindColumn)
        m_Master_kindColumn.AllowDBNull = True
        m_Master_kindColumn.Caption = "Master_kind"

        m_Division_codeColumn = New DataColumn("Division_code", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Division_codeColumn)
        m_Division_codeColumn.AllowDBNull = True
        m_Division_codeColumn.Caption = "Division_code"

        m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Base_idColumn)
        m_Base_idColumn.AllowDBNull = True
        m_Base_idColumn.Caption = "Base_id"

        m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Create_dateColumn)
        m_Create_dateColumn.AllowDBNull = False
        m_Create_dateColumn.Caption = "Create_date"

        m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Create_user_idColumn)
        m_Create_user_idColumn.AllowDBNull = False
        m_Create_user_idColumn.Caption = "Create_user_id"

        m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Update_dateColumn)
        m_Update_dateColumn.AllowDBNull = False
        m_Update_dateColumn.Caption = "Update_date"

        m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Update_user_idColumn)
        m_Update_user_idColumn.AllowDBNull = False
        m_Update_user_idColumn.Caption = "Update_user_id"

        m_Data_stateColumn = New DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Data_stateColumn)
        m_Data_stateColumn.AllowDBNull = False
        m_Data_stateColumn.Caption = "Data_state"
    End Sub

    Public Function NewShort_codeRow() As Short_codeRow
        Return CType(Me.NewRow(), Short_codeRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Short_codeRow(builder)
    End Function

    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Short_codeRow)
    End Function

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

    Public Sub RemoveShort_codeRow(ByVal row As Short_codeRow)
        Me.Rows.Remove(row)
    End Sub

    Public Function AddShort_codeRow() As Short_codeRow
        Dim rowShort_codeRow As Short_codeRow = CType(Me.NewRow(), Short_codeRow)
        rowShort_codeRow.ItemArray = New Object() {0}
        Me.Rows.Add(rowShort_codeRow)
        Return rowShort_codeRow
    End Function
End Class

<System.Diagnostics.DebuggerStepThrough()>
Public Class Smtp_settingsTable
    Inherits DataTable
    Implements System.Collections.IEnumerable

    Private m_Smtp_settings_idColumn As DataColumn

    Private m_HostColumn As DataColumn

    Private m_PortColumn As DataColumn

    Private m_From_addressColumn As DataColumn

    Private m_From_displaynameColumn As DataColumn

    Private m_Subject_templateColumn As DataColumn

    Private m_Body_templateColumn As DataColumn

    Private m_Need_authColumn As DataColumn

    Private m_User_nameColumn As DataColumn

    Private m_PasswordColumn As DataColumn

    Private m_Dest_priorityColumn As DataColumn

    Private m_Base_idColumn As DataColumn

    Private m_Create_dateColumn As DataColumn

    Private m_Create_user_idColumn As DataColumn

    Private m_Update_dateColumn As DataColumn

    Private m_Update_user_idColumn As DataColumn

    Private m_Data_stateColumn As DataColumn

    Friend Sub New()
        MyBase.New("Smtp_settingsTable")
        Me.InitClass()
    End Sub

    Friend Sub New(ByVal table As DataTable)
        MyBase.New(table.TableName)

        If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
            Me.CaseSensitive = table.CaseSensitive
        End If

        If (table.Locale.ToString() <> table.DataSet.Locale.ToString()) Then
            Me.Locale = table.Locale
        End If

        If (table.Namespace <> table.DataSet.Namespace) Then
            Me.Namespace = table.Namespace
        End If

        Me.Prefix = table.Prefix
        Me.MinimumCapacity = table.MinimumCapacity
        Me.DisplayExpression = table.DisplayExpression
    End Sub

    <System.ComponentModel.Browsable(False)>
    Public ReadOnly Property Count() As Integer
        Get
            Return Me.Rows.Count
        End Get
    End Property

    Public Default ReadOnly Property Item(ByVal index As Integer) As Smtp_settingsRow
        Get
            Return CType(Me.Rows(index), Smtp_settingsRow)
        End Get
    End Property

    Friend ReadOnly Property Smtp_settings_idColumn() As DataColumn
        Get
            Return m_Smtp_settings_idColumn
        End Get
    End Property

    Friend ReadOnly Property HostColumn() As DataColumn
        Get
            Return m_HostColumn
        End Get
    End Property

    Friend ReadOnly Property PortColumn() As DataColumn
        Get
            Return m_PortColumn
        End Get
    End Property

    Friend ReadOnly Property From_addressColumn() As DataColumn
        Get
            Return m_From_addressColumn
        End Get
    End Property

    Friend ReadOnly Property From_displaynameColumn() As DataColumn
        Get
            Return m_From_displaynameColumn
        End Get
    End Property

    Friend ReadOnly Property Subject_templateColumn() As DataColumn
        Get
            Return m_Subject_templateColumn
        End Get
    End Property

    Friend ReadOnly Property Body_templateColumn() As DataColumn
        Get
            Return m_Body_templateColumn
        End Get
    End Property

    Friend ReadOnly Property Need_authColumn() As DataColumn
        Get
            Return m_Need_authColumn
        End Get
    End Property

    Friend ReadOnly Property User_nameColumn() As DataColumn
        Get
            Return m_User_nameColumn
        End Get
    End Property

    Friend ReadOnly Property PasswordColumn() As DataColumn
        Get
            Return m_PasswordColumn
        End Get
    End Property

    Friend ReadOnly Property Dest_priorityColumn() As DataColumn
        Get
            Return m_Dest_priorityColumn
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

    Public Sub AddSmtp_settingsRow(ByVal row As FENDAZA.Schema.Smtp_settingsRow)
        Me.Rows.Add(row)
    End Sub

    Public Overloads Function FindByPrimaryKey(ByVal smtp_settings_id As Integer) As Smtp_settingsRow
        Return CType(Me.Rows.Find(New Object() {smtp_settings_id}), Smtp_settingsRow)
    End Function

    Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        Return Me.Rows.GetEnumerator()
    End Function

    Public Overrides Function Clone() As DataTable
        Dim cln As Smtp_settingsTable = CType(MyBase.Clone(), Smtp_settingsTable)
        cln.InitVars()
        Return cln
    End Function

    Protected Overrides Function CreateInstance() As DataTable
        Return New Smtp_settingsTable()
    End Function

    Friend Sub InitVars()
        m_Smtp_settings_idColumn = MyBase.Columns("Smtp_settings_id")
        m_HostColumn = MyBase.Columns("Host")
        m_PortColumn = MyBase.Columns("Port")
        m_From_addressColumn = MyBase.Columns("From_address")
        m_From_displaynameColumn = MyBase.Columns("From_displayname")
        m_Subject_templateColumn = MyBase.Columns("Subject_template")
        m_Body_templateColumn = MyBase.Columns("Body_template")
        m_Need_authColumn = MyBase.Columns("Need_auth")
        m_User_nameColumn = MyBase.Columns("User_name")
        m_PasswordColumn = MyBase.Columns("Password")
        m_Dest_priorityColumn = MyBase.Columns("Dest_priority")
        m_Base_idColumn = MyBase.Columns("Base_id")
        m_Create_dateColumn = MyBase.Columns("Create_date")
        m_Create_user_idColumn = MyBase.Columns("Create_user_id")
        m_Update_dateColumn = MyBase.Columns("Update_date")
        m_Update_user_idColumn = MyBase.Columns("Update_user_id")
        m_Data_stateColumn = MyBase.Columns("Data_state")
    End Sub

    Friend Sub InitClass()
        m_Smtp_settings_idColumn = New DataColumn("Smtp_settings_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Smtp_settings_idColumn)
        m_Smtp_settings_idColumn.AllowDBNull = False
        m_Smtp_settings_idColumn.Caption = "Smtp_settings_id"

        m_HostColumn = New DataColumn("Host", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_HostColumn)
        m_HostColumn.AllowDBNull = True
        m_HostColumn.Caption = "Host"

        m_PortColumn = New DataColumn("Port", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_PortColumn)
        m_PortColumn.AllowDBNull = True
        m_PortColumn.Caption = "Port"

        m_From_addressColumn = New DataColumn("From_address", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_From_addressColumn)
        m_From_addressColumn.AllowDBNull = True
        m_From_addressColumn.Caption = "From_address"

        m_From_displaynameColumn = New DataColumn("From_displayname", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_From_displaynameColumn)
        m_From_displaynameColumn.AllowDBNull = True
        m_From_displaynameColumn.Caption = "From_displayname"

        m_Subject_templateColumn = New DataColumn("Subject_template", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Subject_templateColumn)
        m_Subject_templateColumn.AllowDBNull = True
        m_Subject_templateColumn.Caption = "Subject_template"

        m_Body_templateColumn = New DataColumn("Body_template", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Body_templateColumn)
        m_Body_templateColumn.AllowDBNull = True
        m_Body_templateColumn.Caption = "Body_template"

        m_Need_authColumn = New DataColumn("Need_auth", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Need_authColumn)
        m_Need_authColumn.AllowDBNull = True
        m_Need_authColumn.Caption = "Need_auth"

        m_User_nameColumn = New DataColumn("User_name", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_User_nameColumn)
        m_User_nameColumn.AllowDBNull = True
        m_User_nameColumn.Caption = "User_name"

        m_PasswordColumn = New DataColumn("Password", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_PasswordColumn)
        m_PasswordColumn.AllowDBNull = True
        m_PasswordColumn.Caption = "Password"

        m_Dest_priorityColumn = New DataColumn("Dest_priority", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Dest_priorityColumn)
        m_Dest_priorityColumn.AllowDBNull = True
        m_Dest_priorityColumn.Caption = "Dest_priority"

        m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Base_idColumn)
        m_Base_idColumn.AllowDBNull = True
        m_Base_idColumn.Caption = "Base_id"

        m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Create_dateColumn)
        m_Create_dateColumn.AllowDBNull = False
        m_Create_dateColumn.Caption = "Create_date"

        m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Create_user_idColumn)
        m_Create_user_idColumn.AllowDBNull = False
        m_Create_user_idColumn.Caption = "Create_user_id"

        m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Update_dateColumn)
        m_Update_dateColumn.AllowDBNull = False
        m_Update_dateColumn.Caption = "Update_date"

        m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Update_user_idColumn)
        m_Update_user_idColumn.AllowDBNull = False
        m_Update_user_idColumn.Caption = "Update_user_id"

        m_Data_stateColumn = New DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Data_stateColumn)
        m_Data_stateColumn.AllowDBNull = False
        m_Data_stateColumn.Caption = "Data_state"
    End Sub

    Public Function NewSmtp_settingsRow() As Smtp_settingsRow
        Return CType(Me.NewRow(), Smtp_settingsRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Smtp_settingsRow(builder)
    End Function

    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Smtp_settingsRow)
    End Function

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

    Public Sub RemoveSmtp_settingsRow(ByVal row As Smtp_settingsRow)
        Me.Rows.Remove(row)
    End Sub

    Public Function AddSmtp_settingsRow() As Smtp_settingsRow
        Dim rowSmtp_settingsRow As Smtp_settingsRow = CType(Me.NewRow(), Smtp_settingsRow)
        rowSmtp_settingsRow.ItemArray = New Object() {0}
        Me.Rows.Add(rowSmtp_settingsRow)
        Return rowSmtp_settingsRow
    End Function
End Class

End Namespace
