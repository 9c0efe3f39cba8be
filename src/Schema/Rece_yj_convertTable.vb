Namespace Schema
''' <summary>
''' DebuggerStepThrough makes the debugger step over every member of this class instead of entering
''' it, which matters here because InitVars and InitClass each run through thirty-three columns.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Rece_yj_convertTable
    Inherits DataTable

    ''' <summary>
    ''' Thirty-three column fields, each assigned by InitClass on construction and again by InitVars
    ''' after Clone. The accessors only return these fields and do no lookups of their own.
    ''' </summary>
    Private m_Rece_yj_convert_idColumn As DataColumn
    ''' <summary>
    ''' Most fields below back String columns. Only the id, Base_id and audit user ids are Integer,
    ''' Start_date, End_date, Create_date and Update_date are Date, and Data_state is an enum.
    ''' </summary>
    Private m_Hot9_codeColumn As DataColumn
    Private m_Hot7_codeColumn As DataColumn
    Private m_Company_noColumn As DataColumn
    Private m_Prepare_noColumn As DataColumn
    Private m_Logistical_noColumn As DataColumn
    Private m_Jan_codeColumn As DataColumn
    Private m_Yakkakizyun_codeColumn As DataColumn
    Private m_Yj_codeColumn As DataColumn
    Private m_Drug_codeColumn As DataColumn
    Private m_Drug_code_2Column As DataColumn
    Private m_Notice_nameColumn As DataColumn
    Private m_Sales_nameColumn As DataColumn
    Private m_Rece_nameColumn As DataColumn
    Private m_UnitColumn As DataColumn
    Private m_Packing_formColumn As DataColumn
    Private m_Packing_numColumn As DataColumn
    Private m_Packing_unitColumn As DataColumn
    Private m_Packing_quantityColumn As DataColumn
    Private m_Packing_volume_unitColumn As DataColumn
    Private m_ZaikeiColumn As DataColumn
    Private m_ManufacturerColumn As DataColumn
    Private m_Sales_companyColumn As DataColumn
    Private m_Record_kbnColumn As DataColumn
    ''' <summary>
    ''' Unlike Start_date and End_date, this field backs a String column, so it holds whatever text
    ''' was loaded rather than a parsed date.
    ''' </summary>
    Private m_Master_update_dateColumn As DataColumn
    Private m_Start_dateColumn As DataColumn
    Private m_End_dateColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' The table is named Rece_yj_convertTable and has all thirty-three columns before the
    ''' constructor returns. Friend keeps construction inside this assembly.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Rece_yj_convertTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Like every accessor below, this is Friend and ReadOnly: code outside the assembly cannot
    ''' reach the column objects, and no code can replace them through the property.
    ''' </summary>
    Friend ReadOnly Property Rece_yj_convert_idColumn() As DataColumn
        Get
            Return Me.m_Rece_yj_convert_idColumn
        End Get
    End Property

    Friend ReadOnly Property Hot9_codeColumn() As DataColumn
        Get
            Return Me.m_Hot9_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Hot7_codeColumn() As DataColumn
        Get
            Return Me.m_Hot7_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Company_noColumn() As DataColumn
        Get
            Return Me.m_Company_noColumn
        End Get
    End Property

    Friend ReadOnly Property Prepare_noColumn() As DataColumn
        Get
            Return Me.m_Prepare_noColumn
        End Get
    End Property

    Friend ReadOnly Property Logistical_noColumn() As DataColumn
        Get
            Return Me.m_Logistical_noColumn
        End Get
    End Property

    Friend ReadOnly Property Jan_codeColumn() As DataColumn
        Get
            Return Me.m_Jan_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Yakkakizyun_codeColumn() As DataColumn
        Get
            Return Me.m_Yakkakizyun_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Yj_codeColumn() As DataColumn
        Get
            Return Me.m_Yj_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Drug_codeColumn() As DataColumn
        Get
            Return Me.m_Drug_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Drug_code_2Column() As DataColumn
        Get
            Return Me.m_Drug_code_2Column
        End Get
    End Property

    Friend ReadOnly Property Notice_nameColumn() As DataColumn
        Get
            Return Me.m_Notice_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Sales_nameColumn() As DataColumn
        Get
            Return Me.m_Sales_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Rece_nameColumn() As DataColumn
        Get
            Return Me.m_Rece_nameColumn
        End Get
    End Property

    Friend ReadOnly Property UnitColumn() As DataColumn
        Get
            Return Me.m_UnitColumn
        End Get
    End Property

    Friend ReadOnly Property Packing_formColumn() As DataColumn
        Get
            Return Me.m_Packing_formColumn
        End Get
    End Property

    Friend ReadOnly Property Packing_numColumn() As DataColumn
        Get
            Return Me.m_Packing_numColumn
        End Get
    End Property

    Friend ReadOnly Property Packing_unitColumn() As DataColumn
        Get
            Return Me.m_Packing_unitColumn
        End Get
    End Property

    Friend ReadOnly Property Packing_quantityColumn() As DataColumn
        Get
            Return Me.m_Packing_quantityColumn
        End Get
    End Property

    Friend ReadOnly Property Packing_volume_unitColumn() As DataColumn
        Get
            Return Me.m_Packing_volume_unitColumn
        End Get
    End Property

    Friend ReadOnly Property ZaikeiColumn() As DataColumn
        Get
            Return Me.m_ZaikeiColumn
        End Get
    End Property

    Friend ReadOnly Property ManufacturerColumn() As DataColumn
        Get
            Return Me.m_ManufacturerColumn
        End Get
    End Property

    Friend ReadOnly Property Sales_companyColumn() As DataColumn
        Get
            Return Me.m_Sales_companyColumn
        End Get
    End Property

    ''' <summary>
    ''' Record_kbn is a String column. Any filter on it compares text, so a value like "1" does not
    ''' equal " 1" or "01".
    ''' </summary>
    Friend ReadOnly Property Record_kbnColumn() As DataColumn
        Get
            Return Me.m_Record_kbnColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns the text-typed column. Callers that need a Date must parse its value themselves and
    ''' handle DBNull and unparseable text.
    ''' </summary>
    Friend ReadOnly Property Master_update_dateColumn() As DataColumn
        Get
            Return Me.m_Master_update_dateColumn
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
    ''' The row must come from NewRece_yj_convertRow on this table and must not already be attached.
    ''' Rows.Add throws otherwise and adds nothing.
    ''' </summary>
    Public Sub AddRece_yj_convertRow(ByVal row As Rece_yj_convertRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone produces an instance through CreateInstance and rebuilds its schema, so the
    ''' column objects in the clone differ from the ones its constructor stored. InitVars looks up
    ''' all thirty-three columns by name so the accessors point into the clone; without it they
    ''' would keep referring to columns the clone does not contain.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Rece_yj_convertTable = CType(MyBase.Clone, Rece_yj_convertTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Called by the base class for a blank instance of the same type. Returning
    ''' Rece_yj_convertTable is what lets Clone cast the result.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Rece_yj_convertTable()
    End Function

    ''' <summary>
    ''' Each lookup returns Nothing when the name is missing, and no error is raised. Adding,
    ''' removing or renaming a column in InitClass therefore needs the same change here, or that
    ''' field silently becomes Nothing after a Clone.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Rece_yj_convert_idColumn = Me.Columns("Rece_yj_convert_id")
        Me.m_Hot9_codeColumn = Me.Columns("Hot9_code")
        Me.m_Hot7_codeColumn = Me.Columns("Hot7_code")
        Me.m_Company_noColumn = Me.Columns("Company_no")
        Me.m_Prepare_noColumn = Me.Columns("Prepare_no")
        Me.m_Logistical_noColumn = Me.Columns("Logistical_no")
        Me.m_Jan_codeColumn = Me.Columns("Jan_code")
        Me.m_Yakkakizyun_codeColumn = Me.Columns("Yakkakizyun_code")
        Me.m_Yj_codeColumn = Me.Columns("Yj_code")
        Me.m_Drug_codeColumn = Me.Columns("Drug_code")
        Me.m_Drug_code_2Column = Me.Columns("Drug_code_2")
        Me.m_Notice_nameColumn = Me.Columns("Notice_name")
        Me.m_Sales_nameColumn = Me.Columns("Sales_name")
        Me.m_Rece_nameColumn = Me.Columns("Rece_name")
        Me.m_UnitColumn = Me.Columns("Unit")
        Me.m_Packing_formColumn = Me.Columns("Packing_form")
        Me.m_Packing_numColumn = Me.Columns("Packing_num")
        Me.m_Packing_unitColumn = Me.Columns("Packing_unit")
        Me.m_Packing_quantityColumn = Me.Columns("Packing_quantity")
        Me.m_Packing_volume_unitColumn = Me.Columns("Packing_volume_unit")
        Me.m_ZaikeiColumn = Me.Columns("Zaikei")
        Me.m_ManufacturerColumn = Me.Columns("Manufacturer")
        Me.m_Sales_companyColumn = Me.Columns("Sales_company")
        Me.m_Record_kbnColumn = Me.Columns("Record_kbn")
        ' This entry picks up the String column of this name, so the accessor returns a text
        ' column even after Clone.
        Me.m_Master_update_dateColumn = Me.Columns("Master_update_date")
        Me.m_Start_dateColumn = Me.Columns("Start_date")
        Me.m_End_dateColumn = Me.Columns("End_date")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Columns are added in the order written, which sets their ordinals and the order of
    ''' ItemArray. Code that reads or fills rows by position depends on this order. Nothing here
    ''' sets a primary key or AllowDBNull, so duplicate codes and DBNull in any column are accepted
    ''' and Rows.Find cannot be used.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Rece_yj_convert_idColumn = New DataColumn("Rece_yj_convert_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Rece_yj_convert_idColumn)
        ' Hot9_code and the other code columns are String, so leading zeros survive. For example,
        ' a code "0123456" stays seven characters rather than becoming 123456, and lookups must
        ' compare text exactly.
        Me.m_Hot9_codeColumn = New DataColumn("Hot9_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Hot9_codeColumn)
        Me.m_Hot7_codeColumn = New DataColumn("Hot7_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Hot7_codeColumn)
        Me.m_Company_noColumn = New DataColumn("Company_no", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Company_noColumn)
        Me.m_Prepare_noColumn = New DataColumn("Prepare_no", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Prepare_noColumn)
        Me.m_Logistical_noColumn = New DataColumn("Logistical_no", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Logistical_noColumn)
        ' Jan_code, Yj_code and the two drug codes are plain String columns with no length limit
        ' set, so values of any length are accepted here.
        Me.m_Jan_codeColumn = New DataColumn("Jan_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Jan_codeColumn)
        Me.m_Yakkakizyun_codeColumn = New DataColumn("Yakkakizyun_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Yakkakizyun_codeColumn)
        Me.m_Yj_codeColumn = New DataColumn("Yj_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Yj_codeColumn)
        Me.m_Drug_codeColumn = New DataColumn("Drug_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Drug_codeColumn)
        Me.m_Drug_code_2Column = New DataColumn("Drug_code_2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Drug_code_2Column)
        Me.m_Notice_nameColumn = New DataColumn("Notice_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Notice_nameColumn)
        Me.m_Sales_nameColumn = New DataColumn("Sales_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Sales_nameColumn)
        ' The three name columns hold text with no expression or default value, so a new row has
        ' DBNull in each until it is set.
        Me.m_Rece_nameColumn = New DataColumn("Rece_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Rece_nameColumn)
        Me.m_UnitColumn = New DataColumn("Unit", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_UnitColumn)
        Me.m_Packing_formColumn = New DataColumn("Packing_form", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Packing_formColumn)
        ' Packing_num and Packing_quantity are String, so sorting or comparing them is done on
        ' text. For example, "12" sorts before "6", and arithmetic needs an explicit conversion
        ' that fails on DBNull or non-numeric text.
        Me.m_Packing_numColumn = New DataColumn("Packing_num", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Packing_numColumn)
        Me.m_Packing_unitColumn = New DataColumn("Packing_unit", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Packing_unitColumn)
        Me.m_Packing_quantityColumn = New DataColumn("Packing_quantity", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Packing_quantityColumn)
        Me.m_Packing_volume_unitColumn = New DataColumn("Packing_volume_unit", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Packing_volume_unitColumn)
        Me.m_ZaikeiColumn = New DataColumn("Zaikei", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_ZaikeiColumn)
        Me.m_ManufacturerColumn = New DataColumn("Manufacturer", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_ManufacturerColumn)
        Me.m_Sales_companyColumn = New DataColumn("Sales_company", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Sales_companyColumn)
        Me.m_Record_kbnColumn = New DataColumn("Record_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Record_kbnColumn)
        ' Master_update_date is deliberately created as String, so a DataView sort on it orders
        ' text character by character. That only matches date order when every value has the same
        ' fixed-width layout.
        Me.m_Master_update_dateColumn = New DataColumn("Master_update_date", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Master_update_dateColumn)
        ' Start_date and End_date are Date columns, so filters such as Start_date <= value compare
        ' times. Nothing here checks that Start_date comes before End_date.
        Me.m_Start_dateColumn = New DataColumn("Start_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Start_dateColumn)
        Me.m_End_dateColumn = New DataColumn("End_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_End_dateColumn)
        ' From Base_id onward the columns are the same id, audit and Data_state set used by the
        ' other tables in this schema, with the same types.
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
        ' Data_state holds values of the DataState enum. Filter expressions compare it through its
        ' underlying numeric value.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' The base NewRow builds rows through NewRowFromBuilder, so this cast holds. The row starts
    ''' with all thirty-three columns DBNull and stays detached until AddRece_yj_convertRow.
    ''' </summary>
    Public Function NewRece_yj_convertRow() As Rece_yj_convertRow
        Return CType(Me.NewRow, Rece_yj_convertRow)
    End Function

    ''' <summary>
    ''' Every row the base class creates for this table, whether from NewRow or during loads and
    ''' merges, is a Rece_yj_convertRow built here.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Rece_yj_convertRow(builder)
    End Function

    ''' <summary>
    ''' Gives the base class the typed row class so arrays it returns, such as Select results, hold
    ''' Rece_yj_convertRow elements.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Rece_yj_convertRow)
    End Function
End Class
End Namespace
