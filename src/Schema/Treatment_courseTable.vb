' Typed DataTable for treatment courses, holding a course ID, an optional Treatment_id, an
' optional Count, a base ID, create and update stamps and a data-state enum. The parameterless
' constructor runs InitClass, which creates nine columns and stores each in a private field behind
' a Friend property; Clone re-binds those fields with InitVars. NewRow hands back
' Treatment_courseRow objects through NewRowFromBuilder, and the indexer, add, remove and find
' helpers cast to that type.
Option Explicit On
Option Strict On

Namespace Schema
''' <summary>
'''施術コーステーブル
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Treatment_courseTable
    Inherits DataTable
    Implements System.Collections.IEnumerable

#Region "コンストラクタ"

    ''' <summary>コンストラクタ</summary>
    Friend Sub New()
        ' Running InitClass here is what gives the table its nine columns and sets the column
        ' fields.
        MyBase.New("Treatment_courseTable")
        Me.InitClass()
    End Sub

    ''' <summary>コンストラクタ(テーブル指定)</summary>
    Friend Sub New(ByVal table As DataTable)
        ' Copies settings only, with no columns, and leaves the column fields Nothing until
        ' InitVars runs. The source table's DataSet is read, so the source must belong to one.
        MyBase.New(table.TableName)
        ' Each of the three settings is taken from the source only where it differs from the
        ' source's DataSet. For Locale the check compares culture names.
        If table.CaseSensitive <> table.DataSet.CaseSensitive Then
            Me.CaseSensitive = table.CaseSensitive
        End If
        If table.Locale.ToString <> table.DataSet.Locale.ToString Then
            Me.Locale = table.Locale
        End If
        If table.Namespace <> table.DataSet.Namespace Then
            Me.Namespace = table.Namespace
        End If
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
            ' This property is the number of rows, not the Count column; deleted rows that have
            ' not been accepted are included.
            Return Me.Rows.Count
        End Get
    End Property

    ''' <summary>行イテレータ</summary>
    Default Public ReadOnly Property Item(ByVal index As Integer) As Treatment_courseRow
        Get
            ' The index must lie within 0 to Count - 1. The cast relies on rows having been made
            ' through NewRowFromBuilder.
            Return DirectCast(Me.Rows(index), Treatment_courseRow)
        End Get
    End Property

    ''' <summary>項目:施術コースID</summary>
    Friend ReadOnly Property Treatment_course_idColumn() As DataColumn
        Get
            Return m_Treatment_course_idColumn
        End Get
    End Property
    ''' <summary>
    ''' Filled by InitClass, or by InitVars after a clone, like the other column fields below.
    ''' </summary>
    Private m_Treatment_course_idColumn As DataColumn

    ''' <summary>項目:施術ID</summary>
    Friend ReadOnly Property Treatment_idColumn() As DataColumn
        Get
            Return m_Treatment_idColumn
        End Get
    End Property
    Private m_Treatment_idColumn As DataColumn

    ''' <summary>項目:回数</summary>
    Friend ReadOnly Property CountColumn() As DataColumn
        Get
            Return m_CountColumn
        End Get
    End Property
    Private m_CountColumn As DataColumn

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
    Public Sub AddTreatment_courseRow(ByVal row As Treatment_courseRow)
        ' The row must be detached. Treatment_course_id, the four create and update columns and
        ' Data_state must hold values before it is added, because they reject DBNull.
        Me.Rows.Add(row)
    End Sub

    ''' <summary>項目:PKで行検索</summary>
    Public Function FindByPrimaryKey(ByVal treatment_course_id As Integer) As Treatment_courseRow
        ' FindByPrimaryKey(12) builds the key {12} and returns the matching row, or Nothing when
        ' there is none. The table's PrimaryKey must be set first, since InitClass sets none and
        ' Rows.Find throws without one.
        Return DirectCast(Me.Rows.Find(New Object() {treatment_course_id}), Treatment_courseRow)
    End Function

    ''' <summary>列挙子取得</summary>
    Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        ' Enumerates Rows directly, so each item needs a cast to Treatment_courseRow.
        Return Me.Rows.GetEnumerator
    End Function

    ''' <summary>テーブル複製</summary>
    Public Overrides Function Clone() As DataTable
        ' The copy comes from CreateInstance via the base Clone, and InitVars then re-reads its
        ' column fields by name.
        Dim cln As Treatment_courseTable = DirectCast(MyBase.Clone, Treatment_courseTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>テーブル生成</summary>
    Protected Overrides Function CreateInstance() As DataTable
        ' Returning the subclass is what lets Clone cast the base result back to
        ' Treatment_courseTable.
        Return New Treatment_courseTable
    End Function

    ''' <summary>カラム設定</summary>
    Friend Sub InitVars()
        ' A column name that is not found yields Nothing for its field instead of an error.
        m_Treatment_course_idColumn = MyBase.Columns("Treatment_course_id")
        m_Treatment_idColumn = MyBase.Columns("Treatment_id")
        m_CountColumn = MyBase.Columns("Count")
        m_Base_idColumn = MyBase.Columns("Base_id")
        m_Create_dateColumn = MyBase.Columns("Create_date")
        m_Create_user_idColumn = MyBase.Columns("Create_user_id")
        m_Update_dateColumn = MyBase.Columns("Update_date")
        m_Update_user_idColumn = MyBase.Columns("Update_user_id")
        m_Data_stateColumn = MyBase.Columns("Data_state")
    End Sub

    ''' <summary>カラムスキーマ</summary>
    Friend Sub InitClass()
        'Treatment_course_id
        m_Treatment_course_idColumn = New DataColumn("Treatment_course_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        ' The order of the Add calls fixes ItemArray positions, from Treatment_course_id at 0 to
        ' Data_state at 8.
        MyBase.Columns.Add(m_Treatment_course_idColumn)
        m_Treatment_course_idColumn.AllowDBNull = False
        m_Treatment_course_idColumn.Caption = "Treatment_course_id"

        'Treatment_id
        m_Treatment_idColumn = New DataColumn("Treatment_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        ' Treatment_id, Count and Base_id accept DBNull; the remaining columns do not.
        MyBase.Columns.Add(m_Treatment_idColumn)
        m_Treatment_idColumn.AllowDBNull = True
        m_Treatment_idColumn.Caption = "Treatment_id"

        'Count
        m_CountColumn = New DataColumn("Count", GetType(Integer), Nothing, System.Data.MappingType.Element)
        MyBase.Columns.Add(m_CountColumn)
        m_CountColumn.AllowDBNull = True
        m_CountColumn.Caption = "Count"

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
        ' The column's DataType is the DataState enum.
        MyBase.Columns.Add(m_Data_stateColumn)
        m_Data_stateColumn.AllowDBNull = False
        m_Data_stateColumn.Caption = "Data_state"

    End Sub

    ''' <summary>行新規生成</summary>
    Public Function NewTreatment_courseRow() As Treatment_courseRow
        ' The cast is valid because NewRow calls NewRowFromBuilder. The row stays outside Rows
        ' until it is added.
        Return DirectCast(Me.NewRow, Treatment_courseRow)
    End Function

    ''' <summary>行新規生成</summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        ' The base class uses this to build each row, making all rows Treatment_courseRow.
        Return New Treatment_courseRow(builder)
    End Function

    ''' <summary>行の型取得</summary>
    Protected Overrides Function GetRowType() As System.Type
        ' Names the typed row class for the base class's row arrays.
        Return GetType(Treatment_courseRow)
    End Function

    ''' <summary>行更新後イベント</summary>
    Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
        ' These overrides just call the base, which raises the row events; without the call the
        ' event would not fire.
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
    Public Sub RemoveTreatment_courseRow(ByVal row As Treatment_courseRow)
        ' The row is removed outright rather than marked Deleted, so no pending deletion remains.
        Me.Rows.Remove(row)
    End Sub

    ''' <summary>キー項目データ以外を初期化して、行を追加.</summary>
    Public Function AddTreatment_courseRow() As Treatment_courseRow
        Dim rowTreatment_courseRow As Treatment_courseRow = DirectCast(Me.NewRow, Treatment_courseRow)
        ' Only Treatment_course_id, at position 0, is set to 0; the other columns keep their
        ' NewRow defaults. Repeated calls each add another ID 0.
        Dim columnValuesArray() As Object = New Object() {0}
        rowTreatment_courseRow.ItemArray = columnValuesArray
        ' The AllowDBNull checks run here on all columns left unset, and the added row is returned
        ' to the caller.
        Me.Rows.Add(rowTreatment_courseRow)
        Return rowTreatment_courseRow
    End Function

#End Region

End Class

End Namespace
