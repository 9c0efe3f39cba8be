Namespace Schema
''' <summary>
''' Typed DataTable with 14 columns: its own id, a patient id, and three Boolean-flag and
''' String-text pairs for reservation, cancel and announce mail. It also holds a base id, create and
''' update audit columns, and a data state. Rows are Patient_mail_textRow instances.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Patient_mail_textTable
    Inherits DataTable

    ''' <summary>
    ''' Cached column references. InitClass sets them from the columns it creates, and InitVars
    ''' resets them by name after a clone. The typed ...Column properties read them directly.
    ''' </summary>
    Private m_Patient_mail_text_idColumn As DataColumn
    Private m_Patient_idColumn As DataColumn
    Private m_Reservation_flagColumn As DataColumn
    Private m_Reservation_mail_textColumn As DataColumn
    Private m_Cancel_flagColumn As DataColumn
    Private m_Cancel_mail_textColumn As DataColumn
    Private m_Announce_flagColumn As DataColumn
    Private m_Announce_mail_textColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Friend constructor, so only this assembly calls New directly. The table name is set first,
    ''' then InitClass adds all 14 columns, so even an empty table has the full schema.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Patient_mail_textTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Returns the cached DataColumn rather than doing a name lookup. Callers in the assembly get
    ''' the same object that is in Columns.
    ''' </summary>
    Friend ReadOnly Property Patient_mail_text_idColumn() As DataColumn
        Get
            Return Me.m_Patient_mail_text_idColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_idColumn() As DataColumn
        Get
            Return Me.m_Patient_idColumn
        End Get
    End Property

    Friend ReadOnly Property Reservation_flagColumn() As DataColumn
        Get
            Return Me.m_Reservation_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Reservation_mail_textColumn() As DataColumn
        Get
            Return Me.m_Reservation_mail_textColumn
        End Get
    End Property

    Friend ReadOnly Property Cancel_flagColumn() As DataColumn
        Get
            Return Me.m_Cancel_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Cancel_mail_textColumn() As DataColumn
        Get
            Return Me.m_Cancel_mail_textColumn
        End Get
    End Property

    Friend ReadOnly Property Announce_flagColumn() As DataColumn
        Get
            Return Me.m_Announce_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Announce_mail_textColumn() As DataColumn
        Get
            Return Me.m_Announce_mail_textColumn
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
    ''' Adds a row, normally one built by NewPatient_mail_textRow and then filled. The base Rows.Add
    ''' throws ArgumentException for a row that already belongs to a table.
    ''' </summary>
    Public Sub AddPatient_mail_textRow(ByVal row As Patient_mail_textRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' Cloning copies the schema but no rows into a fresh instance made through CreateInstance.
    ''' InitVars then ties the cached fields to that clone's own columns by name, so its typed
    ''' properties match its Columns collection.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Patient_mail_textTable = CType(MyBase.Clone, Patient_mail_textTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Lets the base class create an empty table of this type. The constructor runs, so the new
    ''' instance already has every column.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Patient_mail_textTable()
    End Function

    ''' <summary>
    ''' The name strings must match those in InitClass exactly. An unmatched name leaves the field
    ''' Nothing, because the string indexer of the Columns collection returns Nothing when no column
    ''' has that name.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Patient_mail_text_idColumn = Me.Columns("Patient_mail_text_id")
        Me.m_Patient_idColumn = Me.Columns("Patient_id")
        Me.m_Reservation_flagColumn = Me.Columns("Reservation_flag")
        Me.m_Reservation_mail_textColumn = Me.Columns("Reservation_mail_text")
        Me.m_Cancel_flagColumn = Me.Columns("Cancel_flag")
        Me.m_Cancel_mail_textColumn = Me.Columns("Cancel_mail_text")
        Me.m_Announce_flagColumn = Me.Columns("Announce_flag")
        Me.m_Announce_mail_textColumn = Me.Columns("Announce_mail_text")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Adds the 14 columns in order, and that order becomes their ordinal positions. Each column
    ''' has no expression and maps to an XML element. A repeated name would throw
    ''' DuplicateNameException.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Patient_mail_text_idColumn = New DataColumn("Patient_mail_text_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_mail_text_idColumn)
        Me.m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_idColumn)
        ' Each flag is a Boolean stored apart from its text column. The table does not link a flag
        ' to whether its matching text is empty or set.
        Me.m_Reservation_flagColumn = New DataColumn("Reservation_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reservation_flagColumn)
        Me.m_Reservation_mail_textColumn = New DataColumn("Reservation_mail_text", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reservation_mail_textColumn)
        Me.m_Cancel_flagColumn = New DataColumn("Cancel_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Cancel_flagColumn)
        Me.m_Cancel_mail_textColumn = New DataColumn("Cancel_mail_text", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Cancel_mail_textColumn)
        Me.m_Announce_flagColumn = New DataColumn("Announce_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Announce_flagColumn)
        Me.m_Announce_mail_textColumn = New DataColumn("Announce_mail_text", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Announce_mail_textColumn)
        Me.m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Base_idColumn)
        ' Create_date and Update_date are Date columns, and the user ids are Integer. No default
        ' value or expression is set, so the row keeps whatever values the caller assigns.
        Me.m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_dateColumn)
        Me.m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_user_idColumn)
        Me.m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_dateColumn)
        Me.m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_user_idColumn)
        ' Data_state uses the Enums.DataState type, so rows hold that enum rather than a raw
        ' Integer. The list view table stores the same name as an Integer.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' Returns a detached typed row. The cast works because NewRowFromBuilder builds a
    ''' Patient_mail_textRow. The row joins Rows only through AddPatient_mail_textRow.
    ''' </summary>
    Public Function NewPatient_mail_textRow() As Patient_mail_textRow
        Return CType(Me.NewRow, Patient_mail_textRow)
    End Function

    ''' <summary>
    ''' Used by the base class to create every row, whether from NewRow or from loading, so all rows
    ''' are Patient_mail_textRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Patient_mail_textRow(builder)
    End Function

    ''' <summary>
    ''' Gives the base class the row type it uses for typed row arrays.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Patient_mail_textRow)
    End Function
End Class
End Namespace
