' Holds Staff_job data in memory as a DataTable whose rows are built as Staff_jobRow objects. The
' parameterless constructor names the table and runs InitClass, which adds 21 typed columns in a
' fixed order and stores each one in a field. InitVars instead looks those fields up by name on
' columns that already exist, which is how Clone repoints a copy. New rows come from NewRow, which
' the base class routes through NewRowFromBuilder. Rows are added, found by key, read by index,
' enumerated or removed through thin wrappers over Rows, and the row event overrides only pass
' through to the base class.
Namespace Schema
  ''' <summary>
  ''' Typed table of Staff_jobRow rows. The column fields belong to each instance, set by its own
  ''' InitClass or InitVars call. Step Into skips this class.
  ''' </summary>
  <System.Diagnostics.DebuggerStepThrough()> _
  Public Class Staff_jobTable
    Inherits System.Data.DataTable
    Implements System.Collections.IEnumerable

    '  テーブルの項目に対するフィールド
    '  Staff_jobテーブル
    Private m_Staff_job_idColumn As System.Data.DataColumn
    ''' <summary>
    ''' The column properties below return these fields, so each field must point at a column of
    ''' this same instance; a field left pointing at another table's column would read and write the
    ''' wrong table.
    ''' </summary>
    Private m_Staff_job_nameColumn As System.Data.DataColumn
    Private m_Short_nameColumn As System.Data.DataColumn
    Private m_Display_flag1Column As System.Data.DataColumn
    Private m_Display_flag2Column As System.Data.DataColumn
    Private m_Display_flag3Column As System.Data.DataColumn
    Private m_Display_flag4Column As System.Data.DataColumn
    Private m_Display_flag5Column As System.Data.DataColumn
    Private m_Display_flag6Column As System.Data.DataColumn
    Private m_Display_flag7Column As System.Data.DataColumn
    Private m_Display_flag8Column As System.Data.DataColumn
    Private m_Display_flag9Column As System.Data.DataColumn
    Private m_Display_flag10Column As System.Data.DataColumn
    Private m_SeqColumn As System.Data.DataColumn
    Private m_Expire_dateColumn As System.Data.DataColumn
    Private m_Base_idColumn As System.Data.DataColumn
    Private m_Create_dateColumn As System.Data.DataColumn
    Private m_Create_user_idColumn As System.Data.DataColumn
    Private m_Update_dateColumn As System.Data.DataColumn
    Private m_Update_user_idColumn As System.Data.DataColumn
    Private m_Data_stateColumn As System.Data.DataColumn
    '  ===========================================================================================
    '  Friend Staff_jobTable Class 様式部
    Friend Sub New()

      ' The table name is fixed here, so every table made this way, including those made through
      ' CreateInstance, is named "Staff_jobTable" whatever name the data source uses.
      MyBase.New("Staff_jobTable")
      'Call Classの初期設定
      Call InitClass()

    End Sub

    ''' <summary>
    ''' Copies table-level settings from an existing table but adds no columns and sets no column
    ''' fields; those fields stay Nothing until InitVars runs against a table that already has the
    ''' columns. The table passed in must belong to a DataSet, because the checks below read
    ''' table.DataSet.
    ''' </summary>
    Friend Sub New(ByVal table As System.Data.DataTable)
      'おそらく、DataSetのTableNameがここに入る
      MyBase.New(table.TableName)

      'DataSet全体と同期取り
      If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then Me.CaseSensitive = table.CaseSensitive
      ' Locales are compared through ToString, so two cultures with the same name count as equal
      ' and Locale is left at its default.
      If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then Me.Locale = table.Locale
      If (table.Namespace <> table.DataSet.Namespace) Then Me.Namespace = table.Namespace

      'TableのPrefix関連
      Me.Prefix = table.Prefix
      ' MinimumCapacity only presizes row storage and does not limit how many rows can be added.
      Me.MinimumCapacity = table.MinimumCapacity

      ' DisplayExpression is copied as text and is evaluated against this table's columns, so it
      ' only works once columns with the names it refers to exist.
      Me.DisplayExpression = table.DisplayExpression
    End Sub

#Region "プロパティー"
    '-----------------------------------------------------
    '  件数を取得するプロパティー
    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Count() As Integer
      Get
        ' Equals Rows.Count, so rows marked Deleted but not yet removed by AcceptChanges are still
        ' counted. Browsable(False) hides the value from property grids and designers.
        Return Me.Rows.Count
      End Get
    End Property

    '-----------------------------------------------------
    '  Indexからの取得により、Rowの取得を行う
    Default Public ReadOnly Property Item(ByVal index As Integer) As Staff_jobRow
      Get
        ' An index outside 0 to Count - 1 throws. The cast holds for rows made by this table's
        ' NewRow, because NewRowFromBuilder creates each of them as a Staff_jobRow.
        Return CType(Me.Rows(index), Staff_jobRow)
      End Get
    End Property

#Region "テーブルの項目情報へのプロパティー"
    'Staff_jobテーブル
    Friend ReadOnly Property Staff_job_idColumn() As System.Data.DataColumn
      Get
        ' These properties are Friend, so only code in this assembly, such as the row class, reads
        ' columns through them. Each returns whatever the field currently holds, which is Nothing
        ' if neither InitClass nor InitVars has set it.
        Return m_Staff_job_idColumn
      End Get
    End Property
    Friend ReadOnly Property Staff_job_nameColumn() As System.Data.DataColumn
      Get
        Return m_Staff_job_nameColumn
      End Get
    End Property
    Friend ReadOnly Property Short_nameColumn() As System.Data.DataColumn
      Get
        Return m_Short_nameColumn
      End Get
    End Property
    Friend ReadOnly Property Display_flag1Column() As System.Data.DataColumn
      Get
        Return m_Display_flag1Column
      End Get
    End Property
    Friend ReadOnly Property Display_flag2Column() As System.Data.DataColumn
      Get
        Return m_Display_flag2Column
      End Get
    End Property
    Friend ReadOnly Property Display_flag3Column() As System.Data.DataColumn
      Get
        Return m_Display_flag3Column
      End Get
    End Property
    Friend ReadOnly Property Display_flag4Column() As System.Data.DataColumn
      Get
        Return m_Display_flag4Column
      End Get
    End Property
    Friend ReadOnly Property Display_flag5Column() As System.Data.DataColumn
      Get
        Return m_Display_flag5Column
      End Get
    End Property
    Friend ReadOnly Property Display_flag6Column() As System.Data.DataColumn
      Get
        Return m_Display_flag6Column
      End Get
    End Property
    Friend ReadOnly Property Display_flag7Column() As System.Data.DataColumn
      Get
        Return m_Display_flag7Column
      End Get
    End Property
    Friend ReadOnly Property Display_flag8Column() As System.Data.DataColumn
      Get
        Return m_Display_flag8Column
      End Get
    End Property
    Friend ReadOnly Property Display_flag9Column() As System.Data.DataColumn
      Get
        Return m_Display_flag9Column
      End Get
    End Property
    Friend ReadOnly Property Display_flag10Column() As System.Data.DataColumn
      Get
        Return m_Display_flag10Column
      End Get
    End Property
    Friend ReadOnly Property SeqColumn() As System.Data.DataColumn
      Get
        Return m_SeqColumn
      End Get
    End Property
    Friend ReadOnly Property Expire_dateColumn() As System.Data.DataColumn
      Get
        Return m_Expire_dateColumn
      End Get
    End Property
    Friend ReadOnly Property Base_idColumn() As System.Data.DataColumn
      Get
        Return m_Base_idColumn
      End Get
    End Property
    Friend ReadOnly Property Create_dateColumn() As System.Data.DataColumn
      Get
        Return m_Create_dateColumn
      End Get
    End Property
    Friend ReadOnly Property Create_user_idColumn() As System.Data.DataColumn
      Get
        Return m_Create_user_idColumn
      End Get
    End Property
    Friend ReadOnly Property Update_dateColumn() As System.Data.DataColumn
      Get
        Return m_Update_dateColumn
      End Get
    End Property
    Friend ReadOnly Property Update_user_idColumn() As System.Data.DataColumn
      Get
        Return m_Update_user_idColumn
      End Get
    End Property
    Friend ReadOnly Property Data_stateColumn() As System.Data.DataColumn
      Get
        Return m_Data_stateColumn
      End Get
    End Property
#End Region

#End Region

#Region "追加メソッド"

    '-----------------------------------------------------
    '  行を保持する処理
    Public Sub AddStaff_jobRow(ByVal row As Staff_jobRow)

      'メモリ上へstaffテーブルデータを追加
      Me.Rows.Add(row)

    End Sub

    ''' <summary>
    ''' Finds the row whose key equals staff_job_id and returns Nothing when no row matches.
    ''' </summary>
    Public Function FindByPrimaryKey(ByVal staff_job_id As Integer) As Staff_jobRow

      ' Rows.Find needs this table's PrimaryKey to be set to a single column, and InitClass sets
      ' none. With no PrimaryKey set, Find throws MissingPrimaryKeyException instead of returning
      ' Nothing.
      Return CType(Me.Rows.Find(New Object() {staff_job_id}), Staff_jobRow)

    End Function

