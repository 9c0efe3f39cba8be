' Typed DataTable for treatment categories, with an Integer ID, a required name, a required Seq
' number, an optional Expire_date, a base ID, create and update stamps and a data-state enum.
' InitClass builds those ten columns and fills the private fields that the Friend column
' properties return, and InitVars fetches the same fields again by name after Clone. NewRow
' produces Treatment_categoryRow objects through NewRowFromBuilder. The indexer, the add and
' remove helpers and FindByPrimaryKey all cast to that type.
Option Explicit On
Option Strict On

Namespace Schema
''' <summary>
'''施術分類テーブル
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Treatment_categoryTable
    Inherits DataTable
    Implements System.Collections.IEnumerable

#Region "コンストラクタ"

    ''' <summary>コンストラクタ</summary>
    Friend Sub New()
        ' InitClass has to run in this constructor, because every column property reads a field
        ' that only InitClass or InitVars assigns.
        MyBase.New("Treatment_categoryTable")
        Me.InitClass()
    End Sub

    ''' <summary>コンストラクタ(テーブル指定)</summary>
    Friend Sub New(ByVal table As DataTable)
        ' Builds an empty shell that carries another table's settings but has no columns, since
        ' InitClass is not called. Reading table.DataSet means the source table must sit inside a
        ' DataSet.
        MyBase.New(table.TableName)
        ' A setting is copied only where the source table departs from its DataSet. Locale is
        ' matched by culture name string, so two tables that both report "en-US" copy nothing.
        If table.CaseSensitive <> table.DataSet.CaseSensitive Then
            Me.CaseSensitive = table.CaseSensitive
        End If
        If table.Locale.ToString <> table.DataSet.Locale.ToString Then
            Me.Locale = table.Locale
        End If
        If table.Namespace <> table.DataSet.Namespace Then
            Me.Namespace = table.Namespace
        End If
        ' Prefix, MinimumCapacity and DisplayExpression are copied unconditionally.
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
            ' Rows.Count also counts rows that are marked Deleted but not yet accepted.
            Return Me.Rows.Count
        End Get
    End Property

    ''' <summary>行イテレータ</summary>
    Default Public ReadOnly Property Item(ByVal index As Integer) As Treatment_categoryRow
        Get
            ' Rows made by this table are Treatment_categoryRow, so the cast succeeds. An index
            ' below 0 or at Count or above throws.
            Return DirectCast(Me.Rows(index), Treatment_categoryRow)
        End Get
    End Property

    ''' <summary>項目:施術分類ID</summary>
    Friend ReadOnly Property Treatment_category_idColumn() As DataColumn
        Get
            Return m_Treatment_category_idColumn
        End Get
    End Property
    ''' <summary>
    ''' Assigned by InitClass, or by InitVars on a clone, like every column field below it; until
    ''' then the property returns Nothing.
    ''' </summary>
    Private m_Treatment_category_idColumn As DataColumn

    ''' <summary>項目:施術分類名</summary>
    Friend ReadOnly Property Treatment_category_nameColumn() As DataColumn
        Get
            Return m_Treatment_category_nameColumn
        End Get
    End Property
    Private m_Treatment_category_nameColumn As DataColumn

    ''' <summary>項目:定番順</summary>
    Friend ReadOnly Property SeqColumn() As DataColumn
        Get
            Return m_SeqColumn
        End Get
    End Property
    Private m_SeqColumn As DataColumn

    ''' <summary>項目:有効期限</summary>
    Friend ReadOnly Property Expire_dateColumn() As DataColumn
        Get
            Return m_Expire_dateColumn
        End Get
    End Property
    Private m_Expire_dateColumn As DataColumn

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
    Public Sub AddTreatment_categoryRow(ByVal row As Treatment_categoryRow)
        ' Expects a detached row from NewTreatment_categoryRow. Treatment_category_id,
        ' Treatment_category_name, Seq, the four create and update columns and Data_state reject
        ' DBNull when the row is added.
        Me.Rows.Add(row)
    End Sub

    ''' <summary>項目:PKで行検索</summary>
    Public Function FindByPrimaryKey(ByVal treatment_category_id As Integer) As Treatment_categoryRow
        ' Wraps the ID in a one-element key array: FindByPrimaryKey(5) searches for {5} and
        ' returns the row whose key is 5, or Nothing when none matches. Rows.Find works only once
        ' PrimaryKey is set on the table, which InitClass does not do; without it Find throws.
        Return DirectCast(Me.Rows.Find(New Object() {treatment_category_id}), Treatment_categoryRow)
    End Function

    ''' <summary>列挙子取得</summary>
    Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        ' Items come from Rows and are typed Object, so callers cast each one to
        ' Treatment_categoryRow.
        Return Me.Rows.GetEnumerator
    End Function

    ''' <summary>テーブル複製</summary>
    Public Overrides Function Clone() As DataTable
        ' InitVars must run on the copy, otherwise its column fields would not be bound to the
        ' copy's own columns.
        Dim cln As Treatment_categoryTable = DirectCast(MyBase.Clone, Treatment_categoryTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>テーブル生成</summary>
    Protected Overrides Function CreateInstance() As DataTable
        ' The base Clone asks for this instance, and returning the subclass keeps the DirectCast
        ' in Clone valid.
        Return New Treatment_categoryTable
    End Function

    ''' <summary>カラム設定</summary>
    Friend Sub InitVars()
        ' Name lookups return Nothing for an absent column, so a renamed column silently leaves
        ' its field empty.
        m_Treatment_category_idColumn = MyBase.Columns("Treatment_category_id")
        m_Treatment_category_nameColumn = MyBase.Columns("Treatment_category_name")
        m_SeqColumn = MyBase.Columns("Seq")
        m_Expire_dateColumn = MyBase.Columns("Expire_date")
        m_Base_idColumn = MyBase.Columns("Base_id")
        m_Create_dateColumn = MyBase.Columns("Create_date")
        m_Create_user_idColumn = MyBase.Columns("Create_user_id")
        m_Update_dateColumn = MyBase.Columns("Update_date")
        m_Update_user_idColumn = MyBase.Columns("Update_user_id")
        m_Data_stateColumn = MyBase.Columns("Data_state")
    End Sub

    ''' <summary>カラムスキーマ</summary>
    Friend Sub InitClass()
        'Treatment_category_id
        m_Treatment_category_idColumn = New DataColumn("Treatment_category_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        ' Insertion order sets the ItemArray positions: Treatment_category_id is 0,
        ' Treatment_category_name is 1, Seq is 2 and Data_state is 9.
        MyBase.Columns.Add(m_Treatment_category_idColumn)
        m_Treatment_category_idColumn.AllowDBNull = False
        m_Treatment_category_idColumn.Caption = "Treatment_category_id"

        'Treatment_category_name
        m_Treatment_category_nameColumn = New DataColumn("Treatment_category_name", GetType(String), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Treatment_category_nameColumn)
        m_Treatment_category_nameColumn.AllowDBNull = False
        m_Treatment_category_nameColumn.Caption = "Treatment_category_name"

        'Seq
        m_SeqColumn = New DataColumn("Seq", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_SeqColumn)
        m_SeqColumn.AllowDBNull = False
        m_SeqColumn.Caption = "Seq"

        'Expire_date
        m_Expire_dateColumn = New DataColumn("Expire_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
        ' Expire_date and Base_id are the only columns that accept DBNull; every other column here
        ' is required.
        MyBase.Columns.Add(m_Expire_dateColumn)
        m_Expire_dateColumn.AllowDBNull = True
        m_Expire_dateColumn.Caption = "Expire_date"

        'Base_id
        m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Base_idColumn)
        m_Base_idColumn.AllowDBNull = True
        m_Base_idColumn.Caption = "Base_id"

        'Create_date
        m_Create_dateColumn = New DataColumn("Create_date", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_Create_dateColumn)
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
        ' DataType is the DataState enum, so values read back from this column are that enum.
        MyBase.Columns.Add(m_Data_stateColumn)
        m_Data_stateColumn.AllowDBNull = False
        m_Data_stateColumn.Caption = "Data_state"

    End Sub

    ''' <summary>行新規生成</summary>
    Public Function NewTreatment_categoryRow() As Treatment_categoryRow
        ' Works because NewRow delegates to NewRowFromBuilder. The returned row is not yet part of
        ' Rows.
        Return DirectCast(Me.NewRow, Treatment_categoryRow)
    End Function

    ''' <summary>行新規生成</summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        ' Each row built by the base class comes through here, which gives every row of this table
        ' the Treatment_categoryRow type.
        Return New Treatment_categoryRow(builder)
    End Function

    ''' <summary>行の型取得</summary>
    Protected Overrides Function GetRowType() As System.Type
        ' Reports the typed row class to the base class for building row arrays.
        Return GetType(Treatment_categoryRow)
    End Function

    ''' <summary>行更新後イベント</summary>
    Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
        ' Each of these overrides only calls the base, which raises the corresponding row event;
        ' removing a call would stop subscribers from hearing it.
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
    Public Sub RemoveTreatment_categoryRow(ByVal row As Treatment_categoryRow)
        ' Removal is immediate rather than a Deleted mark, so the row leaves Rows without any
        ' pending change.
        Me.Rows.Remove(row)
    End Sub

    ''' <summary>キー項目データ以外を初期化して、行を追加.</summary>
    Public Function AddTreatment_categoryRow() As Treatment_categoryRow
        Dim rowTreatment_categoryRow As Treatment_categoryRow = DirectCast(Me.NewRow, Treatment_categoryRow)
        ' Only position 0, Treatment_category_id, gets the value 0, and the other columns keep
        ' their NewRow defaults. Every call therefore adds another row with ID 0, and a second
        ' such row is rejected once Treatment_category_id is the primary key.
        Dim columnValuesArray() As Object = New Object() {0}
        rowTreatment_categoryRow.ItemArray = columnValuesArray
        ' Adding applies the AllowDBNull rules to the columns that are still unset, such as
        ' Treatment_category_name and Seq.
        Me.Rows.Add(rowTreatment_categoryRow)
        Return rowTreatment_categoryRow
    End Function

#End Region

End Class

End Namespace
