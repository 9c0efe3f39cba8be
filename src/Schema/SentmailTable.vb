Namespace Schema
''' <summary>
''' Defines a typed DataTable named "SentmailTable" with eighteen columns and SentmailRow as the row
''' type. Besides ids, the columns include subject and body text, to and from addresses,
''' reservation, scheduled and sent dates, a numeric State and an error text, plus the shared base,
''' audit and Data_state columns. The constructor calls InitClass to create the columns in a fixed
''' order and cache each in a field behind a Friend property. Clone gets a typed copy through
''' CreateInstance and then calls InitVars so the cached fields refer to the copy's columns.
''' NewSentmailRow, NewRowFromBuilder and GetRowType make the base produce SentmailRow objects,
''' which AddSentmailRow attaches to Rows.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class SentmailTable
    Inherits DataTable

    ''' <summary>
    ''' Eighteen cached column references; InitClass assigns them on construction and InitVars on a
    ''' clone, and the Friend properties below return them directly.
    ''' </summary>
    Private m_Sentmail_idColumn As DataColumn
    Private m_Patient_idColumn As DataColumn
    Private m_Reservation_dateColumn As DataColumn
    Private m_CategoryColumn As DataColumn
    Private m_SubjectColumn As DataColumn
    Private m_Body_mailColumn As DataColumn
    Private m_To_addressColumn As DataColumn
    Private m_From_addressColumn As DataColumn
    Private m_Scheduled_dateColumn As DataColumn
    Private m_Sent_dateColumn As DataColumn
    Private m_StateColumn As DataColumn
    Private m_Error_textColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' The base constructor sets TableName to "SentmailTable"; running InitClass here means a new
    ''' table always starts with all eighteen columns.
    ''' </summary>
    Friend Sub New()
        MyBase.New("SentmailTable")
        Me.InitClass()
    End Sub

    Friend ReadOnly Property Sentmail_idColumn() As DataColumn
        Get
            Return Me.m_Sentmail_idColumn
        End Get
    End Property

    ''' <summary>
    ''' Like the other column properties, this exposes the cached field; after Clone it is valid
    ''' only because InitVars re-reads it by name.
    ''' </summary>
    Friend ReadOnly Property Patient_idColumn() As DataColumn
        Get
            Return Me.m_Patient_idColumn
        End Get
    End Property

    Friend ReadOnly Property Reservation_dateColumn() As DataColumn
        Get
            Return Me.m_Reservation_dateColumn
        End Get
    End Property

    Friend ReadOnly Property CategoryColumn() As DataColumn
        Get
            Return Me.m_CategoryColumn
        End Get
    End Property

    Friend ReadOnly Property SubjectColumn() As DataColumn
        Get
            Return Me.m_SubjectColumn
        End Get
    End Property

    Friend ReadOnly Property Body_mailColumn() As DataColumn
        Get
            Return Me.m_Body_mailColumn
        End Get
    End Property

    Friend ReadOnly Property To_addressColumn() As DataColumn
        Get
            Return Me.m_To_addressColumn
        End Get
    End Property

    Friend ReadOnly Property From_addressColumn() As DataColumn
        Get
            Return Me.m_From_addressColumn
        End Get
    End Property

    Friend ReadOnly Property Scheduled_dateColumn() As DataColumn
        Get
            Return Me.m_Scheduled_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Sent_dateColumn() As DataColumn
        Get
            Return Me.m_Sent_dateColumn
        End Get
    End Property

    Friend ReadOnly Property StateColumn() As DataColumn
        Get
            Return Me.m_StateColumn
        End Get
    End Property

    Friend ReadOnly Property Error_textColumn() As DataColumn
        Get
            Return Me.m_Error_textColumn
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
    ''' Attaches a row, typically one from NewSentmailRow; DataRowCollection.Add rejects a row that
    ''' is already in this or another table.
    ''' </summary>
    Public Sub AddSentmailRow(ByVal row As SentmailRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' MyBase.Clone returns a table created by CreateInstance with the schema copied, but the
    ''' cached fields must be reloaded from the clone's own Columns. Skipping InitVars would leave
    ''' the properties pointing at columns the clone does not hold.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As SentmailTable = CType(MyBase.Clone, SentmailTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Gives the base a fresh SentmailTable for copies; its constructor runs InitClass before the
    ''' base copies the schema in.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New SentmailTable()
    End Function

    ''' <summary>
    ''' Rebinds each field by column name; a name absent from Columns gives Nothing, so these
    ''' strings must stay identical to those in InitClass.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Sentmail_idColumn = Me.Columns("Sentmail_id")
        Me.m_Patient_idColumn = Me.Columns("Patient_id")
        Me.m_Reservation_dateColumn = Me.Columns("Reservation_date")
        Me.m_CategoryColumn = Me.Columns("Category")
        Me.m_SubjectColumn = Me.Columns("Subject")
        Me.m_Body_mailColumn = Me.Columns("Body_mail")
        Me.m_To_addressColumn = Me.Columns("To_address")
        Me.m_From_addressColumn = Me.Columns("From_address")
        Me.m_Scheduled_dateColumn = Me.Columns("Scheduled_date")
        Me.m_Sent_dateColumn = Me.Columns("Sent_date")
        Me.m_StateColumn = Me.Columns("State")
        Me.m_Error_textColumn = Me.Columns("Error_text")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Ordinals follow this Add order, so Sentmail_id is index 0, State is 10, Error_text is 11 and
    ''' Data_state is 17. No primary key, unique constraint, default value or AllowDBNull setting is
    ''' applied, so duplicate ids and nulls are accepted.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Sentmail_idColumn = New DataColumn("Sentmail_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Sentmail_idColumn)
        Me.m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_idColumn)
        ' Reservation_date, Scheduled_date and Sent_date are Date columns, kept apart from the
        ' Create_date and Update_date audit columns further down.
        Me.m_Reservation_dateColumn = New DataColumn("Reservation_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reservation_dateColumn)
        Me.m_CategoryColumn = New DataColumn("Category", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_CategoryColumn)
        Me.m_SubjectColumn = New DataColumn("Subject", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_SubjectColumn)
        Me.m_Body_mailColumn = New DataColumn("Body_mail", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Body_mailColumn)
        Me.m_To_addressColumn = New DataColumn("To_address", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_To_addressColumn)
        Me.m_From_addressColumn = New DataColumn("From_address", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_From_addressColumn)
        Me.m_Scheduled_dateColumn = New DataColumn("Scheduled_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Scheduled_dateColumn)
        Me.m_Sent_dateColumn = New DataColumn("Sent_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Sent_dateColumn)
        ' State is a plain Integer column, distinct from the Data_state column below, which holds
        ' DataState enum values.
        Me.m_StateColumn = New DataColumn("State", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_StateColumn)
        Me.m_Error_textColumn = New DataColumn("Error_text", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Error_textColumn)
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
    ''' NewRow goes through NewRowFromBuilder, so the cast yields a SentmailRow; the row stays
    ''' detached until AddSentmailRow is called.
    ''' </summary>
    Public Function NewSentmailRow() As SentmailRow
        Return CType(Me.NewRow, SentmailRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New SentmailRow(builder)
    End Function

    ''' <summary>
    ''' Tells the base DataTable which row class it creates and stores.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(SentmailRow)
    End Function
End Class
End Namespace
