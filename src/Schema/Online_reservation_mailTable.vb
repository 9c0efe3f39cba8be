Namespace Schema
''' <summary>
''' The debugger steps over every member of this class instead of stopping inside it, so breakpoints
''' and step-into skip these accessors and setup routines.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Online_reservation_mailTable
    Inherits DataTable

    ''' <summary>
    ''' Each field caches one column object so the typed accessor properties can return it without a
    ''' name lookup. InitClass fills the fields when the table is built, and InitVars re-reads them
    ''' from the Columns collection after a Clone.
    ''' </summary>
    Private m_Online_reservation_mail_idColumn As DataColumn
    Private m_Reservation_subjectColumn As DataColumn
    Private m_Reservation_headerColumn As DataColumn
    Private m_Reservation_footerColumn As DataColumn
    Private m_Cancel_subjectColumn As DataColumn
    Private m_Cancel_headerColumn As DataColumn
    Private m_Cancel_footerColumn As DataColumn
    Private m_Announce_time1Column As DataColumn
    Private m_Announce_time2Column As DataColumn
    Private m_Announce_subjectColumn As DataColumn
    Private m_Announce_headerColumn As DataColumn
    Private m_Announce_footerColumn As DataColumn
    Private m_Mail_addressColumn As DataColumn
    Private m_Mail_kbnColumn As DataColumn
    Private m_Date_kbnColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' The base constructor gives the table the name "Online_reservation_mailTable", and InitClass
    ''' then adds all of its columns. Being Friend, it can only be called from this assembly;
    ''' CreateInstance also calls it when the base class needs a fresh copy.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Online_reservation_mailTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Each accessor returns its cached field unchanged, so it is only as current as the last
    ''' InitClass or InitVars call on this instance.
    ''' </summary>
    Friend ReadOnly Property Online_reservation_mail_idColumn() As DataColumn
        Get
            Return Me.m_Online_reservation_mail_idColumn
        End Get
    End Property

    Friend ReadOnly Property Reservation_subjectColumn() As DataColumn
        Get
            Return Me.m_Reservation_subjectColumn
        End Get
    End Property

    Friend ReadOnly Property Reservation_headerColumn() As DataColumn
        Get
            Return Me.m_Reservation_headerColumn
        End Get
    End Property

    Friend ReadOnly Property Reservation_footerColumn() As DataColumn
        Get
            Return Me.m_Reservation_footerColumn
        End Get
    End Property

    Friend ReadOnly Property Cancel_subjectColumn() As DataColumn
        Get
            Return Me.m_Cancel_subjectColumn
        End Get
    End Property

    Friend ReadOnly Property Cancel_headerColumn() As DataColumn
        Get
            Return Me.m_Cancel_headerColumn
        End Get
    End Property

    Friend ReadOnly Property Cancel_footerColumn() As DataColumn
        Get
            Return Me.m_Cancel_footerColumn
        End Get
    End Property

    Friend ReadOnly Property Announce_time1Column() As DataColumn
        Get
            Return Me.m_Announce_time1Column
        End Get
    End Property

    Friend ReadOnly Property Announce_time2Column() As DataColumn
        Get
            Return Me.m_Announce_time2Column
        End Get
    End Property

    Friend ReadOnly Property Announce_subjectColumn() As DataColumn
        Get
            Return Me.m_Announce_subjectColumn
        End Get
    End Property

    Friend ReadOnly Property Announce_headerColumn() As DataColumn
        Get
            Return Me.m_Announce_headerColumn
        End Get
    End Property

    Friend ReadOnly Property Announce_footerColumn() As DataColumn
        Get
            Return Me.m_Announce_footerColumn
        End Get
    End Property

    Friend ReadOnly Property Mail_addressColumn() As DataColumn
        Get
            Return Me.m_Mail_addressColumn
        End Get
    End Property

    Friend ReadOnly Property Mail_kbnColumn() As DataColumn
        Get
            Return Me.m_Mail_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Date_kbnColumn() As DataColumn
        Get
            Return Me.m_Date_kbnColumn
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
    ''' Rows.Add attaches the row to this table. DataRowCollection.Add throws if the row already
    ''' belongs to a table, so the row should come from NewOnline_reservation_mailRow on this same
    ''' instance and be added once.
    ''' </summary>
    Public Sub AddOnline_reservation_mailRow(ByVal row As Online_reservation_mailRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone copies the schema without rows and builds the new object through
    ''' CreateInstance, which is why the cast to this type succeeds. InitVars then reloads every
    ''' cached field from the clone's own Columns by name, so its accessors match the columns the
    ''' clone actually holds.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Online_reservation_mailTable = CType(MyBase.Clone, Online_reservation_mailTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Overriding this makes the base Clone and Copy produce this typed table rather than a plain
    ''' DataTable; the cast in Clone depends on it.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Online_reservation_mailTable()
    End Function

    ''' <summary>
    ''' Each lookup uses the exact column name given in InitClass. The string indexer of
    ''' DataColumnCollection returns Nothing for a name it cannot find, so renaming a column in only
    ''' one of the two methods would leave that accessor returning Nothing.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Online_reservation_mail_idColumn = Me.Columns("Online_reservation_mail_id")
        Me.m_Reservation_subjectColumn = Me.Columns("Reservation_subject")
        Me.m_Reservation_headerColumn = Me.Columns("Reservation_header")
        Me.m_Reservation_footerColumn = Me.Columns("Reservation_footer")
        Me.m_Cancel_subjectColumn = Me.Columns("Cancel_subject")
        Me.m_Cancel_headerColumn = Me.Columns("Cancel_header")
        Me.m_Cancel_footerColumn = Me.Columns("Cancel_footer")
        Me.m_Announce_time1Column = Me.Columns("Announce_time1")
        Me.m_Announce_time2Column = Me.Columns("Announce_time2")
        Me.m_Announce_subjectColumn = Me.Columns("Announce_subject")
        Me.m_Announce_headerColumn = Me.Columns("Announce_header")
        Me.m_Announce_footerColumn = Me.Columns("Announce_footer")
        Me.m_Mail_addressColumn = Me.Columns("Mail_address")
        Me.m_Mail_kbnColumn = Me.Columns("Mail_kbn")
        Me.m_Date_kbnColumn = Me.Columns("Date_kbn")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Twenty-one columns are created and added in a fixed sequence, and that sequence sets their
    ''' ordinal positions. Passing Nothing as the expression makes each column an ordinary stored
    ''' value rather than a computed one, and MappingType.Element writes each value as a child
    ''' element when the table is serialized to XML.
    ''' </summary>
    Friend Sub InitClass()
        ' The id is a plain Integer column. No AutoIncrement, unique constraint or primary key is
        ' set here, so the table itself accepts duplicate or missing ids.
        Me.m_Online_reservation_mail_idColumn = New DataColumn("Online_reservation_mail_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Online_reservation_mail_idColumn)
        ' The subject, header and footer texts for the reservation, cancel and announce groups are
        ' all stored as String columns.
        Me.m_Reservation_subjectColumn = New DataColumn("Reservation_subject", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reservation_subjectColumn)
        Me.m_Reservation_headerColumn = New DataColumn("Reservation_header", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reservation_headerColumn)
        Me.m_Reservation_footerColumn = New DataColumn("Reservation_footer", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reservation_footerColumn)
        Me.m_Cancel_subjectColumn = New DataColumn("Cancel_subject", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Cancel_subjectColumn)
        Me.m_Cancel_headerColumn = New DataColumn("Cancel_header", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Cancel_headerColumn)
        Me.m_Cancel_footerColumn = New DataColumn("Cancel_footer", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Cancel_footerColumn)
        ' Both announce time values are kept as Integer, not Date, so any conversion to a time of
        ' day has to happen outside this table.
        Me.m_Announce_time1Column = New DataColumn("Announce_time1", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Announce_time1Column)
        Me.m_Announce_time2Column = New DataColumn("Announce_time2", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Announce_time2Column)
        Me.m_Announce_subjectColumn = New DataColumn("Announce_subject", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Announce_subjectColumn)
        Me.m_Announce_headerColumn = New DataColumn("Announce_header", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Announce_headerColumn)
        Me.m_Announce_footerColumn = New DataColumn("Announce_footer", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Announce_footerColumn)
        Me.m_Mail_addressColumn = New DataColumn("Mail_address", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Mail_addressColumn)
        ' Mail_kbn and Date_kbn are Integer columns, so the table holds their codes as raw numbers
        ' and checks only the type.
        Me.m_Mail_kbnColumn = New DataColumn("Mail_kbn", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Mail_kbnColumn)
        Me.m_Date_kbnColumn = New DataColumn("Date_kbn", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Date_kbnColumn)
        Me.m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Base_idColumn)
        ' Create_date and Update_date are typed as Date, while the user columns that go with them
        ' hold Integer ids.
        Me.m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_dateColumn)
        Me.m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_user_idColumn)
        Me.m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_dateColumn)
        Me.m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_user_idColumn)
        ' Data_state holds values of the DataState enumeration type itself rather than an integer,
        ' so anything assigned must convert to that type.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' The base NewRow builds the row through NewRowFromBuilder, which makes this cast valid. The
    ''' row takes this table's schema but stays detached until it is passed to
    ''' AddOnline_reservation_mailRow.
    ''' </summary>
    Public Function NewOnline_reservation_mailRow() As Online_reservation_mailRow
        Return CType(Me.NewRow, Online_reservation_mailRow)
    End Function

    ''' <summary>
    ''' The base class calls this whenever it needs a row object, during NewRow and while loading
    ''' data, so every row in this table is the typed row class.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Online_reservation_mailRow(builder)
    End Function

    ''' <summary>
    ''' DataTable uses the reported type when it builds arrays of its rows, so those arrays hold the
    ''' typed row class rather than plain DataRow.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Online_reservation_mailRow)
    End Function
End Class
End Namespace
