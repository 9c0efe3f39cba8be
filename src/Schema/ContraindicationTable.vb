' Defines a strongly typed DataTable whose rows are ContraindicationRow objects, with 34 fixed
' columns: five integer columns (the Contraindication_id key, Staff_id, Base_id and the two audit
' user ids), 26 nullable Boolean flags, two audit dates and a Data_state enumeration column. A
' table built with the parameterless constructor gets its columns from InitClass, which creates
' each column and caches it in a private field. InitVars instead looks up already existing columns
' by name, and Clone relies on it to re-point the fields at the copy's own columns. The base
' DataTable calls NewRowFromBuilder and GetRowType whenever it makes rows or row arrays, which is
' why every cast to ContraindicationRow in this class holds for rows made by this table.
Option Strict Off
Option Explicit On

Namespace Schema
''' <summary>
''' DebuggerStepThrough makes the debugger step over this class's members rather than into them;
''' breakpoints set inside it are still honoured.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class ContraindicationTable
  Inherits DataTable
  Implements System.Collections.IEnumerable

#Region " Private Data "
  ''' <summary>
  ''' One cached DataColumn per schema column, in the same order the columns are added. InitClass
  ''' fills these fields when it creates the columns, and InitVars refills them by name when the
  ''' columns already exist. Until one of the two runs, every field is Nothing, and so is the
  ''' accessor that returns it.
  ''' </summary>
  Private m_Contraindication_idColumn As DataColumn
  Private m_Staff_idColumn As DataColumn
  Private m_Incompatible_drugs_level_1_flagColumn As DataColumn
  Private m_Incompatible_drugs_level_2_flagColumn As DataColumn
  Private m_Incompatible_drugs_level_3_flagColumn As DataColumn
  Private m_Incompatible_drugs_level_4_flagColumn As DataColumn
  Private m_Incompatible_drugs_level_5_flagColumn As DataColumn
  Private m_Incompatible_drugs_level_6_flagColumn As DataColumn
  Private m_Contraindication_level_1_flagColumn As DataColumn
  Private m_Contraindication_level_2_flagColumn As DataColumn
  Private m_Contraindication_level_3_flagColumn As DataColumn
  Private m_Contraindication_level_4_flagColumn As DataColumn
  Private m_Contraindication_level_5_flagColumn As DataColumn
  Private m_Contraindication_level_6_flagColumn As DataColumn
  Private m_Target_age_level_1_flagColumn As DataColumn
  Private m_Target_age_level_2_flagColumn As DataColumn
  Private m_Target_age_level_3_flagColumn As DataColumn
  Private m_Target_age_level_4_flagColumn As DataColumn
  Private m_Target_age_level_5_flagColumn As DataColumn
  Private m_Target_age_level_6_flagColumn As DataColumn
  Private m_Food_allerg_level_1_flagColumn As DataColumn
  Private m_Food_allerg_level_2_flagColumn As DataColumn
  Private m_Food_allerg_level_3_flagColumn As DataColumn
  Private m_Food_allerg_level_4_flagColumn As DataColumn
  Private m_Food_allerg_level_5_flagColumn As DataColumn
  Private m_Food_allerg_level_6_flagColumn As DataColumn
  Private m_Drug_allergy_flagColumn As DataColumn
  Private m_Dosage_flagColumn As DataColumn
  Private m_Base_idColumn As DataColumn
  Private m_Create_dateColumn As DataColumn
  Private m_Create_user_idColumn As DataColumn
  Private m_Update_dateColumn As DataColumn
  Private m_Update_user_idColumn As DataColumn
  Private m_Data_stateColumn As DataColumn
#End Region

#Region " Constructors "
  ''' <summary>
  ''' The parameterless constructor names the table "ContraindicationTable" and builds the full
  ''' column set at once, so a new instance can hold rows immediately. CreateInstance depends on
  ''' this constructor.
  ''' </summary>
  Friend Sub New()
    MyBase.New("ContraindicationTable")
    ' Simple constructor
    Me.InitClass()
  End Sub
  ''' <summary>
  ''' Copies table-level settings from an existing table without creating any columns, so the column
  ''' fields stay Nothing until InitVars runs against a populated column collection. The argument
  ''' must belong to a DataSet, because each of the first three comparisons reads table.DataSet and
  ''' would throw on Nothing.
  ''' </summary>
  Friend Sub New(ByVal table As DataTable)
    MyBase.new(table.TableName)
    'Constructor aimed to match DataTable.Clone() needs.
    If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then Me.CaseSensitive = table.CaseSensitive
    ' Locale is compared through its string form, such as a culture name, rather than by
    ' reference, so two distinct CultureInfo objects for the same culture count as equal and
    ' nothing is copied.
    If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then Me.Locale = table.Locale
    If (table.Namespace <> table.DataSet.Namespace) Then Me.Namespace = table.Namespace
    ' Prefix, MinimumCapacity and DisplayExpression have no DataSet-level counterpart, so they are
    ' copied unconditionally.
    Me.Prefix = table.Prefix
    Me.MinimumCapacity = table.MinimumCapacity
    Me.DisplayExpression = table.DisplayExpression
  End Sub
