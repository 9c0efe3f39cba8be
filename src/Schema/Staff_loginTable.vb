' Holds Staff_login data in memory as a DataTable whose rows are built as Staff_loginRow objects.
' The parameterless constructor names the table and runs InitClass, which adds 10 typed columns
' and stores each one in a field. InitVars repoints those fields by name after Clone. New rows
' come from NewRow through NewRowFromBuilder, and the remaining members are thin wrappers over
' Rows plus row event overrides that only call the base class.
Namespace Schema
  ''' <summary>
  ''' Typed table of Staff_loginRow rows. The column fields belong to each instance, set by its
  ''' own InitClass or InitVars call.
  ''' </summary>
  <System.Diagnostics.DebuggerStepThrough()> _
  Public Class Staff_loginTable
    Inherits System.Data.DataTable
    Implements System.Collections.IEnumerable

    '  テーブルの項目に対するフィールド
    Private m_Staff_login_idColumn As System.Data.DataColumn
    ''' <summary>
    ''' Every column property reads one of these fields, so each field has to point at a column of
    ''' this same instance.
    ''' </summary>
    Private m_Staff_idColumn As System.Data.DataColumn
    Private m_Server_info_idColumn As System.Data.DataColumn
    Private m_Use_flagColumn As System.Data.DataColumn
    Private m_Base_idColumn As System.Data.DataColumn
    Private m_Create_dateColumn As System.Data.DataColumn
    Private m_Create_user_idColumn As System.Data.DataColumn
    Private m_Update_dateColumn As System.Data.DataColumn
    Private m_Update_user_idColumn As System.Data.DataColumn
    Private m_Data_stateColumn As System.Data.DataColumn
    '  ===========================================================================================
    '  Friend Staff_loginTable Class 様式部
    Friend Sub New()

      ' Every table made through this constructor or CreateInstance is named "Staff_loginTable".
      MyBase.New("Staff_loginTable")
      'Call Classの初期設定
      Call InitClass()

    End Sub

    ''' <summary>
    ''' Copies table-level settings but adds no columns, so the column fields stay Nothing until
    ''' InitVars runs on a table that has them. The table passed in must belong to a DataSet.
    ''' </summary>
    Friend Sub New(ByVal table As System.Data.DataTable)
      'おそらく、DataSetのTableNameがここに入る
      MyBase.New(table.TableName)

      'DataSet全体と同期取り
      If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then Me.CaseSensitive = table.CaseSensitive
      ' Cultures with the same name count as equal here, so Locale is left unchanged.
      If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then Me.Locale = table.Locale
      If (table.Namespace <> table.DataSet.Namespace) Then Me.Namespace = table.Namespace

      'TableのPrefix関連
      Me.Prefix = table.Prefix
      Me.MinimumCapacity = table.MinimumCapacity

      Me.DisplayExpression = table.DisplayExpression
    End Sub

#Region "プロパティー"
    '-----------------------------------------------------
    '  件数を取得するプロパティー
    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Count() As Integer
      Get
        ' Rows marked Deleted but not yet removed by AcceptChanges are still counted.
        Return Me.Rows.Count
      End Get
    End Property

    '-----------------------------------------------------
    '  Indexからの取得により、Rowの取得を行う
    Default Public ReadOnly Property Item(ByVal index As Integer) As Staff_loginRow
      Get
        ' An index outside 0 to Count - 1 throws. The cast holds for rows made by this table's
        ' NewRow.
        Return CType(Me.Rows(index), Staff_loginRow)
      End Get
    End Property

#Region "テーブルの項目情報へのプロパティー"

    ''' <summary>
    ''' Friend access limits these to this assembly. Each returns Nothing until InitClass or
    ''' InitVars has set its field.
    ''' </summary>
    Friend ReadOnly Property Staff_login_idColumn() As System.Data.DataColumn
      Get
        Return m_Staff_login_idColumn
      End Get
    End Property
    Friend ReadOnly Property Staff_idColumn() As System.Data.DataColumn
      Get
        Return m_Staff_idColumn
      End Get
    End Property
    Friend ReadOnly Property Server_info_idColumn() As System.Data.DataColumn
      Get
        Return m_Server_info_idColumn
      End Get
    End Property
    Friend ReadOnly Property Use_flagColumn() As System.Data.DataColumn
      Get
        Return m_Use_flagColumn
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
    Public Sub AddStaff_loginRow(ByVal row As Staff_loginRow)

      'メモリ上へstaffテーブルデータを追加
      Me.Rows.Add(row)

    End Sub

    ''' <summary>
    ''' Returns Nothing when no row has this key.
    ''' </summary>
    Public Function FindByPrimaryKey(ByVal staff_login_id As Integer) As Staff_loginRow

      ' Rows.Find throws MissingPrimaryKeyException unless PrimaryKey is set, and InitClass sets
      ' none.
      Return CType(Me.Rows.Find(New Object() {staff_login_id}), Staff_loginRow)

    End Function
#End Region

#Region "オペレーター"
    ''' <summary>
    ''' Items come back typed as Object and must be cast to Staff_loginRow.
    ''' </summary>
    Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator

      Return Me.Rows.GetEnumerator()

    End Function

    ''' <summary>
    ''' The copy has the same columns and no rows.
    ''' </summary>
    Public Overrides Function Clone() As System.Data.DataTable

      Dim cln As Staff_loginTable = CType(MyBase.Clone, Staff_loginTable)
      ' Runs after MyBase.Clone so the clone's columns exist. It repoints the clone's fields.
      cln.InitVars()
      Return cln

    End Function

    ''' <summary>
    ''' Returning this subclass is what lets the CType in Clone succeed.
    ''' </summary>
    Protected Overrides Function CreateInstance() As System.Data.DataTable

      Return New Staff_loginTable()

    End Function
