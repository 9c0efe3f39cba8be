Namespace Schema
''' <summary>
''' Typed DataTable whose constructor builds thirty-nine columns. The m_ fields cache those columns,
''' InitVars re-binds the fields by name on a clone, and the row factory overrides make every row a
''' CommentRow. DebuggerStepThrough makes the debugger step over the members of this class.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class CommentTable
    Inherits DataTable

    ''' <summary>
    ''' Each field caches one DataColumn. InitClass sets it on construction and InitVars resets it
    ''' by name after Clone. The first three fields belong to String columns, and Comment_pattern
    ''' and Comment_no belong to Integer columns.
    ''' </summary>
    Private m_Henkou_kbnColumn As DataColumn
    Private m_Master_kindColumn As DataColumn
    Private m_Comment_kbnColumn As DataColumn
    Private m_Comment_patternColumn As DataColumn
    Private m_Comment_noColumn As DataColumn
    ''' <summary>
    ''' Kanji_keta and Kana_keta are Integer columns that sit next to the String columns Kanji_name
    ''' and Kana_name. Nothing in this table links a number to its string or checks one against the
    ''' other.
    ''' </summary>
    Private m_Kanji_ketaColumn As DataColumn
    Private m_Kanji_nameColumn As DataColumn
    Private m_Kana_ketaColumn As DataColumn
    Private m_Kana_nameColumn As DataColumn
    ''' <summary>
    ''' Clm1 through Clm4 each come with a matching _digits column, and all eight are Integer. Any
    ''' rule relating a value to its digits count has to be enforced outside this table.
    ''' </summary>
    Private m_Clm1Column As DataColumn
    Private m_Clm1_digitsColumn As DataColumn
    Private m_Clm2Column As DataColumn
    Private m_Clm2_digitsColumn As DataColumn
    Private m_Clm3Column As DataColumn
    Private m_Clm3_digitsColumn As DataColumn
    Private m_Clm4Column As DataColumn
    Private m_Clm4_digitsColumn As DataColumn
    ''' <summary>
    ''' These two names differ in spelling, one with henko and one with henkou. The same exact
    ''' spellings must be used in InitClass and InitVars, or the lookup leaves the field Nothing.
    ''' </summary>
    Private m_Kanjinamehenko_kbnColumn As DataColumn
    Private m_Kananamehenkou_kbnColumn As DataColumn
    Private m_Comment_codeColumn As DataColumn
    Private m_Comment_shikibetsuColumn As DataColumn
    Private m_Henkou_dateColumn As DataColumn
    Private m_Haishi_dateColumn As DataColumn
    ''' <summary>
    ''' Yobi1 through Yobi8 are eight String columns with identical definitions. They differ only in
    ''' name and ordinal (23 to 30).
    ''' </summary>
    Private m_Yobi1Column As DataColumn
    Private m_Yobi2Column As DataColumn
    Private m_Yobi3Column As DataColumn
    Private m_Yobi4Column As DataColumn
    Private m_Yobi5Column As DataColumn
    Private m_Yobi6Column As DataColumn
    Private m_Yobi7Column As DataColumn
    Private m_Yobi8Column As DataColumn
    ''' <summary>
    ''' Start_date and End_date are Date columns, unlike Henkou_date and Haishi_date, which are
    ''' String. Hidden_flag is Boolean.
    ''' </summary>
    Private m_Start_dateColumn As DataColumn
    Private m_End_dateColumn As DataColumn
    Private m_Hidden_flagColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' The constructor is Friend, so only this assembly can construct the table. The string passed
    ''' to the base becomes TableName, and InitClass gives the instance all its columns.
    ''' CreateInstance depends on this, so every clone starts with the same thirty-nine columns.
    ''' </summary>
    Friend Sub New()
        MyBase.New("CommentTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' The accessors from here through Data_stateColumn only return the cached field. They return
    ''' Nothing for a column whose name InitVars could not find.
    ''' </summary>
    Friend ReadOnly Property Henkou_kbnColumn() As DataColumn
        Get
            Return Me.m_Henkou_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Master_kindColumn() As DataColumn
        Get
            Return Me.m_Master_kindColumn
        End Get
    End Property

    Friend ReadOnly Property Comment_kbnColumn() As DataColumn
        Get
            Return Me.m_Comment_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Comment_patternColumn() As DataColumn
        Get
            Return Me.m_Comment_patternColumn
        End Get
    End Property

    Friend ReadOnly Property Comment_noColumn() As DataColumn
        Get
            Return Me.m_Comment_noColumn
        End Get
    End Property

    Friend ReadOnly Property Kanji_ketaColumn() As DataColumn
        Get
            Return Me.m_Kanji_ketaColumn
        End Get
    End Property

    Friend ReadOnly Property Kanji_nameColumn() As DataColumn
        Get
            Return Me.m_Kanji_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Kana_ketaColumn() As DataColumn
        Get
            Return Me.m_Kana_ketaColumn
        End Get
    End Property

    Friend ReadOnly Property Kana_nameColumn() As DataColumn
        Get
            Return Me.m_Kana_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Clm1Column() As DataColumn
        Get
            Return Me.m_Clm1Column
        End Get
    End Property

    Friend ReadOnly Property Clm1_digitsColumn() As DataColumn
        Get
            Return Me.m_Clm1_digitsColumn
        End Get
    End Property

    Friend ReadOnly Property Clm2Column() As DataColumn
        Get
            Return Me.m_Clm2Column
        End Get
    End Property

    Friend ReadOnly Property Clm2_digitsColumn() As DataColumn
        Get
            Return Me.m_Clm2_digitsColumn
        End Get
    End Property

    Friend ReadOnly Property Clm3Column() As DataColumn
        Get
            Return Me.m_Clm3Column
        End Get
    End Property

    Friend ReadOnly Property Clm3_digitsColumn() As DataColumn
        Get
            Return Me.m_Clm3_digitsColumn
        End Get
    End Property

    Friend ReadOnly Property Clm4Column() As DataColumn
        Get
            Return Me.m_Clm4Column
        End Get
    End Property

    Friend ReadOnly Property Clm4_digitsColumn() As DataColumn
        Get
            Return Me.m_Clm4_digitsColumn
        End Get
    End Property

    Friend ReadOnly Property Kanjinamehenko_kbnColumn() As DataColumn
        Get
            Return Me.m_Kanjinamehenko_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Kananamehenkou_kbnColumn() As DataColumn
        Get
            Return Me.m_Kananamehenkou_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Comment_codeColumn() As DataColumn
        Get
            Return Me.m_Comment_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Comment_shikibetsuColumn() As DataColumn
        Get
            Return Me.m_Comment_shikibetsuColumn
        End Get
    End Property

    Friend ReadOnly Property Henkou_dateColumn() As DataColumn
        Get
            Return Me.m_Henkou_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Haishi_dateColumn() As DataColumn
        Get
            Return Me.m_Haishi_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Yobi1Column() As DataColumn
        Get
            Return Me.m_Yobi1Column
        End Get
    End Property

    Friend ReadOnly Property Yobi2Column() As DataColumn
        Get
            Return Me.m_Yobi2Column
        End Get
    End Property

    Friend ReadOnly Property Yobi3Column() As DataColumn
        Get
            Return Me.m_Yobi3Column
        End Get
    End Property

    Friend ReadOnly Property Yobi4Column() As DataColumn
        Get
            Return Me.m_Yobi4Column
        End Get
    End Property

    Friend ReadOnly Property Yobi5Column() As DataColumn
        Get
            Return Me.m_Yobi5Column
        End Get
    End Property

    Friend ReadOnly Property Yobi6Column() As DataColumn
        Get
            Return Me.m_Yobi6Column
        End Get
    End Property

    Friend ReadOnly Property Yobi7Column() As DataColumn
        Get
            Return Me.m_Yobi7Column
        End Get
    End Property

    Friend ReadOnly Property Yobi8Column() As DataColumn
        Get
            Return Me.m_Yobi8Column
        End Get
    End Property

    Friend ReadOnly Property Start_dateColumn() As DataColumn
        Get
            Return Me.m_Start_dateColumn
        End Get
    End Property

    Friend ReadOnly Property End_dateColumn() As DataColumn
        Get
            Return Me.m_End_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Hidden_flagColumn() As DataColumn
        Get
            Return Me.m_Hidden_flagColumn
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
    ''' Appends a row, normally one from NewCommentRow. Rows.Add raises an exception if the row
    ''' already belongs to a table, so a row cannot be added twice. No primary key is declared, so
    ''' two rows with equal Comment_code or Comment_no values are both accepted.
    ''' </summary>
    Public Sub AddCommentRow(ByVal row As CommentRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone builds the copy through CreateInstance, so the cast to CommentTable holds.
    ''' InitVars then re-reads each of the thirty-nine fields by name from the clone's own Columns,
    ''' keeping the accessors on the clone consistent with the columns it holds. The clone copies
    ''' the schema only.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As CommentTable = CType(MyBase.Clone, CommentTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Returns a new instance that already has every column from InitClass. The base class uses
    ''' this whenever it needs an empty table of this type, for example in Clone.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New CommentTable()
    End Function

    ''' <summary>
    ''' Rebinds each field by exact column name. A renamed or absent column leaves its field
    ''' Nothing, so any column added to or renamed in InitClass needs a matching line here.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Henkou_kbnColumn = Me.Columns("Henkou_kbn")
        Me.m_Master_kindColumn = Me.Columns("Master_kind")
        Me.m_Comment_kbnColumn = Me.Columns("Comment_kbn")
        Me.m_Comment_patternColumn = Me.Columns("Comment_pattern")
        Me.m_Comment_noColumn = Me.Columns("Comment_no")
        Me.m_Kanji_ketaColumn = Me.Columns("Kanji_keta")
        Me.m_Kanji_nameColumn = Me.Columns("Kanji_name")
        Me.m_Kana_ketaColumn = Me.Columns("Kana_keta")
        Me.m_Kana_nameColumn = Me.Columns("Kana_name")
        Me.m_Clm1Column = Me.Columns("Clm1")
        Me.m_Clm1_digitsColumn = Me.Columns("Clm1_digits")
        Me.m_Clm2Column = Me.Columns("Clm2")
        Me.m_Clm2_digitsColumn = Me.Columns("Clm2_digits")
        Me.m_Clm3Column = Me.Columns("Clm3")
        Me.m_Clm3_digitsColumn = Me.Columns("Clm3_digits")
        Me.m_Clm4Column = Me.Columns("Clm4")
        Me.m_Clm4_digitsColumn = Me.Columns("Clm4_digits")
        Me.m_Kanjinamehenko_kbnColumn = Me.Columns("Kanjinamehenko_kbn")
        Me.m_Kananamehenkou_kbnColumn = Me.Columns("Kananamehenkou_kbn")
        Me.m_Comment_codeColumn = Me.Columns("Comment_code")
        Me.m_Comment_shikibetsuColumn = Me.Columns("Comment_shikibetsu")
        Me.m_Henkou_dateColumn = Me.Columns("Henkou_date")
        Me.m_Haishi_dateColumn = Me.Columns("Haishi_date")
        Me.m_Yobi1Column = Me.Columns("Yobi1")
        Me.m_Yobi2Column = Me.Columns("Yobi2")
        Me.m_Yobi3Column = Me.Columns("Yobi3")
        Me.m_Yobi4Column = Me.Columns("Yobi4")
        Me.m_Yobi5Column = Me.Columns("Yobi5")
        Me.m_Yobi6Column = Me.Columns("Yobi6")
        Me.m_Yobi7Column = Me.Columns("Yobi7")
        Me.m_Yobi8Column = Me.Columns("Yobi8")
        Me.m_Start_dateColumn = Me.Columns("Start_date")
        Me.m_End_dateColumn = Me.Columns("End_date")
        Me.m_Hidden_flagColumn = Me.Columns("Hidden_flag")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Creates and adds the columns in a fixed order that sets their ordinals. For example,
    ''' Henkou_kbn is 0, Clm1 is 9, Yobi1 is 23, Start_date is 31 and Data_state is 38. Code that
    ''' reads by ordinal depends on this order. Every column has no expression and uses
    ''' MappingType.Element, so it stores plain values and is written as an XML element.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Henkou_kbnColumn = New DataColumn("Henkou_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Henkou_kbnColumn)
        Me.m_Master_kindColumn = New DataColumn("Master_kind", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Master_kindColumn)
        Me.m_Comment_kbnColumn = New DataColumn("Comment_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Comment_kbnColumn)
        ' Comment_pattern and Comment_no are Integer, so assigning text that cannot be converted
        ' to an integer is rejected by the column.
        Me.m_Comment_patternColumn = New DataColumn("Comment_pattern", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Comment_patternColumn)
        Me.m_Comment_noColumn = New DataColumn("Comment_no", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Comment_noColumn)
        Me.m_Kanji_ketaColumn = New DataColumn("Kanji_keta", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Kanji_ketaColumn)
        Me.m_Kanji_nameColumn = New DataColumn("Kanji_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Kanji_nameColumn)
        Me.m_Kana_ketaColumn = New DataColumn("Kana_keta", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Kana_ketaColumn)
        Me.m_Kana_nameColumn = New DataColumn("Kana_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Kana_nameColumn)
        ' The four Clm/_digits pairs are added alternately, each value column first and then its
        ' _digits column, which puts them at ordinals 9 through 16.
        Me.m_Clm1Column = New DataColumn("Clm1", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Clm1Column)
        Me.m_Clm1_digitsColumn = New DataColumn("Clm1_digits", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Clm1_digitsColumn)
        Me.m_Clm2Column = New DataColumn("Clm2", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Clm2Column)
        Me.m_Clm2_digitsColumn = New DataColumn("Clm2_digits", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Clm2_digitsColumn)
        Me.m_Clm3Column = New DataColumn("Clm3", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Clm3Column)
        Me.m_Clm3_digitsColumn = New DataColumn("Clm3_digits", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Clm3_digitsColumn)
        Me.m_Clm4Column = New DataColumn("Clm4", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Clm4Column)
        Me.m_Clm4_digitsColumn = New DataColumn("Clm4_digits", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Clm4_digitsColumn)
        ' The names here use exactly the spellings Kanjinamehenko_kbn and Kananamehenkou_kbn.
        ' InitVars looks them up with these same strings.
        Me.m_Kanjinamehenko_kbnColumn = New DataColumn("Kanjinamehenko_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Kanjinamehenko_kbnColumn)
        Me.m_Kananamehenkou_kbnColumn = New DataColumn("Kananamehenkou_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Kananamehenkou_kbnColumn)
        Me.m_Comment_codeColumn = New DataColumn("Comment_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Comment_codeColumn)
        Me.m_Comment_shikibetsuColumn = New DataColumn("Comment_shikibetsu", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Comment_shikibetsuColumn)
        ' Henkou_date and Haishi_date are stored as String, not Date. Sorting or comparing on them
        ' compares characters: for example, "10" sorts before "9". Any date format inside them is
        ' up to the code that fills them.
        Me.m_Henkou_dateColumn = New DataColumn("Henkou_date", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Henkou_dateColumn)
        Me.m_Haishi_dateColumn = New DataColumn("Haishi_date", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Haishi_dateColumn)
        ' The Yobi columns are untyped text holders from the table's point of view. No length,
        ' default or required value is set on any of them.
        Me.m_Yobi1Column = New DataColumn("Yobi1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Yobi1Column)
        Me.m_Yobi2Column = New DataColumn("Yobi2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Yobi2Column)
        Me.m_Yobi3Column = New DataColumn("Yobi3", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Yobi3Column)
        Me.m_Yobi4Column = New DataColumn("Yobi4", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Yobi4Column)
        Me.m_Yobi5Column = New DataColumn("Yobi5", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Yobi5Column)
        Me.m_Yobi6Column = New DataColumn("Yobi6", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Yobi6Column)
        Me.m_Yobi7Column = New DataColumn("Yobi7", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Yobi7Column)
        Me.m_Yobi8Column = New DataColumn("Yobi8", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Yobi8Column)
        ' Start_date and End_date are Date columns, so they compare and sort as dates. Nothing
        ' here requires End_date to be later than Start_date.
        Me.m_Start_dateColumn = New DataColumn("Start_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Start_dateColumn)
        Me.m_End_dateColumn = New DataColumn("End_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_End_dateColumn)
        ' Hidden_flag is Boolean with the default AllowDBNull, so a row may also leave it DBNull.
        Me.m_Hidden_flagColumn = New DataColumn("Hidden_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Hidden_flagColumn)
        ' The four audit columns follow, with the same names and types as the audit columns in the
        ' other schema tables.
        Me.m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_dateColumn)
        Me.m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_user_idColumn)
        Me.m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_dateColumn)
        Me.m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_user_idColumn)
        ' Data_state is typed by the DataState enum, so values read from it come back as that enum
        ' type.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow creates the row through NewRowFromBuilder below, which is why the cast to CommentRow
    ''' succeeds. The row stays detached until AddCommentRow is called.
    ''' </summary>
    Public Function NewCommentRow() As CommentRow
        Return CType(Me.NewRow, CommentRow)
    End Function

    ''' <summary>
    ''' Factory the base class calls for each row it creates, so every row of this table is a
    ''' CommentRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New CommentRow(builder)
    End Function

    ''' <summary>
    ''' Tells the base class the row type. It must match the type constructed in NewRowFromBuilder.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(CommentRow)
    End Function
End Class
End Namespace