#End Region

#Region " Public Properties "
  ''' <summary>
  ''' Browsable(False) hides Count from design-time property grids. At run time it is simply the
  ''' number of entries in Rows. That number includes rows in the Deleted state until AcceptChanges
  ''' removes them.
  ''' </summary>
  <System.ComponentModel.Browsable(False)> _
  Public ReadOnly Property Count() As Integer
    Get
      Return Me.Rows.Count
    End Get
  End Property
  ''' <summary>
  ''' Default indexer, so table(i) returns the i-th row already cast to ContraindicationRow. The
  ''' index is passed straight to Rows, so an index outside 0 to Count - 1 throws there. Deleted
  ''' rows are included in the numbering.
  ''' </summary>
  Default Public ReadOnly Property Item(ByVal index As Integer) As ContraindicationRow
    Get
      Return CType(Me.Rows(index), ContraindicationRow)
    End Get
  End Property
#End Region

#Region " Column Accessors "
  ''' <summary>
  ''' Each column accessor returns the cached field, not a lookup in Columns, so it is only as
  ''' current as the last InitClass or InitVars call. The accessors are Friend, so only code in the
  ''' same assembly, such as the row class, can reach the columns this way.
  ''' </summary>
  Friend ReadOnly Property Contraindication_idColumn() As DataColumn
    Get
      Return m_Contraindication_idColumn
    End Get
  End Property
  Friend ReadOnly Property Staff_idColumn() As DataColumn
    Get
      Return m_Staff_idColumn
    End Get
  End Property
  Friend ReadOnly Property Incompatible_drugs_level_1_flagColumn() As DataColumn
    Get
      Return m_Incompatible_drugs_level_1_flagColumn
    End Get
  End Property
  Friend ReadOnly Property Incompatible_drugs_level_2_flagColumn() As DataColumn
    Get
      Return m_Incompatible_drugs_level_2_flagColumn
    End Get
  End Property
  Friend ReadOnly Property Incompatible_drugs_level_3_flagColumn() As DataColumn
    Get
      Return m_Incompatible_drugs_level_3_flagColumn
    End Get
  End Property
  Friend ReadOnly Property Incompatible_drugs_level_4_flagColumn() As DataColumn
    Get
      Return m_Incompatible_drugs_level_4_flagColumn
    End Get
  End Property
  Friend ReadOnly Property Incompatible_drugs_level_5_flagColumn() As DataColumn
    Get
      Return m_Incompatible_drugs_level_5_flagColumn
    End Get
  End Property
  Friend ReadOnly Property Incompatible_drugs_level_6_flagColumn() As DataColumn
    Get
      Return m_Incompatible_drugs_level_6_flagColumn
    End Get
  End Property
  Friend ReadOnly Property Contraindication_level_1_flagColumn() As DataColumn
    Get
      Return m_Contraindication_level_1_flagColumn
    End Get
  End Property
  Friend ReadOnly Property Contraindication_level_2_flagColumn() As DataColumn
    Get
      Return m_Contraindication_level_2_flagColumn
    End Get
  End Property
  Friend ReadOnly Property Contraindication_level_3_flagColumn() As DataColumn
    Get
      Return m_Contraindication_level_3_flagColumn
    End Get
  End Property
  Friend ReadOnly Property Contraindication_level_4_flagColumn() As DataColumn
    Get
      Return m_Contraindication_level_4_flagColumn
    End Get
  End Property
  Friend ReadOnly Property Contraindication_level_5_flagColumn() As DataColumn
    Get
      Return m_Contraindication_level_5_flagColumn
    End Get
  End Property
  Friend ReadOnly Property Contraindication_level_6_flagColumn() As DataColumn
    Get
      Return m_Contraindication_level_6_flagColumn
    End Get
  End Property
  Friend ReadOnly Property Target_age_level_1_flagColumn() As DataColumn
    Get
      Return m_Target_age_level_1_flagColumn
    End Get
  End Property
  Friend ReadOnly Property Target_age_level_2_flagColumn() As DataColumn
    Get
      Return m_Target_age_level_2_flagColumn
    End Get
  End Property
  Friend ReadOnly Property Target_age_level_3_flagColumn() As DataColumn
    Get
      Return m_Target_age_level_3_flagColumn
    End Get
  End Property
  Friend ReadOnly Property Target_age_level_4_flagColumn() As DataColumn
    Get
      Return m_Target_age_level_4_flagColumn
    End Get
  End Property
  Friend ReadOnly Property Target_age_level_5_flagColumn() As DataColumn
    Get
      Return m_Target_age_level_5_flagColumn
    End Get
  End Property
  Friend ReadOnly Property Target_age_level_6_flagColumn() As DataColumn
    Get
      Return m_Target_age_level_6_flagColumn
    End Get
  End Property
  Friend ReadOnly Property Food_allerg_level_1_flagColumn() As DataColumn
    Get
      Return m_Food_allerg_level_1_flagColumn
    End Get
  End Property
  Friend ReadOnly Property Food_allerg_level_2_flagColumn() As DataColumn
    Get
      Return m_Food_allerg_level_2_flagColumn
    End Get
  End Property
  Friend ReadOnly Property Food_allerg_level_3_flagColumn() As DataColumn
    Get
      Return m_Food_allerg_level_3_flagColumn
    End Get
  End Property
  Friend ReadOnly Property Food_allerg_level_4_flagColumn() As DataColumn
    Get
      Return m_Food_allerg_level_4_flagColumn
    End Get
  End Property
  Friend ReadOnly Property Food_allerg_level_5_flagColumn() As DataColumn
    Get
      Return m_Food_allerg_level_5_flagColumn
    End Get
  End Property
  Friend ReadOnly Property Food_allerg_level_6_flagColumn() As DataColumn
    Get
      Return m_Food_allerg_level_6_flagColumn
    End Get
  End Property
  ''' <summary>
  ''' Drug_allergy_flag and Dosage_flag are single Boolean columns with no level variants, unlike
  ''' the four six-level flag groups above them.
  ''' </summary>
  Friend ReadOnly Property Drug_allergy_flagColumn() As DataColumn
    Get
      Return m_Drug_allergy_flagColumn
    End Get
  End Property
  Friend ReadOnly Property Dosage_flagColumn() As DataColumn
    Get
      Return m_Dosage_flagColumn
    End Get
  End Property
  ''' <summary>
  ''' Base_id is a nullable Integer column, unlike the two audit user id columns, which are declared
  ''' non-nullable in InitClass.
  ''' </summary>
  Friend ReadOnly Property Base_idColumn() As DataColumn
    Get
      Return m_Base_idColumn
    End Get
  End Property
  ''' <summary>
  ''' The four audit columns behind this accessor and the next three are all created with
  ''' AllowDBNull = False.
  ''' </summary>
  Friend ReadOnly Property Create_dateColumn() As DataColumn
    Get
      Return m_Create_dateColumn
    End Get
  End Property
  Friend ReadOnly Property Create_user_idColumn() As DataColumn
    Get
      Return m_Create_user_idColumn
    End Get
  End Property
  Friend ReadOnly Property Update_dateColumn() As DataColumn
    Get
      Return m_Update_dateColumn
    End Get
  End Property
  Friend ReadOnly Property Update_user_idColumn() As DataColumn
    Get
      Return m_Update_user_idColumn
    End Get
  End Property
  ''' <summary>
  ''' Data_state is typed with an enumeration rather than Integer, so values stored in it are held
  ''' as that enum type.
  ''' </summary>
  Friend ReadOnly Property Data_stateColumn() As DataColumn
    Get
      Return m_Data_stateColumn
    End Get
  End Property
#End Region

#Region " Public Methods "
  ''' <summary>
  ''' The row must come from this table's NewContraindicationRow (or NewRow) and must not already be
  ''' attached. Rows.Add throws if the row belongs to another table or is already in this one.
  ''' Column constraints are checked as the row is added.
  ''' </summary>
  Public Sub AddContraindicationRow(ByVal row As ContraindicationRow)
    Rows.Add(row)
  End Sub
  ''' <summary>
  ''' The key value is wrapped in a one-element array because Rows.Find takes one value per
  ''' primary-key column. Rows.Find requires PrimaryKey to be set on the table. InitClass makes
  ''' Contraindication_id non-nullable but does not assign PrimaryKey, so callers must set it before
  ''' using this method. When no row matches, Nothing is returned and the CType of Nothing also
  ''' yields Nothing.
  ''' </summary>
  Public Function FindByPrimaryKey(ByVal contraindication_id As Integer) As ContraindicationRow
    Return CType(Rows.Find(New Object() {contraindication_id}), ContraindicationRow)
  End Function
  ''' <summary>
  ''' Implementing IEnumerable lets For Each run directly over the table. It yields the underlying
  ''' rows as Object, which are ContraindicationRow instances, including rows marked Deleted until
  ''' changes are accepted.
  ''' </summary>
  Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
    Return Me.Rows.GetEnumerator
  End Function
  ''' <summary>
  ''' MyBase.Clone builds the copy through CreateInstance and then applies this table's schema to
  ''' it. InitVars then re-reads the column fields by name so the clone's accessors return the
  ''' clone's own columns rather than columns created by its constructor. Without that step, typed
  ''' row access on the clone could address columns that are not in its collection.
  ''' </summary>
  Public Overrides Function Clone() As DataTable
    ' The cast holds because CreateInstance returns a ContraindicationTable, so the base Clone
    ' hands back that type.
    Dim cln As ContraindicationTable = CType(MyBase.Clone, ContraindicationTable)
    cln.InitVars()
    Return cln
  End Function
