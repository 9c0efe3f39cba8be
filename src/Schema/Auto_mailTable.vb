Namespace Schema
''' <summary>
''' The debugger steps over this class's members, so stepping from calling code does not enter the
''' column setup and accessors.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Auto_mailTable
    Inherits DataTable

    ''' <summary>
    ''' Each field caches the DataColumn of the same name. InitClass assigns the fields at
    ''' construction and InitVars reassigns them after a clone, and both methods must list the same
    ''' fourteen names.
    ''' </summary>
    Private m_Auto_mail_idColumn As DataColumn
    ''' <summary>
    ''' Mail_kbn and both Send_condition columns are created as Integer, not as enums. Code reading
    ''' them gets raw integers with no enum check.
    ''' </summary>
    Private m_Mail_kbnColumn As DataColumn
    Private m_Send_condition1Column As DataColumn
    Private m_Send_condition2Column As DataColumn
    ''' <summary>
    ''' Mail_address, Subject, Header and Footer are String columns. InitClass sets no MaxLength on
    ''' them, so they keep the default of -1 and accept text of any length.
    ''' </summary>
    Private m_Mail_addressColumn As DataColumn
    Private m_SubjectColumn As DataColumn
    Private m_HeaderColumn As DataColumn
    Private m_FooterColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Assembly-internal constructor. The base call names the table, then InitClass adds all
    ''' fourteen columns in order, so the schema is complete before the constructor returns.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Auto_mailTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Returns the cached column. The value is Nothing only if InitVars ran on a collection that
    ''' has no Auto_mail_id column.
    ''' </summary>
    Friend ReadOnly Property Auto_mail_idColumn() As DataColumn
        Get
            Return Me.m_Auto_mail_idColumn
        End Get
    End Property

    Friend ReadOnly Property Mail_kbnColumn() As DataColumn
        Get
            Return Me.m_Mail_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Send_condition1Column() As DataColumn
        Get
            Return Me.m_Send_condition1Column
        End Get
    End Property

    Friend ReadOnly Property Send_condition2Column() As DataColumn
        Get
            Return Me.m_Send_condition2Column
        End Get
    End Property

    Friend ReadOnly Property Mail_addressColumn() As DataColumn
        Get
            Return Me.m_Mail_addressColumn
        End Get
    End Property

    Friend ReadOnly Property SubjectColumn() As DataColumn
        Get
            Return Me.m_SubjectColumn
        End Get
    End Property

    Friend ReadOnly Property HeaderColumn() As DataColumn
        Get
            Return Me.m_HeaderColumn
        End Get
    End Property

    Friend ReadOnly Property FooterColumn() As DataColumn
        Get
            Return Me.m_FooterColumn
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
    ''' Passes the row to the base Rows.Add, which throws when the row already belongs to this table
    ''' or to another table. Columns the caller never set are stored as DBNull.
    ''' </summary>
    Public Sub AddAuto_mailRow(ByVal row As Auto_mailRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone produces a new instance through CreateInstance and copies the schema, not the
    ''' rows. The copy's fields may then refer to columns it does not hold. InitVars re-reads each
    ''' field by name to align the accessors with the clone's own collection.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Auto_mailTable = CType(MyBase.Clone, Auto_mailTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' The base class calls this when it needs an empty table of this subclass, as Clone does. The
    ''' CType in Clone succeeds only because this method returns Auto_mailTable.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Auto_mailTable()
    End Function

    ''' <summary>
    ''' Lookups use the string indexer, which returns Nothing for a name that is not present. A name
    ''' that differs from the one used in InitClass therefore leaves that field Nothing without an
    ''' error.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Auto_mail_idColumn = Me.Columns("Auto_mail_id")
        Me.m_Mail_kbnColumn = Me.Columns("Mail_kbn")
        Me.m_Send_condition1Column = Me.Columns("Send_condition1")
        Me.m_Send_condition2Column = Me.Columns("Send_condition2")
        Me.m_Mail_addressColumn = Me.Columns("Mail_address")
        Me.m_SubjectColumn = Me.Columns("Subject")
        Me.m_HeaderColumn = Me.Columns("Header")
        Me.m_FooterColumn = Me.Columns("Footer")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' The columns are added in order, giving ordinals 0 for Auto_mail_id up to 13 for Data_state.
    ''' Each column has no expression, so it holds stored values only. Element mapping writes each
    ''' column as an XML element when the table is serialized.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Auto_mail_idColumn = New DataColumn("Auto_mail_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Auto_mail_idColumn)
        Me.m_Mail_kbnColumn = New DataColumn("Mail_kbn", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Mail_kbnColumn)
        Me.m_Send_condition1Column = New DataColumn("Send_condition1", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Send_condition1Column)
        Me.m_Send_condition2Column = New DataColumn("Send_condition2", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Send_condition2Column)
        Me.m_Mail_addressColumn = New DataColumn("Mail_address", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Mail_addressColumn)
        Me.m_SubjectColumn = New DataColumn("Subject", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_SubjectColumn)
        Me.m_HeaderColumn = New DataColumn("Header", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_HeaderColumn)
        Me.m_FooterColumn = New DataColumn("Footer", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_FooterColumn)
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
        ' Data_state is the only column in this table typed as an enum.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' The base NewRow builds the row through NewRowFromBuilder, so the cast is guaranteed. The row
    ''' is detached and has DBNull in every column until filled and passed to AddAuto_mailRow.
    ''' </summary>
    Public Function NewAuto_mailRow() As Auto_mailRow
        Return CType(Me.NewRow, Auto_mailRow)
    End Function

    ''' <summary>
    ''' The base class calls this for every row it creates, including rows made during loading, so
    ''' every row in the table is an Auto_mailRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Auto_mailRow(builder)
    End Function

    ''' <summary>
    ''' The base class uses this type when allocating row arrays, for example for Select. It must
    ''' match the class that NewRowFromBuilder creates.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Auto_mailRow)
    End Function
End Class
End Namespace