#End Region

    '  各列への、フィールドオブジェクトの設定を行う
    Friend Sub InitVars()
      'Staff_loginテーブル
      m_Staff_login_idColumn = Me.Columns("Staff_login_id")
      ' A name with no matching column leaves its field Nothing.
      m_Staff_idColumn = Me.Columns("Staff_id")
      m_Server_info_idColumn = Me.Columns("Server_info_id")
      m_Use_flagColumn = Me.Columns("Use_flag")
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

      'Staff_loginテーブル
      m_Staff_login_idColumn = New System.Data.DataColumn("Staff_login_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
      ' The add order fixes the ordinals: Staff_login_id is 0 and Data_state is 9.
      Me.Columns.Add(m_Staff_login_idColumn)
      m_Staff_login_idColumn.AllowDBNull = False
      m_Staff_login_idColumn.Caption = "Staff_login_id"

      ' Staff_id, Server_info_id, Use_flag and Base_id may be null, while the key and the four
      ' create and update columns may not.
      m_Staff_idColumn = New System.Data.DataColumn("Staff_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
      Me.Columns.Add(m_Staff_idColumn)
      m_Staff_idColumn.AllowDBNull = True
      m_Staff_idColumn.Caption = "Staff_id"

      m_Server_info_idColumn = New System.Data.DataColumn("Server_info_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
      Me.Columns.Add(m_Server_info_idColumn)
      m_Server_info_idColumn.AllowDBNull = True
      m_Server_info_idColumn.Caption = "Server_info_id"

      ' Use_flag is a nullable Boolean, so it reads True, False or DBNull.
      m_Use_flagColumn = New System.Data.DataColumn("Use_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
      Me.Columns.Add(m_Use_flagColumn)
      m_Use_flagColumn.AllowDBNull = True
      m_Use_flagColumn.Caption = "Use_flag"

      m_Base_idColumn = New System.Data.DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
      Me.Columns.Add(m_Base_idColumn)
      m_Base_idColumn.AllowDBNull = True
      m_Base_idColumn.Caption = "Base_id"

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

      ' Values in this column are kept as the DataState enum.
      m_Data_stateColumn = New System.Data.DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
      Me.Columns.Add(m_Data_stateColumn)
      m_Data_stateColumn.AllowDBNull = False
      m_Data_stateColumn.Caption = "Data_state"

    End Sub

#Region "新規行挿入"
    ''' <summary>
    ''' The row returned here is detached until AddStaff_loginRow(row) adds it.
    ''' </summary>
    Public Function NewStaff_loginRow() As Staff_loginRow

      'テーブルに所属するデフォルト行をひながた生成するためにメソッドを呼ぶ。
      Return CType(Me.NewRow, Staff_loginRow)

    End Function

    '-----------------------------------------------------
    '  行データを生成するためのひなた（RowTemplate）。
    Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
      'builder: データ値を変更したり、データセット内のいずれかの関連テーブルを検索したりするための、新しいDataRowの生成に必要な機能。
      '         構造を満足する行に参照する為のポインタオブジェクト型
      Return New Staff_loginRow(builder)
    End Function

    '-----------------------------------------------------
    '  表が属する行のデフォルトのデータ型を返す。
    Protected Overrides Function GetRowType() As System.Type
      ' The base class uses this type to build row arrays holding Staff_loginRow elements.
      Return GetType(Staff_loginRow)
    End Function

    '-----------------------------------------------------
    '  表内に DataRow が変更されたときに生成される
    Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
      ' This and the next three overrides only forward to the base class, whose call raises the
      ' matching row event.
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
    ''' Removes the row at once instead of marking it Deleted, and throws if the row is not in this
    ''' table.
    ''' </summary>
    Public Sub RemoveStaff_loginRow(ByVal row As Staff_loginRow)
      '引数に指定した行をテーブルから削除する。
      Me.Rows.Remove(row)
    End Sub


    Public Function AddStaff_loginRow() As Staff_loginRow
      Dim rowStaff_loginRow As Staff_loginRow = CType(Me.NewRow, Staff_loginRow)
      ' Only ordinal 0, Staff_login_id, is set to 0; the other columns keep the values they had
      ' from NewRow.
      rowStaff_loginRow.ItemArray = New Object() {0}
      Me.Rows.Add(rowStaff_loginRow)
      Return rowStaff_loginRow
    End Function
#End Region

  End Class
End Namespace
