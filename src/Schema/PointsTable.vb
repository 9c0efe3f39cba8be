Namespace Schema
''' <summary>
''' Marks every member of the class so the debugger steps over it rather than into it. The class is
''' a DataTable subclass whose rows are PointsRow objects, with 54 fixed columns.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class PointsTable
    Inherits DataTable

    ''' <summary>
    ''' These fields cache one reference per column, in the same order InitClass adds the columns.
    ''' The Friend properties return them, so callers reach a column without a lookup by name. They
    ''' stay correct only while they point into this table's own Columns collection. InitClass sets
    ''' them for a new table, and InitVars rebinds them whenever the schema is copied, as in Clone.
    ''' </summary>
    Private m_Points_idColumn As DataColumn
    Private m_Start_dateColumn As DataColumn
    Private m_End_dateColumn As DataColumn
    Private m_Tax_kbnColumn As DataColumn
    Private m_Cash_rateColumn As DataColumn
    Private m_Bank_rateColumn As DataColumn
    Private m_Card_rateColumn As DataColumn
    Private m_Goods_rateColumn As DataColumn
    Private m_Decimals_kbnColumn As DataColumn
    Private m_TransferColumn As DataColumn
    Private m_Expire_kbnColumn As DataColumn
    Private m_Expire_monthColumn As DataColumn
    Private m_Member_init_flagColumn As DataColumn
    Private m_Display_date_kbnColumn As DataColumn
    Private m_Point_introduceColumn As DataColumn
    Private m_Introduce_flagColumn As DataColumn
    Private m_AmountColumn As DataColumn
    Private m_Message1Column As DataColumn
    Private m_Message2Column As DataColumn
    Private m_Message3Column As DataColumn
    Private m_Birthmonth_flagColumn As DataColumn
    Private m_Birthmonth_cntColumn As DataColumn
    Private m_Birthmonth_kbnColumn As DataColumn
    Private m_Point_birthmonthColumn As DataColumn
    Private m_Birthmonth_rateColumn As DataColumn
    ''' <summary>
    ''' Ten from/to pairs follow, numbered 1 to 10. Each pair has its own field, property, InitVars
    ''' line and InitClass line, so adding a pair means editing all four places with matching names.
    ''' </summary>
    Private m_Visit_time_from1Column As DataColumn
    Private m_Visit_time_to1Column As DataColumn
    Private m_Visit_time_from2Column As DataColumn
    Private m_Visit_time_to2Column As DataColumn
    Private m_Visit_time_from3Column As DataColumn
    Private m_Visit_time_to3Column As DataColumn
    Private m_Visit_time_from4Column As DataColumn
    Private m_Visit_time_to4Column As DataColumn
    Private m_Visit_time_from5Column As DataColumn
    Private m_Visit_time_to5Column As DataColumn
    Private m_Visit_time_from6Column As DataColumn
    Private m_Visit_time_to6Column As DataColumn
    Private m_Visit_time_from7Column As DataColumn
    Private m_Visit_time_to7Column As DataColumn
    Private m_Visit_time_from8Column As DataColumn
    Private m_Visit_time_to8Column As DataColumn
    Private m_Visit_time_from9Column As DataColumn
    Private m_Visit_time_to9Column As DataColumn
    Private m_Visit_time_from10Column As DataColumn
    Private m_Visit_time_to10Column As DataColumn
    Private m_Freemessage1Column As DataColumn
    Private m_Freemessage2Column As DataColumn
    Private m_Freemessage3Column As DataColumn
    ''' <summary>
    ''' The six columns from Base_id through Data_state share names and data types with the last six
    ''' columns of PostalTable, so code that reads them by name works on rows of either table.
    ''' </summary>
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' This constructor is Friend, so only code in this assembly can call it, and CreateInstance
    ''' uses it to build copies. The name "PointsTable" becomes the TableName, which is the key a
    ''' DataSet uses for the table and the element name in XML. InitClass must run here, because
    ''' every column property and NewPointsRow depend on the columns already existing.
    ''' </summary>
    Friend Sub New()
        MyBase.New("PointsTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Each column property returns its cached field with no lookup and no check. It returns
    ''' Nothing if InitVars ran on a table that has no column of that name, because the by-name
    ''' indexer of DataColumnCollection gives Nothing for an unknown name.
    ''' </summary>
    Friend ReadOnly Property Points_idColumn() As DataColumn
        Get
            Return Me.m_Points_idColumn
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

    Friend ReadOnly Property Tax_kbnColumn() As DataColumn
        Get
            Return Me.m_Tax_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Cash_rateColumn() As DataColumn
        Get
            Return Me.m_Cash_rateColumn
        End Get
    End Property

    Friend ReadOnly Property Bank_rateColumn() As DataColumn
        Get
            Return Me.m_Bank_rateColumn
        End Get
    End Property

    Friend ReadOnly Property Card_rateColumn() As DataColumn
        Get
            Return Me.m_Card_rateColumn
        End Get
    End Property

    Friend ReadOnly Property Goods_rateColumn() As DataColumn
        Get
            Return Me.m_Goods_rateColumn
        End Get
    End Property

    Friend ReadOnly Property Decimals_kbnColumn() As DataColumn
        Get
            Return Me.m_Decimals_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property TransferColumn() As DataColumn
        Get
            Return Me.m_TransferColumn
        End Get
    End Property

    Friend ReadOnly Property Expire_kbnColumn() As DataColumn
        Get
            Return Me.m_Expire_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Expire_monthColumn() As DataColumn
        Get
            Return Me.m_Expire_monthColumn
        End Get
    End Property

    Friend ReadOnly Property Member_init_flagColumn() As DataColumn
        Get
            Return Me.m_Member_init_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Display_date_kbnColumn() As DataColumn
        Get
            Return Me.m_Display_date_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Point_introduceColumn() As DataColumn
        Get
            Return Me.m_Point_introduceColumn
        End Get
    End Property

    Friend ReadOnly Property Introduce_flagColumn() As DataColumn
        Get
            Return Me.m_Introduce_flagColumn
        End Get
    End Property

    Friend ReadOnly Property AmountColumn() As DataColumn
        Get
            Return Me.m_AmountColumn
        End Get
    End Property

    Friend ReadOnly Property Message1Column() As DataColumn
        Get
            Return Me.m_Message1Column
        End Get
    End Property

    Friend ReadOnly Property Message2Column() As DataColumn
        Get
            Return Me.m_Message2Column
        End Get
    End Property

    Friend ReadOnly Property Message3Column() As DataColumn
        Get
            Return Me.m_Message3Column
        End Get
    End Property

    Friend ReadOnly Property Birthmonth_flagColumn() As DataColumn
        Get
            Return Me.m_Birthmonth_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Birthmonth_cntColumn() As DataColumn
        Get
            Return Me.m_Birthmonth_cntColumn
        End Get
    End Property

    Friend ReadOnly Property Birthmonth_kbnColumn() As DataColumn
        Get
            Return Me.m_Birthmonth_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Point_birthmonthColumn() As DataColumn
        Get
            Return Me.m_Point_birthmonthColumn
        End Get
    End Property

    Friend ReadOnly Property Birthmonth_rateColumn() As DataColumn
        Get
            Return Me.m_Birthmonth_rateColumn
        End Get
    End Property

    ''' <summary>
    ''' Visit_time_from1 sits at ordinal 25 and Visit_time_to1 at 26. The pair with number n has its
    ''' from column at 23 + 2n, so pair 10 ends at ordinal 44.
    ''' </summary>
    Friend ReadOnly Property Visit_time_from1Column() As DataColumn
        Get
            Return Me.m_Visit_time_from1Column
        End Get
    End Property

    Friend ReadOnly Property Visit_time_to1Column() As DataColumn
        Get
            Return Me.m_Visit_time_to1Column
        End Get
    End Property

    Friend ReadOnly Property Visit_time_from2Column() As DataColumn
        Get
            Return Me.m_Visit_time_from2Column
        End Get
    End Property

    Friend ReadOnly Property Visit_time_to2Column() As DataColumn
        Get
            Return Me.m_Visit_time_to2Column
        End Get
    End Property

    Friend ReadOnly Property Visit_time_from3Column() As DataColumn
        Get
            Return Me.m_Visit_time_from3Column
        End Get
    End Property

    Friend ReadOnly Property Visit_time_to3Column() As DataColumn
        Get
            Return Me.m_Visit_time_to3Column
        End Get
    End Property

    Friend ReadOnly Property Visit_time_from4Column() As DataColumn
        Get
            Return Me.m_Visit_time_from4Column
        End Get
    End Property

    Friend ReadOnly Property Visit_time_to4Column() As DataColumn
        Get
            Return Me.m_Visit_time_to4Column
        End Get
    End Property

    Friend ReadOnly Property Visit_time_from5Column() As DataColumn
        Get
            Return Me.m_Visit_time_from5Column
        End Get
    End Property

    Friend ReadOnly Property Visit_time_to5Column() As DataColumn
        Get
            Return Me.m_Visit_time_to5Column
        End Get
    End Property

    Friend ReadOnly Property Visit_time_from6Column() As DataColumn
        Get
            Return Me.m_Visit_time_from6Column
        End Get
    End Property

    Friend ReadOnly Property Visit_time_to6Column() As DataColumn
        Get
            Return Me.m_Visit_time_to6Column
        End Get
    End Property

    Friend ReadOnly Property Visit_time_from7Column() As DataColumn
        Get
            Return Me.m_Visit_time_from7Column
        End Get
    End Property

    Friend ReadOnly Property Visit_time_to7Column() As DataColumn
        Get
            Return Me.m_Visit_time_to7Column
        End Get
    End Property

    Friend ReadOnly Property Visit_time_from8Column() As DataColumn
        Get
            Return Me.m_Visit_time_from8Column
        End Get
    End Property

    Friend ReadOnly Property Visit_time_to8Column() As DataColumn
        Get
            Return Me.m_Visit_time_to8Column
        End Get
    End Property

    Friend ReadOnly Property Visit_time_from9Column() As DataColumn
        Get
            Return Me.m_Visit_time_from9Column
        End Get
    End Property

    Friend ReadOnly Property Visit_time_to9Column() As DataColumn
        Get
            Return Me.m_Visit_time_to9Column
        End Get
    End Property

    Friend ReadOnly Property Visit_time_from10Column() As DataColumn
        Get
            Return Me.m_Visit_time_from10Column
        End Get
    End Property

    Friend ReadOnly Property Visit_time_to10Column() As DataColumn
        Get
            Return Me.m_Visit_time_to10Column
        End Get
    End Property

    Friend ReadOnly Property Freemessage1Column() As DataColumn
        Get
            Return Me.m_Freemessage1Column
        End Get
    End Property

    Friend ReadOnly Property Freemessage2Column() As DataColumn
        Get
            Return Me.m_Freemessage2Column
        End Get
    End Property

    Friend ReadOnly Property Freemessage3Column() As DataColumn
        Get
            Return Me.m_Freemessage3Column
        End Get
    End Property

    ''' <summary>
    ''' Base_id is an Integer column with no constraint linking it to any other table, so any value,
    ''' or DBNull, is stored as given.
    ''' </summary>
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

    ''' <summary>
    ''' Data_state is the last column, at ordinal 53. Its DataType is an enum, so it holds that
    ''' enum's values rather than plain integers.
    ''' </summary>
    Friend ReadOnly Property Data_stateColumn() As DataColumn
        Get
            Return Me.m_Data_stateColumn
        End Get
    End Property

    ''' <summary>
    ''' This method expects a row made by NewPointsRow on this same table. Rows.Add throws
    ''' ArgumentException for a row that belongs to another table or is already in a collection. The
    ''' table declares no primary key or unique constraint, so duplicate Points_id values are
    ''' accepted.
    ''' </summary>
    Public Sub AddPointsRow(ByVal row As PointsRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone copies the schema but not the data, building the new object through
    ''' CreateInstance, which is why the cast to PointsTable holds. Whatever the copy's fields
    ''' pointed to before, InitVars then rebinds them by name to the columns actually present in the
    ''' copy. Without this step, the copy's typed accessors could refer to columns that are not in
    ''' its Columns collection.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As PointsTable = CType(MyBase.Clone, PointsTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' The base class calls this whenever it needs an empty table of the same kind, as Clone and
    ''' Copy do. Returning PointsTable rather than a plain DataTable lets Clone cast the result and
    ''' keeps the copy's rows PointsRow.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New PointsTable()
    End Function

    ''' <summary>
    ''' This method binds each cached field to the column found under the same name. The names here
    ''' must match those given in InitClass. A name the table lacks leaves its field Nothing without
    ''' raising any error, so the mistake shows only later, when the property is used.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Points_idColumn = Me.Columns("Points_id")
        Me.m_Start_dateColumn = Me.Columns("Start_date")
        Me.m_End_dateColumn = Me.Columns("End_date")
        Me.m_Tax_kbnColumn = Me.Columns("Tax_kbn")
        Me.m_Cash_rateColumn = Me.Columns("Cash_rate")
        Me.m_Bank_rateColumn = Me.Columns("Bank_rate")
        Me.m_Card_rateColumn = Me.Columns("Card_rate")
        Me.m_Goods_rateColumn = Me.Columns("Goods_rate")
        Me.m_Decimals_kbnColumn = Me.Columns("Decimals_kbn")
        Me.m_TransferColumn = Me.Columns("Transfer")
        Me.m_Expire_kbnColumn = Me.Columns("Expire_kbn")
        Me.m_Expire_monthColumn = Me.Columns("Expire_month")
        Me.m_Member_init_flagColumn = Me.Columns("Member_init_flag")
        Me.m_Display_date_kbnColumn = Me.Columns("Display_date_kbn")
        Me.m_Point_introduceColumn = Me.Columns("Point_introduce")
        Me.m_Introduce_flagColumn = Me.Columns("Introduce_flag")
        Me.m_AmountColumn = Me.Columns("Amount")
        Me.m_Message1Column = Me.Columns("Message1")
        Me.m_Message2Column = Me.Columns("Message2")
        Me.m_Message3Column = Me.Columns("Message3")
        Me.m_Birthmonth_flagColumn = Me.Columns("Birthmonth_flag")
        Me.m_Birthmonth_cntColumn = Me.Columns("Birthmonth_cnt")
        Me.m_Birthmonth_kbnColumn = Me.Columns("Birthmonth_kbn")
        Me.m_Point_birthmonthColumn = Me.Columns("Point_birthmonth")
        Me.m_Birthmonth_rateColumn = Me.Columns("Birthmonth_rate")
        Me.m_Visit_time_from1Column = Me.Columns("Visit_time_from1")
        Me.m_Visit_time_to1Column = Me.Columns("Visit_time_to1")
        Me.m_Visit_time_from2Column = Me.Columns("Visit_time_from2")
        Me.m_Visit_time_to2Column = Me.Columns("Visit_time_to2")
        Me.m_Visit_time_from3Column = Me.Columns("Visit_time_from3")
        Me.m_Visit_time_to3Column = Me.Columns("Visit_time_to3")
        Me.m_Visit_time_from4Column = Me.Columns("Visit_time_from4")
        Me.m_Visit_time_to4Column = Me.Columns("Visit_time_to4")
        Me.m_Visit_time_from5Column = Me.Columns("Visit_time_from5")
        Me.m_Visit_time_to5Column = Me.Columns("Visit_time_to5")
        Me.m_Visit_time_from6Column = Me.Columns("Visit_time_from6")
        Me.m_Visit_time_to6Column = Me.Columns("Visit_time_to6")
        Me.m_Visit_time_from7Column = Me.Columns("Visit_time_from7")
        Me.m_Visit_time_to7Column = Me.Columns("Visit_time_to7")
        Me.m_Visit_time_from8Column = Me.Columns("Visit_time_from8")
        Me.m_Visit_time_to8Column = Me.Columns("Visit_time_to8")
        Me.m_Visit_time_from9Column = Me.Columns("Visit_time_from9")
        Me.m_Visit_time_to9Column = Me.Columns("Visit_time_to9")
        Me.m_Visit_time_from10Column = Me.Columns("Visit_time_from10")
        Me.m_Visit_time_to10Column = Me.Columns("Visit_time_to10")
        Me.m_Freemessage1Column = Me.Columns("Freemessage1")
        Me.m_Freemessage2Column = Me.Columns("Freemessage2")
        Me.m_Freemessage3Column = Me.Columns("Freemessage3")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    Friend Sub InitClass()
        ' Each column is built with a name, a data type, no expression (the Nothing argument) and
        ' MappingType.Element, making it a stored value written as a child element in XML. The
        ' order of the Columns.Add calls fixes the ordinals. Points_id is 0 and Start_date 1, and
        ' counting on, Birthmonth_rate is 24 and Data_state is 53, the 54th column. Any code that
        ' reads rows by position depends on this order.
        Me.m_Points_idColumn = New DataColumn("Points_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Points_idColumn)
        ' Start_date and End_date are plain Date columns. Nothing here requires End_date to follow
        ' Start_date, or either one to be set.
        Me.m_Start_dateColumn = New DataColumn("Start_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Start_dateColumn)
        Me.m_End_dateColumn = New DataColumn("End_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_End_dateColumn)
        ' Tax_kbn, Decimals_kbn, Expire_kbn, Display_date_kbn, Birthmonth_kbn and Data_state take
        ' enum types from the common Enums namespace as their DataType, rather than Integer.
        Me.m_Tax_kbnColumn = New DataColumn("Tax_kbn", GetType(Global.FENDAZA.Common.Enums.TaxKbn), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tax_kbnColumn)
        ' The four rates, plus Transfer, Point_introduce, Amount, Point_birthmonth and
        ' Birthmonth_rate, are Decimal columns, which keep base-ten fractions such as 0.1 exact.
        ' No range is set, so zero or negative values are stored as given.
        Me.m_Cash_rateColumn = New DataColumn("Cash_rate", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Cash_rateColumn)
        Me.m_Bank_rateColumn = New DataColumn("Bank_rate", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Bank_rateColumn)
        Me.m_Card_rateColumn = New DataColumn("Card_rate", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Card_rateColumn)
        Me.m_Goods_rateColumn = New DataColumn("Goods_rate", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Goods_rateColumn)
        Me.m_Decimals_kbnColumn = New DataColumn("Decimals_kbn", GetType(Global.FENDAZA.Common.Enums.DecimalsKbn), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Decimals_kbnColumn)
        Me.m_TransferColumn = New DataColumn("Transfer", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_TransferColumn)
        Me.m_Expire_kbnColumn = New DataColumn("Expire_kbn", GetType(Global.FENDAZA.Common.Enums.ExpireKbn), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Expire_kbnColumn)
        ' Expire_month and Birthmonth_cnt are Integer columns with no bounds, so a value such as 0
        ' or 13 is stored without complaint.
        Me.m_Expire_monthColumn = New DataColumn("Expire_month", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Expire_monthColumn)
        ' No column here sets a default value, so each Boolean flag reads DBNull, not False, on a
        ' new row until one is written. AllowDBNull is left at true.
        Me.m_Member_init_flagColumn = New DataColumn("Member_init_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Member_init_flagColumn)
        Me.m_Display_date_kbnColumn = New DataColumn("Display_date_kbn", GetType(Global.FENDAZA.Common.Enums.PointDisplayDate), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Display_date_kbnColumn)
        Me.m_Point_introduceColumn = New DataColumn("Point_introduce", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Point_introduceColumn)
        Me.m_Introduce_flagColumn = New DataColumn("Introduce_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Introduce_flagColumn)
        Me.m_AmountColumn = New DataColumn("Amount", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_AmountColumn)
        Me.m_Message1Column = New DataColumn("Message1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Message1Column)
        Me.m_Message2Column = New DataColumn("Message2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Message2Column)
        Me.m_Message3Column = New DataColumn("Message3", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Message3Column)
        Me.m_Birthmonth_flagColumn = New DataColumn("Birthmonth_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Birthmonth_flagColumn)
        Me.m_Birthmonth_cntColumn = New DataColumn("Birthmonth_cnt", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Birthmonth_cntColumn)
        Me.m_Birthmonth_kbnColumn = New DataColumn("Birthmonth_kbn", GetType(Global.FENDAZA.Common.Enums.PointBirthmonth), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Birthmonth_kbnColumn)
        Me.m_Point_birthmonthColumn = New DataColumn("Point_birthmonth", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Point_birthmonthColumn)
        Me.m_Birthmonth_rateColumn = New DataColumn("Birthmonth_rate", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Birthmonth_rateColumn)
        ' The visit times are held as String. The column does not check that a value is a time, or
        ' that a from value comes before its to value. An empty string and DBNull remain distinct
        ' values.
        Me.m_Visit_time_from1Column = New DataColumn("Visit_time_from1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Visit_time_from1Column)
        Me.m_Visit_time_to1Column = New DataColumn("Visit_time_to1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Visit_time_to1Column)
        Me.m_Visit_time_from2Column = New DataColumn("Visit_time_from2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Visit_time_from2Column)
        Me.m_Visit_time_to2Column = New DataColumn("Visit_time_to2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Visit_time_to2Column)
        Me.m_Visit_time_from3Column = New DataColumn("Visit_time_from3", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Visit_time_from3Column)
        Me.m_Visit_time_to3Column = New DataColumn("Visit_time_to3", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Visit_time_to3Column)
        Me.m_Visit_time_from4Column = New DataColumn("Visit_time_from4", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Visit_time_from4Column)
        Me.m_Visit_time_to4Column = New DataColumn("Visit_time_to4", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Visit_time_to4Column)
        Me.m_Visit_time_from5Column = New DataColumn("Visit_time_from5", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Visit_time_from5Column)
        Me.m_Visit_time_to5Column = New DataColumn("Visit_time_to5", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Visit_time_to5Column)
        Me.m_Visit_time_from6Column = New DataColumn("Visit_time_from6", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Visit_time_from6Column)
        Me.m_Visit_time_to6Column = New DataColumn("Visit_time_to6", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Visit_time_to6Column)
        Me.m_Visit_time_from7Column = New DataColumn("Visit_time_from7", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Visit_time_from7Column)
        Me.m_Visit_time_to7Column = New DataColumn("Visit_time_to7", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Visit_time_to7Column)
        Me.m_Visit_time_from8Column = New DataColumn("Visit_time_from8", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Visit_time_from8Column)
        Me.m_Visit_time_to8Column = New DataColumn("Visit_time_to8", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Visit_time_to8Column)
        Me.m_Visit_time_from9Column = New DataColumn("Visit_time_from9", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Visit_time_from9Column)
        Me.m_Visit_time_to9Column = New DataColumn("Visit_time_to9", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Visit_time_to9Column)
        Me.m_Visit_time_from10Column = New DataColumn("Visit_time_from10", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Visit_time_from10Column)
        Me.m_Visit_time_to10Column = New DataColumn("Visit_time_to10", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Visit_time_to10Column)
        ' The three Freemessage columns and the three Message columns are String columns with no
        ' MaxLength set, so text of any length is accepted.
        Me.m_Freemessage1Column = New DataColumn("Freemessage1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Freemessage1Column)
        Me.m_Freemessage2Column = New DataColumn("Freemessage2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Freemessage2Column)
        Me.m_Freemessage3Column = New DataColumn("Freemessage3", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Freemessage3Column)
        Me.m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Base_idColumn)
        ' Nothing in this table fills the creation and update columns. They stay DBNull until the
        ' caller writes them.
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
    ''' NewRow builds the row through NewRowFromBuilder, so the cast always succeeds. The row starts
    ''' detached with every column DBNull, and it joins the table only when passed to AddPointsRow.
    ''' </summary>
    Public Function NewPointsRow() As PointsRow
        Return CType(Me.NewRow, PointsRow)
    End Function

    ''' <summary>
    ''' The base class calls this for every row it builds, not only through NewRow but also when
    ''' loading or merging data, so each row in this table is a PointsRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New PointsRow(builder)
    End Function

    ''' <summary>
    ''' The base class uses this type when it allocates row arrays, for example for Select results,
    ''' so those arrays can be cast to PointsRow().
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(PointsRow)
    End Function
End Class
End Namespace