#End Region

#Region "オペレーター"
    ''' <summary>
    ''' The enumerator yields rows typed as Object, in Rows order, so a For Each loop over the table
    ''' must cast each item to Staff_jobRow.
    ''' </summary>
    Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
      Return Me.Rows.GetEnumerator()
    End Function

    ''' <summary>
    ''' Returns a copy with the same columns and no rows.
    ''' </summary>
    Public Overrides Function Clone() As System.Data.DataTable
      Dim cln As Staff_jobTable = CType(MyBase.Clone, Staff_jobTable)
      ' Must follow MyBase.Clone, because the clone's columns exist only after it. This repoints
      ' the clone's fields to its columns.
      cln.InitVars()
      Return cln
    End Function

    ''' <summary>
    ''' The base Clone makes its new table through this method, so returning a Staff_jobTable here
    ''' is what lets the CType in Clone succeed.
    ''' </summary>
    Protected Overrides Function CreateInstance() As System.Data.DataTable
      Return New Staff_jobTable()
    End Function
#End Region

    '  ===========================================================================================
    '  Classの設定処理
    '  ===========================================================================================
    '  各列への、フィールドオブジェクトの設定を行う
    Friend Sub InitVars()
      'Staff_jobテーブル
      m_Staff_job_idColumn = Me.Columns("Staff_job_id")
      ' Columns(name) returns Nothing when no column has that name, so a renamed or missing column
      ' leaves its field Nothing rather than failing here.
      m_Staff_job_nameColumn = Me.Columns("Staff_job_name")
      m_Short_nameColumn = Me.Columns("Short_name")
      m_Display_flag1Column = Me.Columns("Display_flag1")
      m_Display_flag2Column = Me.Columns("Display_flag2")
      m_Display_flag3Column = Me.Columns("Display_flag3")
      m_Display_flag4Column = Me.Columns("Display_flag4")
      m_Display_flag5Column = Me.Columns("Display_flag5")
      m_Display_flag6Column = Me.Columns("Display_flag6")
      m_Display_flag7Column = Me.Columns("Display_flag7")
      m_Display_flag8Column = Me.Columns("Display_flag8")
      m_Display_flag9Column = Me.Columns("Display_flag9")
      m_Display_flag10Column = Me.Columns("Display_flag10")
      m_SeqColumn = Me.Columns("Seq")
      m_Expire_dateColumn = Me.Columns("Expire_date")
      m_Base_idColumn = Me.Columns("Base_id")
      m_Create_dateColumn = Me.Columns("Create_date")
      m_Create_user_idColumn = Me.Columns("Create_user_id")
      m_Update_dateColumn = Me.Columns("Update_date")
      m_Update_user_idColumn = Me.Columns("Update_user_id")
      m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    '  ===========================================================================================
    '  クラス全体の設定を、配置する
    Friend Sub InitClass()

      'Staff_jobテーブル
      m_Staff_job_idColumn = New System.Data.DataColumn("Staff_job_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
      ' Adding columns in this order sets their ordinals, so Staff_job_id is ordinal 0 and
      ' Data_state is 20. ItemArray positions, including the one-element array in AddStaff_jobRow,
      ' follow this order.
      Me.Columns.Add(m_Staff_job_idColumn)
      ' Staff_job_id, Short_name, Seq and the four create and update columns are the non-null
      ' columns in this table.
      m_Staff_job_idColumn.AllowDBNull = False
      m_Staff_job_idColumn.Caption = "Staff_job_id"

      m_Staff_job_nameColumn = New System.Data.DataColumn("Staff_job_name", GetType(String), Nothing, System.Data.MappingType.Element)
      Me.Columns.Add(m_Staff_job_nameColumn)
      m_Staff_job_nameColumn.AllowDBNull = True
      m_Staff_job_nameColumn.Caption = "Staff_job_name"

      ' Short_name must hold a value even though Staff_job_name may be null.
      m_Short_nameColumn = New System.Data.DataColumn("Short_name", GetType(String), Nothing, System.Data.MappingType.Element)
      Me.Columns.Add(m_Short_nameColumn)
      m_Short_nameColumn.AllowDBNull = False
      m_Short_nameColumn.Caption = "Short_name"

      ' All ten display flags are nullable Booleans, so a flag can read True, False or DBNull.
      m_Display_flag1Column = New System.Data.DataColumn("Display_flag1", GetType(Boolean), Nothing, System.Data.MappingType.Element)
      Me.Columns.Add(m_Display_flag1Column)
      m_Display_flag1Column.AllowDBNull = True
      m_Display_flag1Column.Caption = "Display_flag1"

      m_Display_flag2Column = New System.Data.DataColumn("Display_flag2", GetType(Boolean), Nothing, System.Data.MappingType.Element)
      Me.Columns.Add(m_Display_flag2Column)
      m_Display_flag2Column.AllowDBNull = True
      m_Display_flag2Column.Caption = "Display_flag2"

      m_Display_flag3Column = New System.Data.DataColumn("Display_flag3", GetType(Boolean), Nothing, System.Data.MappingType.Element)
      Me.Columns.Add(m_Display_flag3Column)
      m_Display_flag3Column.AllowDBNull = True
      m_Display_flag3Column.Caption = "Display_flag3"

      m_Display_flag4Column = New System.Data.DataColumn("Display_flag4", GetType(Boolean), Nothing, System.Data.MappingType.Element)
      Me.Columns.Add(m_Display_flag4Column)
      m_Display_flag4Column.AllowDBNull = True
      m_Display_flag4Column.Caption = "Display_flag4"

      m_Display_flag5Column = New System.Data.DataColumn("Display_flag5", GetType(Boolean), Nothing, System.Data.MappingType.Element)
      Me.Columns.Add(m_Display_flag5Column)
      m_Display_flag5Column.AllowDBNull = True
      m_Display_flag5Column.Caption = "Display_flag5"

      m_Display_flag6Column = New System.Data.DataColumn("Display_flag6", GetType(Boolean), Nothing, System.Data.MappingType.Element)
      Me.Columns.Add(m_Display_flag6Column)
      m_Display_flag6Column.AllowDBNull = True
      m_Display_flag6Column.Caption = "Display_flag6"

      m_Display_flag7Column = New System.Data.DataColumn("Display_flag7", GetType(Boolean), Nothing, System.Data.MappingType.Element)
      Me.Columns.Add(m_Display_flag7Column)
      m_Display_flag7Column.AllowDBNull = True
      m_Display_flag7Column.Caption = "Display_flag7"

      m_Display_flag8Column = New System.Data.DataColumn("Display_flag8", GetType(Boolean), Nothing, System.Data.MappingType.Element)
      Me.Columns.Add(m_Display_flag8Column)
      m_Display_flag8Column.AllowDBNull = True
      m_Display_flag8Column.Caption = "Display_flag8"

      m_Display_flag9Column = New System.Data.DataColumn("Display_flag9", GetType(Boolean), Nothing, System.Data.MappingType.Element)
      Me.Columns.Add(m_Display_flag9Column)
      m_Display_flag9Column.AllowDBNull = True
      m_Display_flag9Column.Caption = "Display_flag9"

      m_Display_flag10Column = New System.Data.DataColumn("Display_flag10", GetType(Boolean), Nothing, System.Data.MappingType.Element)
      Me.Columns.Add(m_Display_flag10Column)
      m_Display_flag10Column.AllowDBNull = True
      m_Display_flag10Column.Caption = "Display_flag10"

      ' Seq is a required Integer, unlike the nullable Base_id and Expire_date that follow it.
      m_SeqColumn = New System.Data.DataColumn("Seq", GetType(Integer), Nothing, System.Data.MappingType.Element)
      Me.Columns.Add(m_SeqColumn)
      m_SeqColumn.AllowDBNull = False
      m_SeqColumn.Caption = "Seq"

      m_Expire_dateColumn = New System.Data.DataColumn("Expire_date", GetType(DateTime), Nothing, System.Data.MappingType.Element)
      Me.Columns.Add(m_Expire_dateColumn)
      m_Expire_dateColumn.AllowDBNull = True
      m_Expire_dateColumn.Caption = "Expire_date"

      m_Base_idColumn = New System.Data.DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
      Me.Columns.Add(m_Base_idColumn)
      m_Base_idColumn.AllowDBNull = True
      m_Base_idColumn.Caption = "Base_id"

      ' The create and update date and user columns are all required, so any new row must fill all
      ' four before it is added.
      m_Create_dateColumn = New System.Data.DataColumn("Create_date", GetType(DateTime), Nothing, System.Data.MappingType.Element)
      Me.Columns.Add(m_Create_dateColumn)
      m_Create_dateColumn.AllowDBNull = False
      m_Create_dateColumn.Caption = "Create_date"

      m_Create_user_idColumn = New System.Data.DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
      Me.Columns.Add(m_Create_user_idColumn)
      m_Create_user_idColumn.AllowDBNull = False
      m_Create_user_idColumn.Caption = "Create_user_id"

      m_Update_dateColumn = New System.Data.DataColumn("Update_date", GetType(DateTime), Nothing, System.Data.MappingType.Element)
      Me.Columns.Add(m_Update_dateColumn)
      m_Update_dateColumn.AllowDBNull = False
      m_Update_dateColumn.Caption = "Update_date"

      m_Update_user_idColumn = New System.Data.DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
      Me.Columns.Add(m_Update_user_idColumn)
      m_Update_user_idColumn.AllowDBNull = False
      m_Update_user_idColumn.Caption = "Update_user_id"

      ' The column type is the DataState enum, so values stored here are kept as that enum type.
      m_Data_stateColumn = New System.Data.DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
      Me.Columns.Add(m_Data_stateColumn)
      m_Data_stateColumn.AllowDBNull = False
      m_Data_stateColumn.Caption = "Data_state"

    End Sub

#Region "新規行挿入"
    ''' <summary>
    ''' The returned row is detached: it belongs to this table's schema but is not in Rows until
    ''' AddStaff_jobRow(row) adds it.
    ''' </summary>
    Public Function NewStaff_jobRow() As Staff_jobRow

      'テーブルに所属するデフォルト行をひながた生成するためにメソッドを呼ぶ。
      Return CType(Me.NewRow, Staff_jobRow)

    End Function

    '-----------------------------------------------------
    '  行データを生成するためのひなた（RowTemplate）。
    Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
      'builder: データ値を変更したり、データセット内のいずれかの関連テーブルを検索したりするための、新しいDataRowの生成に必要な機能。
      '         構造を満足する行に参照する為のポインタオブジェクト型
      Return New Staff_jobRow(builder)
    End Function

    '-----------------------------------------------------
    '  表が属する行のデフォルトのデータ型を返す。
    Protected Overrides Function GetRowType() As System.Type
      ' The base class uses this type when it builds row arrays for this table, so those arrays
      ' hold Staff_jobRow elements.
      Return GetType(Staff_jobRow)
    End Function

    '-----------------------------------------------------
    '  表内に DataRow が変更されたときに生成される
    Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
      ' This and the next three overrides only forward to the base class. The base call is what
      ' raises the matching RowChanged, RowChanging, RowDeleted or RowDeleting event, so dropping
      ' it would silence those events.
      MyBase.OnRowChanged(e)
    End Sub

    '-----------------------------------------------------
    '  表内の DataRow が変更されようとしているときに生成される。
    Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
      MyBase.OnRowChanging(e)
    End Sub

    '-----------------------------------------------------
    '  表内の DataRow が削除されたときに生成される。
    Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
      MyBase.OnRowDeleted(e)
    End Sub

    '-----------------------------------------------------
    '  表内の DataRow が削除されようとしているときに生成される。
    Protected Overrides Sub OnRowDeleting(ByVal e As System.Data.DataRowChangeEventArgs)
      MyBase.OnRowDeleting(e)
    End Sub

    ''' <summary>
    ''' Rows.Remove takes the row out of the table at once instead of marking it Deleted the way
    ''' Delete does, so no deletion stays recorded in the table's changes. It throws if the row is
    ''' not in this table.
    ''' </summary>
    Public Sub RemoveStaff_jobRow(ByVal row As Staff_jobRow)
      '引数に指定した行をテーブルから削除する。
      Me.Rows.Remove(row)
    End Sub


    ''' <summary>
    ''' Creates, fills and adds a row in one call and returns the attached row.
    ''' </summary>
    Public Function AddStaff_jobRow() As Staff_jobRow
      Dim rowStaff_jobRow As Staff_jobRow = CType(Me.NewRow, Staff_jobRow)
      ' Assigning a one-element ItemArray sets only ordinal 0, Staff_job_id, to 0. Every other
      ' column keeps the value it had from NewRow.
      rowStaff_jobRow.ItemArray = New Object() {0}
      Me.Rows.Add(rowStaff_jobRow)
      Return rowStaff_jobRow
    End Function
#End Region

  End Class
End Namespace
