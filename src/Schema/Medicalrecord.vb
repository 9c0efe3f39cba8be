' Gives typed, property-based access to the columns of two DataTable row types, one for record
' pages and one for record remarks, in place of untyped indexer lookups. Each row class gets its
' owning typed table once, when the DataTable builds the row, and keeps it. Every property, null
' test and null setter then reads or writes a cell by indexing with a column object exposed by
' that table. Getters cast the stored object straight to the property type, so a caller must test
' a nullable column with its Is...Null function before reading it. The Set...Null methods are the
' only way to clear a cell.
Namespace Schema
''' <summary>
''' The debugger steps over the members of this class instead of into them, so breakpoints inside
''' these accessors are passed over when stepping.
''' </summary>
<DebuggerStepThrough()>
Public Class Medicalrecord_pageRow
    Inherits DataRow

    ''' <summary>
    ''' Typed owner table, kept so each accessor can reach its column objects without casting Table
    ''' on every call; no member reassigns it after the constructor.
    ''' </summary>
    Private m_Medicalrecord_pageTable As Medicalrecord_pageTable

    ''' <summary>
    ''' Friend, so code outside the assembly cannot create rows directly; the DataTable passes in
    ''' the builder when it creates a new row.
    ''' </summary>
    Friend Sub New(ByVal rb As DataRowBuilder)
        MyBase.New(rb)
        ' Throws InvalidCastException if the row is built for any table other than a
        ' Medicalrecord_pageTable, so this class can only serve that table.
        Me.m_Medicalrecord_pageTable = CType(Table, Medicalrecord_pageTable)
    End Sub

    ''' <summary>
    ''' Every getter in this class follows one pattern: it indexes the row by the column object and
    ''' casts the boxed value. Reading a cell that holds DBNull makes the cast throw
    ''' InvalidCastException. For example, a row whose id cell holds 42 returns 42, while a freshly
    ''' added row with no value set fails here.
    ''' </summary>
    Public Property Medicalrecord_page_id() As Integer
        Get
            Return CType(Me(Me.m_Medicalrecord_pageTable.Medicalrecord_page_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            ' Assigning through the DataRow indexer raises the table's column-changing events and
            ' checks the value against the column's type and constraints. On an unchanged attached
            ' row it also marks the row Modified.
            Me(Me.m_Medicalrecord_pageTable.Medicalrecord_page_idColumn) = Value
        End Set
    End Property
    Public Property Medicalrecord_id() As Integer
        Get
            Return CType(Me(Me.m_Medicalrecord_pageTable.Medicalrecord_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Medicalrecord_pageTable.Medicalrecord_idColumn) = Value
        End Set
    End Property
    Public Property Page() As Integer
        Get
            Return CType(Me(Me.m_Medicalrecord_pageTable.PageColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Medicalrecord_pageTable.PageColumn) = Value
        End Set
    End Property
    ''' <summary>
    ''' Object_id and Thumbnail_id are stored as separate cells; setting one never changes the
    ''' other.
    ''' </summary>
    Public Property Object_id() As Integer
        Get
            Return CType(Me(Me.m_Medicalrecord_pageTable.Object_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Medicalrecord_pageTable.Object_idColumn) = Value
        End Set
    End Property
    Public Property Thumbnail_id() As Integer
        Get
            Return CType(Me(Me.m_Medicalrecord_pageTable.Thumbnail_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Medicalrecord_pageTable.Thumbnail_idColumn) = Value
        End Set
    End Property
    ''' <summary>
    ''' Base_id, the create and update pairs and Data_state appear in both row classes with the same
    ''' accessor pattern, so a change to how one is handled should be mirrored in the other class.
    ''' </summary>
    Public Property Base_id() As Integer
        Get
            Return CType(Me(Me.m_Medicalrecord_pageTable.Base_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Medicalrecord_pageTable.Base_idColumn) = Value
        End Set
    End Property
    ''' <summary>
    ''' A DBNull date cell throws on this cast rather than returning Date.MinValue, so callers that
    ''' allow a missing date must check IsCreate_dateColumnNull first.
    ''' </summary>
    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.m_Medicalrecord_pageTable.Create_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            Me(Me.m_Medicalrecord_pageTable.Create_dateColumn) = Value
        End Set
    End Property
    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_Medicalrecord_pageTable.Create_user_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Medicalrecord_pageTable.Create_user_idColumn) = Value
        End Set
    End Property
    ''' <summary>
    ''' The update date and update user cells are independent; writing one does not stamp the other,
    ''' so callers that want both set must assign each.
    ''' </summary>
    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_Medicalrecord_pageTable.Update_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            Me(Me.m_Medicalrecord_pageTable.Update_dateColumn) = Value
        End Set
    End Property
    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_Medicalrecord_pageTable.Update_user_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Medicalrecord_pageTable.Update_user_idColumn) = Value
        End Set
    End Property
    ''' <summary>
    ''' The stored object is converted to the DataState enum. An integer that matches no named
    ''' member still comes back as an enum value, not as an error.
    ''' </summary>
    Public Property Data_state() As Common.Enums.DataState
        Get
            Return CType(Me(Me.m_Medicalrecord_pageTable.Data_stateColumn), Common.Enums.DataState)
        End Get
        Set(ByVal Value As Common.Enums.DataState)
            ' The enum value is handed to the indexer, which converts it to whatever DataType the
            ' column declares.
            Me(Me.m_Medicalrecord_pageTable.Data_stateColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' Each Is...Null function tests the cell through DataRow.IsNull with the column object and
    ''' never casts. That makes it the safe guard before calling the matching getter, for example
    ''' checking IsPageColumnNull before reading Page.
    ''' </summary>
    Public Function IsMedicalrecord_page_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalrecord_pageTable.Medicalrecord_page_idColumn)
    End Function
    Public Function IsMedicalrecord_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalrecord_pageTable.Medicalrecord_idColumn)
    End Function
    Public Function IsPageColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalrecord_pageTable.PageColumn)
    End Function
    Public Function IsObject_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalrecord_pageTable.Object_idColumn)
    End Function
    Public Function IsThumbnail_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalrecord_pageTable.Thumbnail_idColumn)
    End Function
    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalrecord_pageTable.Base_idColumn)
    End Function
    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalrecord_pageTable.Create_dateColumn)
    End Function
    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalrecord_pageTable.Create_user_idColumn)
    End Function
    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalrecord_pageTable.Update_dateColumn)
    End Function
    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalrecord_pageTable.Update_user_idColumn)
    End Function
    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalrecord_pageTable.Data_stateColumn)
    End Function

    ''' <summary>
    ''' Each Set...Null method stores DBNull.Value through the indexer. If the column disallows
    ''' nulls, the DataRow raises NoNullAllowedException here instead of storing the value.
    ''' </summary>
    Public Sub SetMedicalrecord_page_idColumnNull()
        Me(Me.m_Medicalrecord_pageTable.Medicalrecord_page_idColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetMedicalrecord_idColumnNull()
        Me(Me.m_Medicalrecord_pageTable.Medicalrecord_idColumn) = System.Convert.DBNull
    End Sub
    ''' <summary>
    ''' Clearing Page leaves every other cell as it was; after this call IsPageColumnNull returns
    ''' True and the Page getter throws until a new value is assigned.
    ''' </summary>
    Public Sub SetPageColumnNull()
        Me(Me.m_Medicalrecord_pageTable.PageColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetObject_idColumnNull()
        Me(Me.m_Medicalrecord_pageTable.Object_idColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetThumbnail_idColumnNull()
        Me(Me.m_Medicalrecord_pageTable.Thumbnail_idColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetBase_idColumnNull()
        Me(Me.m_Medicalrecord_pageTable.Base_idColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Medicalrecord_pageTable.Create_dateColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Medicalrecord_pageTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Medicalrecord_pageTable.Update_dateColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Medicalrecord_pageTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub
    ''' <summary>
    ''' Clearing Data_state makes the Data_state getter throw until a value is written again, so
    ''' code that reads the state unconditionally needs a value present.
    ''' </summary>
    Public Sub SetData_stateColumnNull()
        Me(Me.m_Medicalrecord_pageTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class

''' <summary>
''' Same shape as the page row class, for the remark table. It adds text columns (Rtf, Plain_text,
''' Extra_path) and image size columns, and the same null rules apply to each of them.
''' </summary>
<DebuggerStepThrough()>
Public Class Medicalrecord_remarkRow
    Inherits DataRow

    ''' <summary>
    ''' Typed owner table, set only in the constructor and used by every accessor below to supply
    ''' the column objects.
    ''' </summary>
    Private m_Medicalrecord_remarkTable As Medicalrecord_remarkTable

    ''' <summary>
    ''' Friend constructor; rows of this type come from the remark table's row creation, which
    ''' supplies the builder.
    ''' </summary>
    Friend Sub New(ByVal rb As DataRowBuilder)
        MyBase.New(rb)
        ' Fails with InvalidCastException when the row belongs to any other table type, so all
        ' accessors can assume the remark table's columns exist.
        Me.m_Medicalrecord_remarkTable = CType(Table, Medicalrecord_remarkTable)
    End Sub

    Public Property Medicalrecord_remark_id() As Integer
        Get
            Return CType(Me(Me.m_Medicalrecord_remarkTable.Medicalrecord_remark_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Medicalrecord_remarkTable.Medicalrecord_remark_idColumn) = Value
        End Set
    End Property
    Public Property Medicalrecord_id() As Integer
        Get
            Return CType(Me(Me.m_Medicalrecord_remarkTable.Medicalrecord_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Medicalrecord_remarkTable.Medicalrecord_idColumn) = Value
        End Set
    End Property
    ''' <summary>
    ''' Stored as a plain Integer; nothing here limits it to a range, so any integer the column
    ''' accepts is returned unchanged.
    ''' </summary>
    Public Property Soap_code() As Integer
        Get
            Return CType(Me(Me.m_Medicalrecord_remarkTable.Soap_codeColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Medicalrecord_remarkTable.Soap_codeColumn) = Value
        End Set
    End Property
    ''' <summary>
    ''' Seq is only read and written here. Nothing in this class keeps it unique or ordered across
    ''' rows, so callers that rely on an order must assign it themselves.
    ''' </summary>
    Public Property Seq() As Integer
        Get
            Return CType(Me(Me.m_Medicalrecord_remarkTable.SeqColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Medicalrecord_remarkTable.SeqColumn) = Value
        End Set
    End Property
    ''' <summary>
    ''' A string cell holding DBNull throws on this cast rather than returning Nothing or an empty
    ''' string, so IsRtfColumnNull must be checked first when the column can be empty.
    ''' </summary>
    Public Property Rtf() As String
        Get
            Return CType(Me(Me.m_Medicalrecord_remarkTable.RtfColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(Me.m_Medicalrecord_remarkTable.RtfColumn) = Value
        End Set
    End Property
    ''' <summary>
    ''' Plain_text and Rtf are separate cells. Setting one does not derive or refresh the other, so
    ''' callers that keep both must write both.
    ''' </summary>
    Public Property Plain_text() As String
        Get
            Return CType(Me(Me.m_Medicalrecord_remarkTable.Plain_textColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(Me.m_Medicalrecord_remarkTable.Plain_textColumn) = Value
        End Set
    End Property
    ''' <summary>
    ''' File_id and Image_id are independent integers; a row may hold either, both or neither, and
    ''' each must be null-checked on its own.
    ''' </summary>
    Public Property File_id() As Integer
        Get
            Return CType(Me(Me.m_Medicalrecord_remarkTable.File_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Medicalrecord_remarkTable.File_idColumn) = Value
        End Set
    End Property
    Public Property Image_id() As Integer
        Get
            Return CType(Me(Me.m_Medicalrecord_remarkTable.Image_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Medicalrecord_remarkTable.Image_idColumn) = Value
        End Set
    End Property
    Public Property Patient_id() As Integer
        Get
            Return CType(Me(Me.m_Medicalrecord_remarkTable.Patient_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Medicalrecord_remarkTable.Patient_idColumn) = Value
        End Set
    End Property
    ''' <summary>
    ''' Width and height are stored separately and never checked against each other. For example,
    ''' setting Image_width to 640 leaves Image_height at its prior value, or DBNull.
    ''' </summary>
    Public Property Image_width() As Integer
        Get
            Return CType(Me(Me.m_Medicalrecord_remarkTable.Image_widthColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Medicalrecord_remarkTable.Image_widthColumn) = Value
        End Set
    End Property
    Public Property Image_height() As Integer
        Get
            Return CType(Me(Me.m_Medicalrecord_remarkTable.Image_heightColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Medicalrecord_remarkTable.Image_heightColumn) = Value
        End Set
    End Property
    ''' <summary>
    ''' Extra_path is returned exactly as stored; no path normalisation or existence check happens
    ''' here.
    ''' </summary>
    Public Property Extra_path() As String
        Get
            Return CType(Me(Me.m_Medicalrecord_remarkTable.Extra_pathColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(Me.m_Medicalrecord_remarkTable.Extra_pathColumn) = Value
        End Set
    End Property
    Public Property Base_id() As Integer
        Get
            Return CType(Me(Me.m_Medicalrecord_remarkTable.Base_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Medicalrecord_remarkTable.Base_idColumn) = Value
        End Set
    End Property
    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.m_Medicalrecord_remarkTable.Create_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            Me(Me.m_Medicalrecord_remarkTable.Create_dateColumn) = Value
        End Set
    End Property
    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_Medicalrecord_remarkTable.Create_user_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Medicalrecord_remarkTable.Create_user_idColumn) = Value
        End Set
    End Property
    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_Medicalrecord_remarkTable.Update_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            Me(Me.m_Medicalrecord_remarkTable.Update_dateColumn) = Value
        End Set
    End Property
    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_Medicalrecord_remarkTable.Update_user_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Medicalrecord_remarkTable.Update_user_idColumn) = Value
        End Set
    End Property
    ''' <summary>
    ''' Converted from the stored object to DataState the same way as in the page row, so an
    ''' unmatched integer still yields an enum value.
    ''' </summary>
    Public Property Data_state() As Common.Enums.DataState
        Get
            Return CType(Me(Me.m_Medicalrecord_remarkTable.Data_stateColumn), Common.Enums.DataState)
        End Get
        Set(ByVal Value As Common.Enums.DataState)
            Me(Me.m_Medicalrecord_remarkTable.Data_stateColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' Null tests for the remark row, one per column; each calls DataRow.IsNull with the typed
    ''' column and never touches the getter, so it cannot throw on DBNull.
    ''' </summary>
    Public Function IsMedicalrecord_remark_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalrecord_remarkTable.Medicalrecord_remark_idColumn)
    End Function
    Public Function IsMedicalrecord_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalrecord_remarkTable.Medicalrecord_idColumn)
    End Function
    Public Function IsSoap_codeColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalrecord_remarkTable.Soap_codeColumn)
    End Function
    Public Function IsSeqColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalrecord_remarkTable.SeqColumn)
    End Function
    ''' <summary>
    ''' IsRtfColumnNull and IsPlain_textColumnNull are separate, since either text cell can be null
    ''' while the other holds a value.
    ''' </summary>
    Public Function IsRtfColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalrecord_remarkTable.RtfColumn)
    End Function
    Public Function IsPlain_textColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalrecord_remarkTable.Plain_textColumn)
    End Function
    Public Function IsFile_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalrecord_remarkTable.File_idColumn)
    End Function
    Public Function IsImage_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalrecord_remarkTable.Image_idColumn)
    End Function
    Public Function IsPatient_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalrecord_remarkTable.Patient_idColumn)
    End Function
    Public Function IsImage_widthColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalrecord_remarkTable.Image_widthColumn)
    End Function
    Public Function IsImage_heightColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalrecord_remarkTable.Image_heightColumn)
    End Function
    Public Function IsExtra_pathColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalrecord_remarkTable.Extra_pathColumn)
    End Function
    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalrecord_remarkTable.Base_idColumn)
    End Function
    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalrecord_remarkTable.Create_dateColumn)
    End Function
    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalrecord_remarkTable.Create_user_idColumn)
    End Function
    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalrecord_remarkTable.Update_dateColumn)
    End Function
    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalrecord_remarkTable.Update_user_idColumn)
    End Function
    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Medicalrecord_remarkTable.Data_stateColumn)
    End Function

    ''' <summary>
    ''' Null setters for the remark row store DBNull.Value through the indexer. Columns marked
    ''' AllowDBNull = False reject this with NoNullAllowedException.
    ''' </summary>
    Public Sub SetMedicalrecord_remark_idColumnNull()
        Me(Me.m_Medicalrecord_remarkTable.Medicalrecord_remark_idColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetMedicalrecord_idColumnNull()
        Me(Me.m_Medicalrecord_remarkTable.Medicalrecord_idColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetSoap_codeColumnNull()
        Me(Me.m_Medicalrecord_remarkTable.Soap_codeColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetSeqColumnNull()
        Me(Me.m_Medicalrecord_remarkTable.SeqColumn) = System.Convert.DBNull
    End Sub
    ''' <summary>
    ''' Clearing Rtf does not clear Plain_text; callers removing the remark text must clear both
    ''' cells if both are in use.
    ''' </summary>
    Public Sub SetRtfColumnNull()
        Me(Me.m_Medicalrecord_remarkTable.RtfColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetPlain_textColumnNull()
        Me(Me.m_Medicalrecord_remarkTable.Plain_textColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetFile_idColumnNull()
        Me(Me.m_Medicalrecord_remarkTable.File_idColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetImage_idColumnNull()
        Me(Me.m_Medicalrecord_remarkTable.Image_idColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetPatient_idColumnNull()
        Me(Me.m_Medicalrecord_remarkTable.Patient_idColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetImage_widthColumnNull()
        Me(Me.m_Medicalrecord_remarkTable.Image_widthColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetImage_heightColumnNull()
        Me(Me.m_Medicalrecord_remarkTable.Image_heightColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetExtra_pathColumnNull()
        Me(Me.m_Medicalrecord_remarkTable.Extra_pathColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetBase_idColumnNull()
        Me(Me.m_Medicalrecord_remarkTable.Base_idColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Medicalrecord_remarkTable.Create_dateColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Medicalrecord_remarkTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Medicalrecord_remarkTable.Update_dateColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Medicalrecord_remarkTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub
    ''' <summary>
    ''' Last null setter; afterwards IsData_stateColumnNull returns True and the Data_state getter
    ''' throws until a value is assigned again.
    ''' </summary>
    Public Sub SetData_stateColumnNull()
        Me(Me.m_Medicalrecord_remarkTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class
End Namespace
