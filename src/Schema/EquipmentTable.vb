' Builds a typed ADO.NET DataTable for equipment records: InitClass creates its 45 columns, and
' every row the table creates comes back as an EquipmentRow through the NewRowFromBuilder
' override. The parameterless constructor runs InitClass. Clone relies on the CreateInstance
' override for a fresh EquipmentTable, then calls InitVars, which looks the same 45 columns up by
' name, so InitClass and InitVars must use identical column names. Callers get a detached row from
' NewEquipmentRow, fill it, and attach it with AddEquipmentRow. Reads go through the indexer,
' FindByPrimaryKey or plain enumeration of Rows.
Imports FENDAZA.Common.Enums

Namespace Schema
''' <summary>
''' With DebuggerStepThrough, the debugger steps over this class's members instead of into them, so
''' breakpoints set inside them are easy to miss while stepping.
''' </summary>
<Global.System.Diagnostics.DebuggerStepThrough()>
Public Class EquipmentTable
    Inherits Global.System.Data.DataTable
    Implements Global.System.Collections.IEnumerable

    ''' <summary>
    ''' Each m_...Column field holds one of the table's own DataColumn objects. InitClass sets it
    ''' when it creates the column, and InitVars sets it again by name after cloning. The Friend
    ''' properties below only return these fields, so a field that was never set yields Nothing.
    ''' </summary>
    Private m_Henkou_kbnColumn As Global.System.Data.DataColumn

    Private m_Master_kindColumn As Global.System.Data.DataColumn

    ''' <summary>
    ''' Equipment_code is one of the seven columns that InitClass marks non-nullable, and
    ''' FindByPrimaryKey passes it as the first key value.
    ''' </summary>
    Private m_Equipment_codeColumn As Global.System.Data.DataColumn

    Private m_Equipment_name_ketaColumn As Global.System.Data.DataColumn

    Private m_Equipment_nameColumn As Global.System.Data.DataColumn

    Private m_Equipment_kananame_ketaColumn As Global.System.Data.DataColumn

    Private m_Equipment_kananameColumn As Global.System.Data.DataColumn

    Private m_Kikaku_codeColumn As Global.System.Data.DataColumn

    Private m_Kikaku_name_ketaColumn As Global.System.Data.DataColumn

    Private m_Kikaku_nameColumn As Global.System.Data.DataColumn

    Private m_Amount_kindColumn As Global.System.Data.DataColumn

    Private m_AmountColumn As Global.System.Data.DataColumn

    Private m_Nameshiyou_kbnColumn As Global.System.Data.DataColumn

    Private m_Age_kasan_kbnColumn As Global.System.Data.DataColumn

    Private m_Lower_ageColumn As Global.System.Data.DataColumn

    Private m_Upper_ageColumn As Global.System.Data.DataColumn

    Private m_Old_amount_kindColumn As Global.System.Data.DataColumn

    Private m_Old_amountColumn As Global.System.Data.DataColumn

    Private m_Kanjihenkou_kbnColumn As Global.System.Data.DataColumn

    Private m_Kanahenkou_kbnColumn As Global.System.Data.DataColumn

    Private m_Sanso_kbnColumn As Global.System.Data.DataColumn

    Private m_Material_kbn1Column As Global.System.Data.DataColumn

    Private m_Upper_priceColumn As Global.System.Data.DataColumn

    Private m_Upper_pointColumn As Global.System.Data.DataColumn

    Private m_Yobi1Column As Global.System.Data.DataColumn

    Private m_Order_noColumn As Global.System.Data.DataColumn

    Private m_HaishikanrenColumn As Global.System.Data.DataColumn

    Private m_Henkou_dateColumn As Global.System.Data.DataColumn

    Private m_Keika_dateColumn As Global.System.Data.DataColumn

    Private m_Haishi_dateColumn As Global.System.Data.DataColumn

    Private m_Kokuji_beppyou_noColumn As Global.System.Data.DataColumn

    Private m_Kokuji_kubun_noColumn As Global.System.Data.DataColumn

    Private m_DpcColumn As Global.System.Data.DataColumn

    Private m_Yobi2Column As Global.System.Data.DataColumn

    Private m_Yobi3Column As Global.System.Data.DataColumn

    Private m_Yobi4Column As Global.System.Data.DataColumn

    Private m_Base_nameColumn As Global.System.Data.DataColumn

    ''' <summary>
    ''' Start_date is typed Date and non-nullable, and FindByPrimaryKey passes it as the second key
    ''' value next to Equipment_code.
    ''' </summary>
    Private m_Start_dateColumn As Global.System.Data.DataColumn

    Private m_End_dateColumn As Global.System.Data.DataColumn

    Private m_Hidden_flagColumn As Global.System.Data.DataColumn

    Private m_Create_dateColumn As Global.System.Data.DataColumn

    Private m_Create_user_idColumn As Global.System.Data.DataColumn

    Private m_Update_dateColumn As Global.System.Data.DataColumn

    Private m_Update_user_idColumn As Global.System.Data.DataColumn

    ''' <summary>
    ''' Data_state is typed with the DataState enum from the imported Enums namespace rather than a
    ''' primitive type, and it is non-nullable.
    ''' </summary>
    Private m_Data_stateColumn As Global.System.Data.DataColumn

    ''' <summary>
    ''' Uses "EquipmentTable" as the table name and builds the full column set straight away, so the
    ''' column fields are ready as soon as construction ends.
    ''' </summary>
    Friend Sub New()
        MyBase.New("EquipmentTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Copies table-level settings from an existing table but creates no columns and does not call
    ''' InitVars, so every column field stays Nothing until one of those two methods runs.
    ''' </summary>
    Friend Sub New(ByVal table As Global.System.Data.DataTable)
        MyBase.New(table.TableName)
        ' This reads table.DataSet directly, so the source table must belong to a DataSet, or the
        ' comparison throws. The value is copied only when it differs from the DataSet's, and
        ' otherwise the new table keeps its own default.
        If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
            Me.CaseSensitive = table.CaseSensitive
        End If
        ' Locales are compared by their ToString culture names, so two CultureInfo objects with
        ' the same name count as equal, and the Locale is left alone.
        If (table.Locale.ToString() <> table.DataSet.Locale.ToString()) Then
            Me.Locale = table.Locale
        End If
        ' The namespace is overridden only when the source table's differs from its DataSet's
        ' namespace. This follows the same pattern as CaseSensitive and Locale.
        If (table.Namespace <> table.DataSet.Namespace) Then
            Me.Namespace = table.Namespace
        End If
        ' Prefix, MinimumCapacity and DisplayExpression are copied without any comparison, unlike
        ' the three settings above.
        Me.Prefix = table.Prefix
        Me.MinimumCapacity = table.MinimumCapacity
        Me.DisplayExpression = table.DisplayExpression
    End Sub

    ''' <summary>
    ''' Browsable(false) hides Count from designer property grids. The value is simply the number of
    ''' entries in Rows, which includes rows marked Deleted but not yet accepted.
    ''' </summary>
    <Global.System.ComponentModel.Browsable(false)>
    Public ReadOnly Property Count() As Integer
        Get
            Return Me.Rows.Count
        End Get
    End Property

    ''' <summary>
    ''' Casts the DataRow at that position to EquipmentRow. An index outside 0 to Count-1 throws
    ''' from the Rows collection, and a row that is not an EquipmentRow would throw
    ''' InvalidCastException.
    ''' </summary>
    Public Default ReadOnly Property Item(ByVal index As Integer) As EquipmentRow
        Get
            Return CType(Me.Rows(index),EquipmentRow)
        End Get
    End Property

    Friend ReadOnly Property Henkou_kbnColumn() As Global.System.Data.DataColumn
        Get
            Return m_Henkou_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Master_kindColumn() As Global.System.Data.DataColumn
        Get
            Return m_Master_kindColumn
        End Get
    End Property

    Friend ReadOnly Property Equipment_codeColumn() As Global.System.Data.DataColumn
        Get
            Return m_Equipment_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Equipment_name_ketaColumn() As Global.System.Data.DataColumn
        Get
            Return m_Equipment_name_ketaColumn
        End Get
    End Property

    Friend ReadOnly Property Equipment_nameColumn() As Global.System.Data.DataColumn
        Get
            Return m_Equipment_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Equipment_kananame_ketaColumn() As Global.System.Data.DataColumn
        Get
            Return m_Equipment_kananame_ketaColumn
        End Get
    End Property

    Friend ReadOnly Property Equipment_kananameColumn() As Global.System.Data.DataColumn
        Get
            Return m_Equipment_kananameColumn
        End Get
    End Property

    Friend ReadOnly Property Kikaku_codeColumn() As Global.System.Data.DataColumn
        Get
            Return m_Kikaku_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Kikaku_name_ketaColumn() As Global.System.Data.DataColumn
        Get
            Return m_Kikaku_name_ketaColumn
        End Get
    End Property

    Friend ReadOnly Property Kikaku_nameColumn() As Global.System.Data.DataColumn
        Get
            Return m_Kikaku_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_kindColumn() As Global.System.Data.DataColumn
        Get
            Return m_Amount_kindColumn
        End Get
    End Property

    Friend ReadOnly Property AmountColumn() As Global.System.Data.DataColumn
        Get
            Return m_AmountColumn
        End Get
    End Property

    Friend ReadOnly Property Nameshiyou_kbnColumn() As Global.System.Data.DataColumn
        Get
            Return m_Nameshiyou_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Age_kasan_kbnColumn() As Global.System.Data.DataColumn
        Get
            Return m_Age_kasan_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Lower_ageColumn() As Global.System.Data.DataColumn
        Get
            Return m_Lower_ageColumn
        End Get
    End Property

    Friend ReadOnly Property Upper_ageColumn() As Global.System.Data.DataColumn
        Get
            Return m_Upper_ageColumn
        End Get
    End Property

    Friend ReadOnly Property Old_amount_kindColumn() As Global.System.Data.DataColumn
        Get
            Return m_Old_amount_kindColumn
        End Get
    End Property

    Friend ReadOnly Property Old_amountColumn() As Global.System.Data.DataColumn
        Get
            Return m_Old_amountColumn
        End Get
    End Property

    Friend ReadOnly Property Kanjihenkou_kbnColumn() As Global.System.Data.DataColumn
        Get
            Return m_Kanjihenkou_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Kanahenkou_kbnColumn() As Global.System.Data.DataColumn
        Get
            Return m_Kanahenkou_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Sanso_kbnColumn() As Global.System.Data.DataColumn
        Get
            Return m_Sanso_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Material_kbn1Column() As Global.System.Data.DataColumn
        Get
            Return m_Material_kbn1Column
        End Get
    End Property

    Friend ReadOnly Property Upper_priceColumn() As Global.System.Data.DataColumn
        Get
            Return m_Upper_priceColumn
        End Get
    End Property

    Friend ReadOnly Property Upper_pointColumn() As Global.System.Data.DataColumn
        Get
            Return m_Upper_pointColumn
        End Get
    End Property

    Friend ReadOnly Property Yobi1Column() As Global.System.Data.DataColumn
        Get
            Return m_Yobi1Column
        End Get
    End Property

    Friend ReadOnly Property Order_noColumn() As Global.System.Data.DataColumn
        Get
            Return m_Order_noColumn
        End Get
    End Property

    Friend ReadOnly Property HaishikanrenColumn() As Global.System.Data.DataColumn
        Get
            Return m_HaishikanrenColumn
        End Get
    End Property

    Friend ReadOnly Property Henkou_dateColumn() As Global.System.Data.DataColumn
        Get
            Return m_Henkou_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Keika_dateColumn() As Global.System.Data.DataColumn
        Get
            Return m_Keika_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Haishi_dateColumn() As Global.System.Data.DataColumn
        Get
            Return m_Haishi_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Kokuji_beppyou_noColumn() As Global.System.Data.DataColumn
        Get
            Return m_Kokuji_beppyou_noColumn
        End Get
    End Property

    Friend ReadOnly Property Kokuji_kubun_noColumn() As Global.System.Data.DataColumn
        Get
            Return m_Kokuji_kubun_noColumn
        End Get
    End Property

    Friend ReadOnly Property DpcColumn() As Global.System.Data.DataColumn
        Get
            Return m_DpcColumn
        End Get
    End Property

    Friend ReadOnly Property Yobi2Column() As Global.System.Data.DataColumn
        Get
            Return m_Yobi2Column
        End Get
    End Property

    Friend ReadOnly Property Yobi3Column() As Global.System.Data.DataColumn
        Get
            Return m_Yobi3Column
        End Get
    End Property

    Friend ReadOnly Property Yobi4Column() As Global.System.Data.DataColumn
        Get
            Return m_Yobi4Column
        End Get
    End Property

    Friend ReadOnly Property Base_nameColumn() As Global.System.Data.DataColumn
        Get
            Return m_Base_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Start_dateColumn() As Global.System.Data.DataColumn
        Get
            Return m_Start_dateColumn
        End Get
    End Property

    Friend ReadOnly Property End_dateColumn() As Global.System.Data.DataColumn
        Get
            Return m_End_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Hidden_flagColumn() As Global.System.Data.DataColumn
        Get
            Return m_Hidden_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Create_dateColumn() As Global.System.Data.DataColumn
        Get
            Return m_Create_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Create_user_idColumn() As Global.System.Data.DataColumn
        Get
            Return m_Create_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Update_dateColumn() As Global.System.Data.DataColumn
        Get
            Return m_Update_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Update_user_idColumn() As Global.System.Data.DataColumn
        Get
            Return m_Update_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Data_stateColumn() As Global.System.Data.DataColumn
        Get
            Return m_Data_stateColumn
        End Get
    End Property

    ''' <summary>
    ''' The row must be detached and come from this table, for example from NewEquipmentRow. Adding
    ''' a row that belongs to another table throws ArgumentException, and a Nothing value in any of
    ''' the seven non-nullable columns fails at this point.
    ''' </summary>
    Public Sub AddEquipmentRow(ByVal row As EquipmentRow)
        Me.Rows.Add(CType(row,Global.System.Data.DataRow))
    End Sub

    ''' <summary>
    ''' Rows.Find matches the two-element array position by position against the table's PrimaryKey
    ''' columns. It works only once PrimaryKey holds Equipment_code followed by Start_date. If no
    ''' row matches, the method returns Nothing after the cast.
    ''' </summary>
    Public Function FindByPrimaryKey(ByVal equipment_code As String, ByVal start_date As Date) As EquipmentRow
        ' New Object(1) declares an upper bound of 1, which gives two slots, one for each key
        ' column.
        Return CType(Me.Rows.Find(New Object(1) {equipment_code, start_date}),EquipmentRow)
    End Function

    ''' <summary>
    ''' Hands out the Rows enumerator directly, so For Each over the table yields each row object,
    ''' typed as Object, in collection order.
    ''' </summary>
    Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
        Return Me.Rows.GetEnumerator
    End Function

    ''' <summary>
    ''' InitVars must run after MyBase.Clone so the column fields point at the clone's columns by
    ''' name. Without it, typed access on the clone would miss the clone's columns.
    ''' </summary>
    Public Overrides Function Clone() As Global.System.Data.DataTable
        ' MyBase.Clone builds its copy through the CreateInstance override, so the result really
        ' is an EquipmentTable and this CType cast succeeds.
        Dim cln As EquipmentTable = CType(MyBase.Clone,EquipmentTable)
        cln.InitVars
        Return cln
    End Function

    ''' <summary>
    ''' DataTable.Clone and similar base operations call this to get an empty instance of the right
    ''' type. It therefore returns an EquipmentTable whose columns were already created by
    ''' InitClass.
    ''' </summary>
    Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
        Return New EquipmentTable()
    End Function

    ''' <summary>
    ''' Rebinds each column field to the column that currently has that name in Columns. A name with
    ''' no matching column leaves its field Nothing, so renaming a column in InitClass means
    ''' renaming it here as well.
    ''' </summary>
    Friend Sub InitVars()
        m_Henkou_kbnColumn = MyBase.Columns("Henkou_kbn")
        m_Master_kindColumn = MyBase.Columns("Master_kind")
        m_Equipment_codeColumn = MyBase.Columns("Equipment_code")
        m_Equipment_name_ketaColumn = MyBase.Columns("Equipment_name_keta")
        m_Equipment_nameColumn = MyBase.Columns("Equipment_name")
        m_Equipment_kananame_ketaColumn = MyBase.Columns("Equipment_kananame_keta")
        m_Equipment_kananameColumn = MyBase.Columns("Equipment_kananame")
        m_Kikaku_codeColumn = MyBase.Columns("Kikaku_code")
        m_Kikaku_name_ketaColumn = MyBase.Columns("Kikaku_name_keta")
        m_Kikaku_nameColumn = MyBase.Columns("Kikaku_name")
        m_Amount_kindColumn = MyBase.Columns("Amount_kind")
        m_AmountColumn = MyBase.Columns("Amount")
        m_Nameshiyou_kbnColumn = MyBase.Columns("Nameshiyou_kbn")
        m_Age_kasan_kbnColumn = MyBase.Columns("Age_kasan_kbn")
        m_Lower_ageColumn = MyBase.Columns("Lower_age")
        m_Upper_ageColumn = MyBase.Columns("Upper_age")
        m_Old_amount_kindColumn = MyBase.Columns("Old_amount_kind")
        m_Old_amountColumn = MyBase.Columns("Old_amount")
        m_Kanjihenkou_kbnColumn = MyBase.Columns("Kanjihenkou_kbn")
        m_Kanahenkou_kbnColumn = MyBase.Columns("Kanahenkou_kbn")
        m_Sanso_kbnColumn = MyBase.Columns("Sanso_kbn")
        m_Material_kbn1Column = MyBase.Columns("Material_kbn1")
        m_Upper_priceColumn = MyBase.Columns("Upper_price")
        m_Upper_pointColumn = MyBase.Columns("Upper_point")
        m_Yobi1Column = MyBase.Columns("Yobi1")
        m_Order_noColumn = MyBase.Columns("Order_no")
        m_HaishikanrenColumn = MyBase.Columns("Haishikanren")
        m_Henkou_dateColumn = MyBase.Columns("Henkou_date")
        m_Keika_dateColumn = MyBase.Columns("Keika_date")
        m_Haishi_dateColumn = MyBase.Columns("Haishi_date")
        m_Kokuji_beppyou_noColumn = MyBase.Columns("Kokuji_beppyou_no")
        m_Kokuji_kubun_noColumn = MyBase.Columns("Kokuji_kubun_no")
        m_DpcColumn = MyBase.Columns("Dpc")
        m_Yobi2Column = MyBase.Columns("Yobi2")
        m_Yobi3Column = MyBase.Columns("Yobi3")
        m_Yobi4Column = MyBase.Columns("Yobi4")
        m_Base_nameColumn = MyBase.Columns("Base_name")
        m_Start_dateColumn = MyBase.Columns("Start_date")
        m_End_dateColumn = MyBase.Columns("End_date")
        m_Hidden_flagColumn = MyBase.Columns("Hidden_flag")
        m_Create_dateColumn = MyBase.Columns("Create_date")
        m_Create_user_idColumn = MyBase.Columns("Create_user_id")
        m_Update_dateColumn = MyBase.Columns("Update_date")
        m_Update_user_idColumn = MyBase.Columns("Update_user_id")
        m_Data_stateColumn = MyBase.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Creates all 45 columns in a fixed order. That order sets their ordinals, which ItemArray and
    ''' positional access depend on, so inserting a column shifts every later ordinal. Each column
    ''' is added before its AllowDBNull and Caption are set, and the caption always repeats the
    ''' column name.
    ''' </summary>
    Friend Sub InitClass()
        m_Henkou_kbnColumn = New Global.System.Data.DataColumn("Henkou_kbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Henkou_kbnColumn)
        m_Henkou_kbnColumn.AllowDBNull = true
        m_Henkou_kbnColumn.Caption = "Henkou_kbn"
        m_Master_kindColumn = New Global.System.Data.DataColumn("Master_kind", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Master_kindColumn)
        m_Master_kindColumn.AllowDBNull = true
        m_Master_kindColumn.Caption = "Master_kind"
        m_Equipment_codeColumn = New Global.System.Data.DataColumn("Equipment_code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Equipment_codeColumn)
        ' Equipment_code is the first column declared non-nullable. Any row added with this value
        ' still unset is rejected by the base table.
        m_Equipment_codeColumn.AllowDBNull = false
        m_Equipment_codeColumn.Caption = "Equipment_code"
        ' The name-length columns Equipment_name_keta and Equipment_kananame_keta are Integer,
        ' while Kikaku_name_keta further down is declared as String. Code that reads them must
        ' therefore use different conversions.
        m_Equipment_name_ketaColumn = New Global.System.Data.DataColumn("Equipment_name_keta", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Equipment_name_ketaColumn)
        m_Equipment_name_ketaColumn.AllowDBNull = true
        m_Equipment_name_ketaColumn.Caption = "Equipment_name_keta"
        m_Equipment_nameColumn = New Global.System.Data.DataColumn("Equipment_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Equipment_nameColumn)
        m_Equipment_nameColumn.AllowDBNull = true
        m_Equipment_nameColumn.Caption = "Equipment_name"
        m_Equipment_kananame_ketaColumn = New Global.System.Data.DataColumn("Equipment_kananame_keta", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Equipment_kananame_ketaColumn)
        m_Equipment_kananame_ketaColumn.AllowDBNull = true
        m_Equipment_kananame_ketaColumn.Caption = "Equipment_kananame_keta"
        m_Equipment_kananameColumn = New Global.System.Data.DataColumn("Equipment_kananame", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Equipment_kananameColumn)
        m_Equipment_kananameColumn.AllowDBNull = true
        m_Equipment_kananameColumn.Caption = "Equipment_kananame"
        m_Kikaku_codeColumn = New Global.System.Data.DataColumn("Kikaku_code", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Kikaku_codeColumn)
        m_Kikaku_codeColumn.AllowDBNull = true
        m_Kikaku_codeColumn.Caption = "Kikaku_code"
        m_Kikaku_name_ketaColumn = New Global.System.Data.DataColumn("Kikaku_name_keta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Kikaku_name_ketaColumn)
        m_Kikaku_name_ketaColumn.AllowDBNull = true
        m_Kikaku_name_ketaColumn.Caption = "Kikaku_name_keta"
        m_Kikaku_nameColumn = New Global.System.Data.DataColumn("Kikaku_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Kikaku_nameColumn)
        m_Kikaku_nameColumn.AllowDBNull = true
        m_Kikaku_nameColumn.Caption = "Kikaku_name"
        m_Amount_kindColumn = New Global.System.Data.DataColumn("Amount_kind", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Amount_kindColumn)
        m_Amount_kindColumn.AllowDBNull = true
        m_Amount_kindColumn.Caption = "Amount_kind"
        ' Amount, and Old_amount further down, are the only Decimal columns in the table.
        ' Amount_kind and Old_amount_kind next to them are plain strings.
        m_AmountColumn = New Global.System.Data.DataColumn("Amount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_AmountColumn)
        m_AmountColumn.AllowDBNull = true
        m_AmountColumn.Caption = "Amount"
        m_Nameshiyou_kbnColumn = New Global.System.Data.DataColumn("Nameshiyou_kbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Nameshiyou_kbnColumn)
        m_Nameshiyou_kbnColumn.AllowDBNull = true
        m_Nameshiyou_kbnColumn.Caption = "Nameshiyou_kbn"
        m_Age_kasan_kbnColumn = New Global.System.Data.DataColumn("Age_kasan_kbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Age_kasan_kbnColumn)
        m_Age_kasan_kbnColumn.AllowDBNull = true
        m_Age_kasan_kbnColumn.Caption = "Age_kasan_kbn"
        ' Lower_age and Upper_age are stored as String, so comparing them as numbers needs an
        ' explicit conversion, for example "10" sorts before "9" as text.
        m_Lower_ageColumn = New Global.System.Data.DataColumn("Lower_age", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Lower_ageColumn)
        m_Lower_ageColumn.AllowDBNull = true
        m_Lower_ageColumn.Caption = "Lower_age"
        m_Upper_ageColumn = New Global.System.Data.DataColumn("Upper_age", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Upper_ageColumn)
        m_Upper_ageColumn.AllowDBNull = true
        m_Upper_ageColumn.Caption = "Upper_age"
        m_Old_amount_kindColumn = New Global.System.Data.DataColumn("Old_amount_kind", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Old_amount_kindColumn)
        m_Old_amount_kindColumn.AllowDBNull = true
        m_Old_amount_kindColumn.Caption = "Old_amount_kind"
        m_Old_amountColumn = New Global.System.Data.DataColumn("Old_amount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Old_amountColumn)
        m_Old_amountColumn.AllowDBNull = true
        m_Old_amountColumn.Caption = "Old_amount"
        m_Kanjihenkou_kbnColumn = New Global.System.Data.DataColumn("Kanjihenkou_kbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Kanjihenkou_kbnColumn)
        m_Kanjihenkou_kbnColumn.AllowDBNull = true
        m_Kanjihenkou_kbnColumn.Caption = "Kanjihenkou_kbn"
        m_Kanahenkou_kbnColumn = New Global.System.Data.DataColumn("Kanahenkou_kbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Kanahenkou_kbnColumn)
        m_Kanahenkou_kbnColumn.AllowDBNull = true
        m_Kanahenkou_kbnColumn.Caption = "Kanahenkou_kbn"
        m_Sanso_kbnColumn = New Global.System.Data.DataColumn("Sanso_kbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Sanso_kbnColumn)
        m_Sanso_kbnColumn.AllowDBNull = true
        m_Sanso_kbnColumn.Caption = "Sanso_kbn"
        m_Material_kbn1Column = New Global.System.Data.DataColumn("Material_kbn1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Material_kbn1Column)
        m_Material_kbn1Column.AllowDBNull = true
        m_Material_kbn1Column.Caption = "Material_kbn1"
        ' Upper_price is a String column, while Upper_point, the next column, is Integer.
        m_Upper_priceColumn = New Global.System.Data.DataColumn("Upper_price", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Upper_priceColumn)
        m_Upper_priceColumn.AllowDBNull = true
        m_Upper_priceColumn.Caption = "Upper_price"
        m_Upper_pointColumn = New Global.System.Data.DataColumn("Upper_point", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Upper_pointColumn)
        m_Upper_pointColumn.AllowDBNull = true
        m_Upper_pointColumn.Caption = "Upper_point"
        m_Yobi1Column = New Global.System.Data.DataColumn("Yobi1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yobi1Column)
        m_Yobi1Column.AllowDBNull = true
        m_Yobi1Column.Caption = "Yobi1"
        m_Order_noColumn = New Global.System.Data.DataColumn("Order_no", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Order_noColumn)
        m_Order_noColumn.AllowDBNull = true
        m_Order_noColumn.Caption = "Order_no"
        m_HaishikanrenColumn = New Global.System.Data.DataColumn("Haishikanren", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_HaishikanrenColumn)
        m_HaishikanrenColumn.AllowDBNull = true
        m_HaishikanrenColumn.Caption = "Haishikanren"
        ' Henkou_date, Keika_date and Haishi_date are String columns. Only Start_date, End_date,
        ' Create_date and Update_date are typed Date.
        m_Henkou_dateColumn = New Global.System.Data.DataColumn("Henkou_date", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Henkou_dateColumn)
        m_Henkou_dateColumn.AllowDBNull = true
        m_Henkou_dateColumn.Caption = "Henkou_date"
        m_Keika_dateColumn = New Global.System.Data.DataColumn("Keika_date", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Keika_dateColumn)
        m_Keika_dateColumn.AllowDBNull = true
        m_Keika_dateColumn.Caption = "Keika_date"
        m_Haishi_dateColumn = New Global.System.Data.DataColumn("Haishi_date", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Haishi_dateColumn)
        m_Haishi_dateColumn.AllowDBNull = true
        m_Haishi_dateColumn.Caption = "Haishi_date"
        m_Kokuji_beppyou_noColumn = New Global.System.Data.DataColumn("Kokuji_beppyou_no", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Kokuji_beppyou_noColumn)
        m_Kokuji_beppyou_noColumn.AllowDBNull = true
        m_Kokuji_beppyou_noColumn.Caption = "Kokuji_beppyou_no"
        m_Kokuji_kubun_noColumn = New Global.System.Data.DataColumn("Kokuji_kubun_no", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Kokuji_kubun_noColumn)
        m_Kokuji_kubun_noColumn.AllowDBNull = true
        m_Kokuji_kubun_noColumn.Caption = "Kokuji_kubun_no"
        m_DpcColumn = New Global.System.Data.DataColumn("Dpc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_DpcColumn)
        m_DpcColumn.AllowDBNull = true
        m_DpcColumn.Caption = "Dpc"
        m_Yobi2Column = New Global.System.Data.DataColumn("Yobi2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yobi2Column)
        m_Yobi2Column.AllowDBNull = true
        m_Yobi2Column.Caption = "Yobi2"
        m_Yobi3Column = New Global.System.Data.DataColumn("Yobi3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yobi3Column)
        m_Yobi3Column.AllowDBNull = true
        m_Yobi3Column.Caption = "Yobi3"
        m_Yobi4Column = New Global.System.Data.DataColumn("Yobi4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Yobi4Column)
        m_Yobi4Column.AllowDBNull = true
        m_Yobi4Column.Caption = "Yobi4"
        m_Base_nameColumn = New Global.System.Data.DataColumn("Base_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Base_nameColumn)
        m_Base_nameColumn.AllowDBNull = true
        m_Base_nameColumn.Caption = "Base_name"
        ' Start_date is non-nullable, matching its role as the second key value in
        ' FindByPrimaryKey, while End_date right after it allows DBNull for rows with no end.
        m_Start_dateColumn = New Global.System.Data.DataColumn("Start_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Start_dateColumn)
        m_Start_dateColumn.AllowDBNull = false
        m_Start_dateColumn.Caption = "Start_date"
        m_End_dateColumn = New Global.System.Data.DataColumn("End_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_End_dateColumn)
        m_End_dateColumn.AllowDBNull = true
        m_End_dateColumn.Caption = "End_date"
        ' Hidden_flag is a nullable Boolean, so a row can hold True, False or DBNull, and typed
        ' reads have to handle the third case.
        m_Hidden_flagColumn = New Global.System.Data.DataColumn("Hidden_flag", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Hidden_flagColumn)
        m_Hidden_flagColumn.AllowDBNull = true
        m_Hidden_flagColumn.Caption = "Hidden_flag"
        ' The four audit columns, Create_date, Create_user_id, Update_date and Update_user_id, are
        ' all non-nullable. Each new row must receive all four values before it is added.
        m_Create_dateColumn = New Global.System.Data.DataColumn("Create_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Create_dateColumn)
        m_Create_dateColumn.AllowDBNull = false
        m_Create_dateColumn.Caption = "Create_date"
        m_Create_user_idColumn = New Global.System.Data.DataColumn("Create_user_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Create_user_idColumn)
        m_Create_user_idColumn.AllowDBNull = false
        m_Create_user_idColumn.Caption = "Create_user_id"
        m_Update_dateColumn = New Global.System.Data.DataColumn("Update_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Update_dateColumn)
        m_Update_dateColumn.AllowDBNull = false
        m_Update_dateColumn.Caption = "Update_date"
        m_Update_user_idColumn = New Global.System.Data.DataColumn("Update_user_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Update_user_idColumn)
        m_Update_user_idColumn.AllowDBNull = false
        m_Update_user_idColumn.Caption = "Update_user_id"
        ' The column's DataType is the DataState enum, so stored values are enum members. Like the
        ' audit columns, this column must hold a value before the row is added.
        m_Data_stateColumn = New Global.System.Data.DataColumn("Data_state", GetType(Common.Enums.DataState), Nothing, Global.System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Data_stateColumn)
        m_Data_stateColumn.AllowDBNull = false
        m_Data_stateColumn.Caption = "Data_state"
    End Sub

    ''' <summary>
    ''' NewRow goes through NewRowFromBuilder, so the cast always holds. The returned row has the
    ''' table's schema but stays detached until it is passed to AddEquipmentRow.
    ''' </summary>
    Public Function NewEquipmentRow() As EquipmentRow
        Return CType(Me.NewRow,EquipmentRow)
    End Function

    ''' <summary>
    ''' This is the single place where the table creates row objects, which is why NewRow, and every
    ''' cast to EquipmentRow built on it, yields EquipmentRow instances.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
        Return New EquipmentRow(builder)
    End Function

    ''' <summary>
    ''' The base class uses this type when it builds row arrays, so arrays such as those from Select
    ''' hold EquipmentRow elements.
    ''' </summary>
    Protected Overrides Function GetRowType() As Global.System.Type
        Return GetType(EquipmentRow)
    End Function

    ''' <summary>
    ''' This and the three overrides below only forward to the base implementation, so RowChanged,
    ''' RowChanging, RowDeleted and RowDeleting fire for subscribers exactly as they would on a
    ''' plain DataTable.
    ''' </summary>
    Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
        MyBase.OnRowChanged(e)
    End Sub

    Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
        MyBase.OnRowChanging(e)
    End Sub

    Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
        MyBase.OnRowDeleted(e)
    End Sub

    Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
        MyBase.OnRowDeleting(e)
    End Sub

    ''' <summary>
    ''' Rows.Remove takes the row out of the collection altogether instead of marking it Deleted, so
    ''' no pending deletion stays in the table for a later update to carry out.
    ''' </summary>
    Public Sub RemoveEquipmentRow(ByVal row As EquipmentRow)
        Me.Rows.Remove(CType(row,Global.System.Data.DataRow))
    End Sub

    ''' <summary>
    ''' Creates a row through NewRow so it is an EquipmentRow, then assigns a one-element ItemArray.
    ''' Only the value at ordinal 0, the Henkou_kbn column, is set, and every other column keeps its
    ''' default. The row is then added and returned.
    ''' </summary>
    Public Function AddEquipmentRow() As EquipmentRow
        Dim rowEquipmentRow As EquipmentRow = CType(Me.NewRow,EquipmentRow)
        Dim columnValuesArray() As Object = New Object() {0}
        rowEquipmentRow.ItemArray = columnValuesArray
        ' The base collection applies its column checks, including the seven non-nullable columns,
        ' at this Add call, before the row is returned to the caller.
        Me.Rows.Add(rowEquipmentRow)
        Return rowEquipmentRow
    End Function

End Class

End Namespace
