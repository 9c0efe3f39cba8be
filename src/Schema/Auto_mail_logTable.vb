Namespace Schema
''' <summary>
''' The debugger steps over this class's code rather than into it when stepping from callers.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Auto_mail_logTable
    Inherits DataTable

    ''' <summary>
    ''' Each field caches the DataColumn of the same name. InitClass assigns the fields at
    ''' construction and InitVars reassigns them after a clone, using the same fourteen names in
    ''' both.
    ''' </summary>
    Private m_Auto_mail_log_idColumn As DataColumn
    Private m_Mail_kbnColumn As DataColumn
    ''' <summary>
    ''' Send_date is a Date column, separate from Create_date and Update_date further down, so each
    ''' of the three can hold its own value per row.
    ''' </summary>
    Private m_Send_dateColumn As DataColumn
    Private m_Patient_idColumn As DataColumn
    ''' <summary>
    ''' Reservation_id and Account_id are plain Integer columns, like Patient_id. No relation or
    ''' constraint is declared on them in this class.
    ''' </summary>
    Private m_Reservation_idColumn As DataColumn
    Private m_Account_idColumn As DataColumn
    Private m_Send_bodyColumn As DataColumn
    ''' <summary>
    ''' Send_state is typed by an enum, whereas Mail_kbn is a plain Integer column. Code reading the
    ''' row gets an enum value from Send_state and a raw integer from Mail_kbn.
    ''' </summary>
    Private m_Send_stateColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Assembly-internal constructor. It names the table through the base call, then InitClass
    ''' builds all fourteen columns before any other member can run.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Auto_mail_logTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Returns the cached column. It is Nothing only if InitVars ran on a collection without
    ''' Auto_mail_log_id.
    ''' </summary>
    Friend ReadOnly Property Auto_mail_log_idColumn() As DataColumn
        Get
            Return Me.m_Auto_mail_log_idColumn
        End Get
    End Property

    Friend ReadOnly Property Mail_kbnColumn() As DataColumn
        Get
            Return Me.m_Mail_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Send_dateColumn() As DataColumn
        Get
            Return Me.m_Send_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_idColumn() As DataColumn
        Get
            Return Me.m_Patient_idColumn
        End Get
    End Property

    Friend ReadOnly Property Reservation_idColumn() As DataColumn
        Get
            Return Me.m_Reservation_idColumn
        End Get
    End Property

    Friend ReadOnly Property Account_idColumn() As DataColumn
        Get
            Return Me.m_Account_idColumn
        End Get
    End Property

    Friend ReadOnly Property Send_bodyColumn() As DataColumn
        Get
            Return Me.m_Send_bodyColumn
        End Get
    End Property

    Friend ReadOnly Property Send_stateColumn() As DataColumn
        Get
            Return Me.m_Send_stateColumn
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
    ''' Appends the row through the base Rows.Add, which throws when the row already belongs to this
    ''' table or to another table. No uniqueness is declared in this class, so repeated
    ''' Auto_mail_log_id values are accepted.
    ''' </summary>
    Public Sub AddAuto_mail_logRow(ByVal row As Auto_mail_logRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone makes the new instance through CreateInstance and copies the schema without
    ''' the rows. The clone's cached fields may point at columns it does not contain. InitVars
    ''' resets every field by name so that the clone's accessors return its own columns.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Auto_mail_logTable = CType(MyBase.Clone, Auto_mail_logTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' The base class calls this whenever it needs an empty table of this exact type. Clone's CType
    ''' back to Auto_mail_logTable depends on it.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Auto_mail_logTable()
    End Function

    ''' <summary>
    ''' Each lookup goes through the string indexer, which yields Nothing for a missing name. If the
    ''' names here drift from those in InitClass, the affected fields become Nothing silently.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Auto_mail_log_idColumn = Me.Columns("Auto_mail_log_id")
        Me.m_Mail_kbnColumn = Me.Columns("Mail_kbn")
        Me.m_Send_dateColumn = Me.Columns("Send_date")
        Me.m_Patient_idColumn = Me.Columns("Patient_id")
        Me.m_Reservation_idColumn = Me.Columns("Reservation_id")
        Me.m_Account_idColumn = Me.Columns("Account_id")
        Me.m_Send_bodyColumn = Me.Columns("Send_body")
        Me.m_Send_stateColumn = Me.Columns("Send_state")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Columns are added in declaration order, so Auto_mail_log_id is ordinal 0, Send_body is 6,
    ''' Send_state is 7 and Data_state is 13. No column has an expression or a default value, so a
    ''' new row reads DBNull everywhere until assigned.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Auto_mail_log_idColumn = New DataColumn("Auto_mail_log_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Auto_mail_log_idColumn)
        Me.m_Mail_kbnColumn = New DataColumn("Mail_kbn", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Mail_kbnColumn)
        Me.m_Send_dateColumn = New DataColumn("Send_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Send_dateColumn)
        Me.m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_idColumn)
        Me.m_Reservation_idColumn = New DataColumn("Reservation_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reservation_idColumn)
        Me.m_Account_idColumn = New DataColumn("Account_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Account_idColumn)
        ' Send_body is a String column with no MaxLength set, so it keeps the default of -1 and
        ' accepts a body of any length.
        Me.m_Send_bodyColumn = New DataColumn("Send_body", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Send_bodyColumn)
        Me.m_Send_stateColumn = New DataColumn("Send_state", GetType(Global.FENDAZA.Common.Enums.SendState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Send_stateColumn)
        Me.m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Base_idColumn)
        Me.m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_dateColumn)
        Me.m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_user_idColumn)
        Me.m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_dateColumn)
        Me.m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_user_idColumn)
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' The base NewRow creates the row via NewRowFromBuilder, so the cast cannot fail. The row
    ''' stays detached until it is passed to AddAuto_mail_logRow.
    ''' </summary>
    Public Function NewAuto_mail_logRow() As Auto_mail_logRow
        Return CType(Me.NewRow, Auto_mail_logRow)
    End Function

    ''' <summary>
    ''' Row factory the base class uses for each row it creates, including rows made while data is
    ''' loaded, so every row in this table is an Auto_mail_logRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Auto_mail_logRow(builder)
    End Function

    ''' <summary>
    ''' The base class uses this type for typed row arrays, such as those returned by Select. It
    ''' must match the class that NewRowFromBuilder creates.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Auto_mail_logRow)
    End Function
End Class
End Namespace
