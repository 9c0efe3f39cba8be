' Typed DataTable holding Toyokeiro codes and names, Toyokeiro_daibunrui codes and names, a base
' ID, create and update stamps and a data-state enum, and handing out ToyokeiroRow objects instead
' of plain DataRow. The parameterless constructor builds the ten columns through InitClass, which
' also stores each column in the private field that its Friend property returns. When the table is
' copied, Clone lets the base class build a fresh instance through CreateInstance, then calls
' InitVars to re-read those fields by column name. Rows are created through NewRow, which calls
' NewRowFromBuilder, so every row this table makes casts to ToyokeiroRow.
Option Explicit On
Option Strict On

Namespace Schema
''' <summary>
'''東洋経路マスタテーブル
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class ToyokeiroTable
    Inherits DataTable
    Implements System.Collections.IEnumerable

#Region "コンストラクタ"

    ''' <summary>コンストラクタ</summary>
    Friend Sub New()
        ' The table name is fixed to the class name, and InitClass must run here so the column
        ' fields are set before any row is built.
        MyBase.New("ToyokeiroTable")
        Me.InitClass()
    End Sub

    ''' <summary>コンストラクタ(テーブル指定)</summary>
    Friend Sub New(ByVal table As DataTable)
        ' Copies table-level settings from an existing table without running InitClass, so no
        ' columns are added and every column field stays Nothing until InitVars runs. The source
        ' table must belong to a DataSet, because that DataSet's settings are read for the
        ' comparisons below.
        MyBase.New(table.TableName)
        ' CaseSensitive, Locale and Namespace are copied only where the source differs from its
        ' DataSet, and are otherwise left at their defaults. Locale is compared by culture name,
        ' so "ja-JP" against "ja-JP" copies nothing.
        If table.CaseSensitive <> table.DataSet.CaseSensitive Then
            Me.CaseSensitive = table.CaseSensitive
        End If
        If table.Locale.ToString <> table.DataSet.Locale.ToString Then
            Me.Locale = table.Locale
        End If
        If table.Namespace <> table.DataSet.Namespace Then
            Me.Namespace = table.Namespace
        End If
        ' These three settings are copied whatever their values.
        Me.Prefix = table.Prefix
        Me.MinimumCapacity = table.MinimumCapacity
        Me.DisplayExpression = table.DisplayExpression
    End Sub

#End Region