#End Region

#Region " Protected Methods "
  ''' <summary>
  ''' DataTable calls CreateInstance whenever it needs a blank table of the same type, for example
  ''' in Clone and Copy. Returning this class, rather than a plain DataTable, keeps copies strongly
  ''' typed. The parameterless constructor used here runs InitClass.
  ''' </summary>
  Protected Overrides Function CreateInstance() As DataTable
    Return New ContraindicationTable
  End Function
  ''' <summary>
  ''' Rebinds every column field by name against columns that already exist, without creating or
  ''' changing any of them. The string indexer on Columns returns Nothing for an unknown name, so if
  ''' a column is renamed in InitClass but not here, the matching field silently becomes Nothing.
  ''' The names must match InitClass exactly.
  ''' </summary>
  Friend Sub InitVars()
    m_Contraindication_idColumn = MyBase.Columns("Contraindication_id")
    m_Staff_idColumn = MyBase.Columns("Staff_id")
    m_Incompatible_drugs_level_1_flagColumn = MyBase.Columns("Incompatible_drugs_level_1_flag")
    m_Incompatible_drugs_level_2_flagColumn = MyBase.Columns("Incompatible_drugs_level_2_flag")
    m_Incompatible_drugs_level_3_flagColumn = MyBase.Columns("Incompatible_drugs_level_3_flag")
    m_Incompatible_drugs_level_4_flagColumn = MyBase.Columns("Incompatible_drugs_level_4_flag")
    m_Incompatible_drugs_level_5_flagColumn = MyBase.Columns("Incompatible_drugs_level_5_flag")
    m_Incompatible_drugs_level_6_flagColumn = MyBase.Columns("Incompatible_drugs_level_6_flag")
    m_Contraindication_level_1_flagColumn = MyBase.Columns("Contraindication_level_1_flag")
    m_Contraindication_level_2_flagColumn = MyBase.Columns("Contraindication_level_2_flag")
    m_Contraindication_level_3_flagColumn = MyBase.Columns("Contraindication_level_3_flag")
    m_Contraindication_level_4_flagColumn = MyBase.Columns("Contraindication_level_4_flag")
    m_Contraindication_level_5_flagColumn = MyBase.Columns("Contraindication_level_5_flag")
    m_Contraindication_level_6_flagColumn = MyBase.Columns("Contraindication_level_6_flag")
    m_Target_age_level_1_flagColumn = MyBase.Columns("Target_age_level_1_flag")
    m_Target_age_level_2_flagColumn = MyBase.Columns("Target_age_level_2_flag")
    m_Target_age_level_3_flagColumn = MyBase.Columns("Target_age_level_3_flag")
    m_Target_age_level_4_flagColumn = MyBase.Columns("Target_age_level_4_flag")
    m_Target_age_level_5_flagColumn = MyBase.Columns("Target_age_level_5_flag")
    m_Target_age_level_6_flagColumn = MyBase.Columns("Target_age_level_6_flag")
    m_Food_allerg_level_1_flagColumn = MyBase.Columns("Food_allerg_level_1_flag")
    m_Food_allerg_level_2_flagColumn = MyBase.Columns("Food_allerg_level_2_flag")
    m_Food_allerg_level_3_flagColumn = MyBase.Columns("Food_allerg_level_3_flag")
    m_Food_allerg_level_4_flagColumn = MyBase.Columns("Food_allerg_level_4_flag")
    m_Food_allerg_level_5_flagColumn = MyBase.Columns("Food_allerg_level_5_flag")
    m_Food_allerg_level_6_flagColumn = MyBase.Columns("Food_allerg_level_6_flag")
    m_Drug_allergy_flagColumn = MyBase.Columns("Drug_allergy_flag")
    m_Dosage_flagColumn = MyBase.Columns("Dosage_flag")
    m_Base_idColumn = MyBase.Columns("Base_id")
    m_Create_dateColumn = MyBase.Columns("Create_date")
    m_Create_user_idColumn = MyBase.Columns("Create_user_id")
    m_Update_dateColumn = MyBase.Columns("Update_date")
    m_Update_user_idColumn = MyBase.Columns("Update_user_id")
    m_Data_stateColumn = MyBase.Columns("Data_state")
  End Sub
  ''' <summary>
  ''' Creates the 34 columns in a fixed order, and that order sets each column's ordinal; for
  ''' example, Contraindication_id is ordinal 0. Every column is mapped as an XML element and has no
  ''' expression. Its caption is set equal to its name. Only Contraindication_id and the five audit
  ''' and state columns reject DBNull. Calling this twice on the same table would throw, because the
  ''' column names would be added a second time.
  ''' </summary>
  Friend Sub InitClass()
    ' The arguments are the column name, its data type, Nothing for no computed expression, and
    ' MappingType.Element so the value serialises as a child element in DataSet XML.
    m_Contraindication_idColumn = New DataColumn("Contraindication_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
    MyBase.Columns.Add(m_Contraindication_idColumn)
    ' AllowDBNull is set after the column has been added, so the rule applies to rows added from
    ' then on.
    m_Contraindication_idColumn.AllowDBNull = False
    m_Contraindication_idColumn.Caption = "Contraindication_id"
    m_Staff_idColumn = New DataColumn("Staff_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
    MyBase.Columns.Add(m_Staff_idColumn)
    m_Staff_idColumn.AllowDBNull = True
    m_Staff_idColumn.Caption = "Staff_id"
    m_Incompatible_drugs_level_1_flagColumn = New DataColumn("Incompatible_drugs_level_1_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
    MyBase.Columns.Add(m_Incompatible_drugs_level_1_flagColumn)
    m_Incompatible_drugs_level_1_flagColumn.AllowDBNull = True
    m_Incompatible_drugs_level_1_flagColumn.Caption = "Incompatible_drugs_level_1_flag"
    m_Incompatible_drugs_level_2_flagColumn = New DataColumn("Incompatible_drugs_level_2_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
    MyBase.Columns.Add(m_Incompatible_drugs_level_2_flagColumn)
    m_Incompatible_drugs_level_2_flagColumn.AllowDBNull = True
    m_Incompatible_drugs_level_2_flagColumn.Caption = "Incompatible_drugs_level_2_flag"
    m_Incompatible_drugs_level_3_flagColumn = New DataColumn("Incompatible_drugs_level_3_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
    MyBase.Columns.Add(m_Incompatible_drugs_level_3_flagColumn)
    m_Incompatible_drugs_level_3_flagColumn.AllowDBNull = True
    m_Incompatible_drugs_level_3_flagColumn.Caption = "Incompatible_drugs_level_3_flag"
    m_Incompatible_drugs_level_4_flagColumn = New DataColumn("Incompatible_drugs_level_4_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
    MyBase.Columns.Add(m_Incompatible_drugs_level_4_flagColumn)
    m_Incompatible_drugs_level_4_flagColumn.AllowDBNull = True
    m_Incompatible_drugs_level_4_flagColumn.Caption = "Incompatible_drugs_level_4_flag"
    m_Incompatible_drugs_level_5_flagColumn = New DataColumn("Incompatible_drugs_level_5_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
    MyBase.Columns.Add(m_Incompatible_drugs_level_5_flagColumn)
    m_Incompatible_drugs_level_5_flagColumn.AllowDBNull = True
    m_Incompatible_drugs_level_5_flagColumn.Caption = "Incompatible_drugs_level_5_flag"
    m_Incompatible_drugs_level_6_flagColumn = New DataColumn("Incompatible_drugs_level_6_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
    MyBase.Columns.Add(m_Incompatible_drugs_level_6_flagColumn)
    m_Incompatible_drugs_level_6_flagColumn.AllowDBNull = True
    m_Incompatible_drugs_level_6_flagColumn.Caption = "Incompatible_drugs_level_6_flag"
    m_Contraindication_level_1_flagColumn = New DataColumn("Contraindication_level_1_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
    MyBase.Columns.Add(m_Contraindication_level_1_flagColumn)
    m_Contraindication_level_1_flagColumn.AllowDBNull = True
    m_Contraindication_level_1_flagColumn.Caption = "Contraindication_level_1_flag"
    m_Contraindication_level_2_flagColumn = New DataColumn("Contraindication_level_2_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
    MyBase.Columns.Add(m_Contraindication_level_2_flagColumn)
    m_Contraindication_level_2_flagColumn.AllowDBNull = True
    m_Contraindication_level_2_flagColumn.Caption = "Contraindication_level_2_flag"
    m_Contraindication_level_3_flagColumn = New DataColumn("Contraindication_level_3_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
    MyBase.Columns.Add(m_Contraindication_level_3_flagColumn)
    m_Contraindication_level_3_flagColumn.AllowDBNull = True
    m_Contraindication_level_3_flagColumn.Caption = "Contraindication_level_3_flag"
    m_Contraindication_level_4_flagColumn = New DataColumn("Contraindication_level_4_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
    MyBase.Columns.Add(m_Contraindication_level_4_flagColumn)
    m_Contraindication_level_4_flagColumn.AllowDBNull = True
    m_Contraindication_level_4_flagColumn.Caption = "Contraindication_level_4_flag"
    m_Contraindication_level_5_flagColumn = New DataColumn("Contraindication_level_5_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
    MyBase.Columns.Add(m_Contraindication_level_5_flagColumn)
    m_Contraindication_level_5_flagColumn.AllowDBNull = True
    m_Contraindication_level_5_flagColumn.Caption = "Contraindication_level_5_flag"
    m_Contraindication_level_6_flagColumn = New DataColumn("Contraindication_level_6_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
    MyBase.Columns.Add(m_Contraindication_level_6_flagColumn)
    m_Contraindication_level_6_flagColumn.AllowDBNull = True
    m_Contraindication_level_6_flagColumn.Caption = "Contraindication_level_6_flag"
    m_Target_age_level_1_flagColumn = New DataColumn("Target_age_level_1_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
    MyBase.Columns.Add(m_Target_age_level_1_flagColumn)
    m_Target_age_level_1_flagColumn.AllowDBNull = True
    m_Target_age_level_1_flagColumn.Caption = "Target_age_level_1_flag"
    m_Target_age_level_2_flagColumn = New DataColumn("Target_age_level_2_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
    MyBase.Columns.Add(m_Target_age_level_2_flagColumn)
    m_Target_age_level_2_flagColumn.AllowDBNull = True
    m_Target_age_level_2_flagColumn.Caption = "Target_age_level_2_flag"
    m_Target_age_level_3_flagColumn = New DataColumn("Target_age_level_3_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
    MyBase.Columns.Add(m_Target_age_level_3_flagColumn)
    m_Target_age_level_3_flagColumn.AllowDBNull = True
    m_Target_age_level_3_flagColumn.Caption = "Target_age_level_3_flag"
    m_Target_age_level_4_flagColumn = New DataColumn("Target_age_level_4_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
    MyBase.Columns.Add(m_Target_age_level_4_flagColumn)
    m_Target_age_level_4_flagColumn.AllowDBNull = True
    m_Target_age_level_4_flagColumn.Caption = "Target_age_level_4_flag"
    m_Target_age_level_5_flagColumn = New DataColumn("Target_age_level_5_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
    MyBase.Columns.Add(m_Target_age_level_5_flagColumn)
    m_Target_age_level_5_flagColumn.AllowDBNull = True
    m_Target_age_level_5_flagColumn.Caption = "Target_age_level_5_flag"
    m_Target_age_level_6_flagColumn = New DataColumn("Target_age_level_6_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
    MyBase.Columns.Add(m_Target_age_level_6_flagColumn)
    m_Target_age_level_6_flagColumn.AllowDBNull = True
    m_Target_age_level_6_flagColumn.Caption = "Target_age_level_6_flag"
    m_Food_allerg_level_1_flagColumn = New DataColumn("Food_allerg_level_1_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
    MyBase.Columns.Add(m_Food_allerg_level_1_flagColumn)
    m_Food_allerg_level_1_flagColumn.AllowDBNull = True
    m_Food_allerg_level_1_flagColumn.Caption = "Food_allerg_level_1_flag"
    m_Food_allerg_level_2_flagColumn = New DataColumn("Food_allerg_level_2_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
    MyBase.Columns.Add(m_Food_allerg_level_2_flagColumn)
    m_Food_allerg_level_2_flagColumn.AllowDBNull = True
    m_Food_allerg_level_2_flagColumn.Caption = "Food_allerg_level_2_flag"
    m_Food_allerg_level_3_flagColumn = New DataColumn("Food_allerg_level_3_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
    MyBase.Columns.Add(m_Food_allerg_level_3_flagColumn)
    m_Food_allerg_level_3_flagColumn.AllowDBNull = True
    m_Food_allerg_level_3_flagColumn.Caption = "Food_allerg_level_3_flag"
    m_Food_allerg_level_4_flagColumn = New DataColumn("Food_allerg_level_4_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
    MyBase.Columns.Add(m_Food_allerg_level_4_flagColumn)
    m_Food_allerg_level_4_flagColumn.AllowDBNull = True
    m_Food_allerg_level_4_flagColumn.Caption = "Food_allerg_level_4_flag"
    m_Food_allerg_level_5_flagColumn = New DataColumn("Food_allerg_level_5_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
    MyBase.Columns.Add(m_Food_allerg_level_5_flagColumn)
    m_Food_allerg_level_5_flagColumn.AllowDBNull = True
    m_Food_allerg_level_5_flagColumn.Caption = "Food_allerg_level_5_flag"
    m_Food_allerg_level_6_flagColumn = New DataColumn("Food_allerg_level_6_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
    MyBase.Columns.Add(m_Food_allerg_level_6_flagColumn)
    m_Food_allerg_level_6_flagColumn.AllowDBNull = True
    m_Food_allerg_level_6_flagColumn.Caption = "Food_allerg_level_6_flag"
    m_Drug_allergy_flagColumn = New DataColumn("Drug_allergy_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
    MyBase.Columns.Add(m_Drug_allergy_flagColumn)
    m_Drug_allergy_flagColumn.AllowDBNull = True
    m_Drug_allergy_flagColumn.Caption = "Drug_allergy_flag"
    m_Dosage_flagColumn = New DataColumn("Dosage_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
    MyBase.Columns.Add(m_Dosage_flagColumn)
    m_Dosage_flagColumn.AllowDBNull = True
    m_Dosage_flagColumn.Caption = "Dosage_flag"
    m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
    MyBase.Columns.Add(m_Base_idColumn)
    m_Base_idColumn.AllowDBNull = True
    m_Base_idColumn.Caption = "Base_id"
    ' Create_date, Create_user_id, Update_date and Update_user_id all reject DBNull and have no
    ' DefaultValue. A row must therefore be given these values before it is added to Rows, or the
    ' null check on add fails.
    m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
    MyBase.Columns.Add(m_Create_dateColumn)
    m_Create_dateColumn.AllowDBNull = False
    m_Create_dateColumn.Caption = "Create_date"
    m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
    MyBase.Columns.Add(m_Create_user_idColumn)
    m_Create_user_idColumn.AllowDBNull = False
    m_Create_user_idColumn.Caption = "Create_user_id"
    m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
    MyBase.Columns.Add(m_Update_dateColumn)
    m_Update_dateColumn.AllowDBNull = False
    m_Update_dateColumn.Caption = "Update_date"
    m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
    MyBase.Columns.Add(m_Update_user_idColumn)
    m_Update_user_idColumn.AllowDBNull = False
    m_Update_user_idColumn.Caption = "Update_user_id"
    ' Data_state also rejects DBNull. It is the last column, so its ordinal is 33.
    m_Data_stateColumn = New DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
    MyBase.Columns.Add(m_Data_stateColumn)
    m_Data_stateColumn.AllowDBNull = False
    m_Data_stateColumn.Caption = "Data_state"
  End Sub
  ''' <summary>
  ''' NewRow builds an empty detached row with this table's schema by calling NewRowFromBuilder, so
  ''' the cast to ContraindicationRow holds. Columns without a DefaultValue start as DBNull. The row
  ''' is not in Rows until AddContraindicationRow is called.
  ''' </summary>
  Public Function NewContraindicationRow() As ContraindicationRow
    Return CType(Me.NewRow, ContraindicationRow)
  End Function
  ''' <summary>
  ''' The base DataTable calls this for every new row, including those made by NewRow, by loading
  ''' and by merging, so all rows in this table are ContraindicationRow instances.
  ''' </summary>
  Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
    Return New ContraindicationRow(builder)
  End Function
  ''' <summary>
  ''' The base class uses this type when it creates typed row arrays, such as the results of Select.
  ''' </summary>
  Protected Overrides Function GetRowType() As System.Type
    Return GetType(ContraindicationRow)
  End Function
  ''' <summary>
  ''' Each of these four overrides only forwards to the base handler. The base call must stay
  ''' because it raises the matching public event, and removing it would silently stop RowChanged,
  ''' RowChanging, RowDeleted or RowDeleting notifications.
  ''' </summary>
  Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
    MyBase.OnRowChanged(e)
  End Sub
  Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
    MyBase.OnRowChanging(e)
  End Sub
  Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
    MyBase.OnRowDeleted(e)
  End Sub
  Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
    MyBase.OnRowDeleting(e)
  End Sub
  ''' <summary>
  ''' Rows.Remove detaches the row completely instead of marking it Deleted, so no pending deletion
  ''' is left for a later update to act on. Passing a row that is not in this table throws.
  ''' </summary>
  Public Sub RemoveContraindicationRow(ByVal row As ContraindicationRow)
    Rows.Remove(row)
  End Sub
  ''' <summary>
  ''' Creates, fills and attaches a row in one call. ItemArray with a single element assigns only
  ''' ordinal 0, so Contraindication_id becomes 0. For example, {0} sets column 0 to 0 and leaves
  ''' columns 1 through 33 at their defaults.
  ''' </summary>
  Public Function AddContraindicationRow() As ContraindicationRow
    Dim rowContraindicationRow As ContraindicationRow = CType(Me.NewRow, ContraindicationRow)
    rowContraindicationRow.ItemArray = New Object() {0}
    ' The row is added before it is returned, so the caller gets a row already in Rows with state
    ' Added.
    Me.Rows.Add(rowContraindicationRow)
    Return rowContraindicationRow
  End Function
#End Region

End Class
End Namespace