#Region "プロパティ"

    ''' <summary>レコード数を返す</summary>
    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Count() As Integer
        Get
            ' Returns Rows.Count, which includes rows marked Deleted that have not yet been
            ' accepted, so it can exceed the number of live rows.
            Return Me.Rows.Count
        End Get
    End Property

    ''' <summary>行イテレータ</summary>
    Default Public ReadOnly Property Item(ByVal index As Integer) As ToyokeiroRow
        Get
            ' The cast holds for rows created by this table through NewRowFromBuilder. An index
            ' outside 0 to Count - 1 throws from the Rows collection.
            Return DirectCast(Me.Rows(index), ToyokeiroRow)
        End Get
    End Property

    ''' <summary>項目:東洋経路コード</summary>
    Friend ReadOnly Property Toyokeiro_codeColumn() As DataColumn
        Get
            Return m_Toyokeiro_codeColumn
        End Get
    End Property
    ''' <summary>
    ''' Set by InitClass on construction and reset by InitVars after cloning. In a table built with
    ''' the DataTable constructor it stays Nothing until InitVars runs, as do the other column
    ''' fields below.
    ''' </summary>
    Private m_Toyokeiro_codeColumn As DataColumn

    ''' <summary>項目:東洋経路名</summary>
    Friend ReadOnly Property Toyokeiro_meiColumn() As DataColumn
        Get
            Return m_Toyokeiro_meiColumn
        End Get
    End Property
    Private m_Toyokeiro_meiColumn As DataColumn

    ''' <summary>項目:東洋経路大分類コード</summary>
    Friend ReadOnly Property Toyokeiro_daibunrui_codeColumn() As DataColumn
        Get
            Return m_Toyokeiro_daibunrui_codeColumn
        End Get
    End Property
    Private m_Toyokeiro_daibunrui_codeColumn As DataColumn

    ''' <summary>項目:東洋経路大分類名</summary>
    Friend ReadOnly Property Toyokeiro_daibunrui_meiColumn() As DataColumn
        Get
            Return m_Toyokeiro_daibunrui_meiColumn
        End Get
    End Property
    Private m_Toyokeiro_daibunrui_meiColumn As DataColumn

    ''' <summary>項目:拠点ID</summary>
    Friend ReadOnly Property Base_idColumn() As DataColumn
        Get
            Return m_Base_idColumn
        End Get
    End Property
    Private m_Base_idColumn As DataColumn

    ''' <summary>項目:登録日時</summary>
    Friend ReadOnly Property Create_dateColumn() As DataColumn
        Get
            Return m_Create_dateColumn
        End Get
    End Property
    Private m_Create_dateColumn As DataColumn

    ''' <summary>項目:登録者ID</summary>
    Friend ReadOnly Property Create_user_idColumn() As DataColumn
        Get
            Return m_Create_user_idColumn
        End Get
    End Property
    Private m_Create_user_idColumn As DataColumn

    ''' <summary>項目:更新日時</summary>
    Friend ReadOnly Property Update_dateColumn() As DataColumn
        Get
            Return m_Update_dateColumn
        End Get
    End Property
    Private m_Update_dateColumn As DataColumn

    ''' <summary>項目:更新者ID</summary>
    Friend ReadOnly Property Update_user_idColumn() As DataColumn
        Get
            Return m_Update_user_idColumn
        End Get
    End Property
    Private m_Update_user_idColumn As DataColumn

    ''' <summary>項目:データ状態</summary>
    Friend ReadOnly Property Data_stateColumn() As DataColumn
        Get
            Return m_Data_stateColumn
        End Get
    End Property
    Private m_Data_stateColumn As DataColumn

#End Region

#Region " Methods "
    ''' <summary>行追加</summary>
    Public Sub AddToyokeiroRow(ByVal row As ToyokeiroRow)
        ' The row must be detached and must come from this table. Adding it enforces the
        ' AllowDBNull rules from InitClass, so Toyokeiro_code, the four create and update columns
        ' and Data_state need values first.
        Me.Rows.Add(row)
    End Sub

    ''' <summary>項目:PKで行検索</summary>
    Public Function FindByPrimaryKey() As ToyokeiroRow
        Return DirectCast(Me.Rows.Find(New Object() {}), ToyokeiroRow)
    End Function

    ''' <summary>列挙子取得</summary>
    Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        ' Walks the underlying Rows collection, so items come back as Object and need a cast to
        ' ToyokeiroRow.
        Return Me.Rows.GetEnumerator
    End Function

    ''' <summary>テーブル複製</summary>
    Public Overrides Function Clone() As DataTable
        ' After the base copy, InitVars binds the copy's column fields by name to the columns in
        ' the copy's own collection.
        Dim cln As ToyokeiroTable = DirectCast(MyBase.Clone, ToyokeiroTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>テーブル生成</summary>
    Protected Overrides Function CreateInstance() As DataTable
        ' Returns this table type rather than a plain DataTable, so the cast in Clone succeeds.
        ' The new instance also runs InitClass through the parameterless constructor.
        Return New ToyokeiroTable
    End Function

    ''' <summary>カラム設定</summary>
    Friend Sub InitVars()
        ' Each column is looked up by name; a name missing from Columns yields Nothing, which
        ' leaves that field empty without raising an error.
        m_Toyokeiro_codeColumn = MyBase.Columns("Toyokeiro_code")
        m_Toyokeiro_meiColumn = MyBase.Columns("Toyokeiro_mei")
        m_Toyokeiro_daibunrui_codeColumn = MyBase.Columns("Toyokeiro_daibunrui_code")
        m_Toyokeiro_daibunrui_meiColumn = MyBase.Columns("Toyokeiro_daibunrui_mei")
        m_Base_idColumn = MyBase.Columns("Base_id")
        m_Create_dateColumn = MyBase.Columns("Create_date")
        m_Create_user_idColumn = MyBase.Columns("Create_user_id")
        m_Update_dateColumn = MyBase.Columns("Update_date")
        m_Update_user_idColumn = MyBase.Columns("Update_user_id")
        m_Data_stateColumn = MyBase.Columns("Data_state")
    End Sub

    ''' <summary>カラムスキーマ</summary>
    Friend Sub InitClass()
        'Toyokeiro_code
        m_Toyokeiro_codeColumn = New DataColumn("Toyokeiro_code", GetType(String), Nothing, System.Data.MappingType.Element)
        ' Columns are added in this order, and the order fixes their ItemArray positions:
        ' Toyokeiro_code is index 0 and Data_state is index 9.
        MyBase.Columns.Add(m_Toyokeiro_codeColumn)
        m_Toyokeiro_codeColumn.AllowDBNull = False
        m_Toyokeiro_codeColumn.Caption = "Toyokeiro_code"

        'Toyokeiro_mei
        m_Toyokeiro_meiColumn = New DataColumn("Toyokeiro_mei", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Toyokeiro_meiColumn)
        m_Toyokeiro_meiColumn.AllowDBNull = True
        m_Toyokeiro_meiColumn.Caption = "Toyokeiro_mei"

        'Toyokeiro_daibunrui_code
        m_Toyokeiro_daibunrui_codeColumn = New DataColumn("Toyokeiro_daibunrui_code", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Toyokeiro_daibunrui_codeColumn)
        m_Toyokeiro_daibunrui_codeColumn.AllowDBNull = True
        m_Toyokeiro_daibunrui_codeColumn.Caption = "Toyokeiro_daibunrui_code"

        'Toyokeiro_daibunrui_mei
        m_Toyokeiro_daibunrui_meiColumn = New DataColumn("Toyokeiro_daibunrui_mei", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Toyokeiro_daibunrui_meiColumn)
        m_Toyokeiro_daibunrui_meiColumn.AllowDBNull = True
        m_Toyokeiro_daibunrui_meiColumn.Caption = "Toyokeiro_daibunrui_mei"

        'Base_id
        m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Base_idColumn)
        m_Base_idColumn.AllowDBNull = True
        m_Base_idColumn.Caption = "Base_id"

        'Create_date
        m_Create_dateColumn = New DataColumn("Create_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Create_dateColumn)
        ' From Create_date through Data_state every column rejects DBNull, so all five need values
        ' before a row can be added.
        m_Create_dateColumn.AllowDBNull = False
        m_Create_dateColumn.Caption = "Create_date"

        'Create_user_id
        m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Create_user_idColumn)
        m_Create_user_idColumn.AllowDBNull = False
        m_Create_user_idColumn.Caption = "Create_user_id"

        'Update_date
        m_Update_dateColumn = New DataColumn("Update_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Update_dateColumn)
        m_Update_dateColumn.AllowDBNull = False
        m_Update_dateColumn.Caption = "Update_date"

        'Update_user_id
        m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Update_user_idColumn)
        m_Update_user_idColumn.AllowDBNull = False
        m_Update_user_idColumn.Caption = "Update_user_id"

        'Data_state
        m_Data_stateColumn = New DataColumn("Data_state", GetType(Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        ' The column's DataType is the DataState enum rather than an Integer, so values read from
        ' it come back as that enum.
        MyBase.Columns.Add(m_Data_stateColumn)
        m_Data_stateColumn.AllowDBNull = False
        m_Data_stateColumn.Caption = "Data_state"

    End Sub

    ''' <summary>行新規生成</summary>
    Public Function NewToyokeiroRow() As ToyokeiroRow
        ' NewRow goes through NewRowFromBuilder below, so the cast holds. The row comes back
        ' detached and is not in Rows until it is added.
        Return DirectCast(Me.NewRow, ToyokeiroRow)
    End Function

    ''' <summary>行新規生成</summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        ' The base NewRow calls this hook for each row it builds, which is what makes every row of
        ' this table a ToyokeiroRow.
        Return New ToyokeiroRow(builder)
    End Function

    ''' <summary>行の型取得</summary>
    Protected Overrides Function GetRowType() As System.Type
        ' Tells the base class which row type to use when it builds typed row arrays.
        Return GetType(ToyokeiroRow)
    End Function

    ''' <summary>行更新後イベント</summary>
    Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
        ' These four overrides only forward to the base class, which raises the matching
        ' RowChanged, RowChanging, RowDeleted or RowDeleting event. Dropping a base call would
        ' silence that event.
        MyBase.OnRowChanged(e)
    End Sub

    ''' <summary>行更新中イベント</summary>
    Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
        MyBase.OnRowChanging(e)
    End Sub

    ''' <summary>行削除(削除フラグON)後イベント</summary>
    Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
        MyBase.OnRowDeleted(e)
    End Sub

    ''' <summary>行削除(削除フラグON)中イベント</summary>
    Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
        MyBase.OnRowDeleting(e)
    End Sub

    ''' <summary>行削除</summary>
    Public Sub RemoveToyokeiroRow(ByVal row As ToyokeiroRow)
        ' Rows.Remove takes the row out of the collection at once, with the same effect as Delete
        ' followed by AcceptChanges, so no Deleted row is left for change tracking.
        Me.Rows.Remove(row)
    End Sub

    ''' <summary>キー項目データ以外を初期化して、行を追加.</summary>
    Public Function AddToyokeiroRow() As ToyokeiroRow
        Dim rowToyokeiroRow As ToyokeiroRow = DirectCast(Me.NewRow, ToyokeiroRow)
        ' The one-element array writes 0 only to position 0, which is Toyokeiro_code; the other
        ' columns keep the values NewRow gave them.
        Dim columnValuesArray() As Object = New Object() {0}
        rowToyokeiroRow.ItemArray = columnValuesArray
        ' The row is added with only its first column set, so the AllowDBNull checks apply to
        ' everything else. The same row is returned so the caller can keep filling it.
        Me.Rows.Add(rowToyokeiroRow)
        Return rowToyokeiroRow
    End Function

#End Region

End Class

End Namespace
