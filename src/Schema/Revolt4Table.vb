' Builds a strongly typed ADO.NET DataTable with seventeen columns whose rows are Revolt4Row
' objects, using the same schema and members as Revolt3Table. The parameterless constructor calls
' InitClass, which adds the columns in a fixed order and keeps each one in a field returned by a
' Friend property. After Clone, InitVars rebinds those fields by column name. The
' NewRowFromBuilder and GetRowType overrides make the base create each row as a Revolt4Row, so the
' typed accessors can cast. All row operations delegate to the base Rows collection.
Imports FENDAZA.Common

Namespace Schema
''' <summary>
''' With DebuggerStepThrough, the debugger steps over this class's members rather than into them.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Revolt4Table
    Inherits System.Data.DataTable
    Implements System.Collections.IEnumerable

#Region "共有メンバ"
    ' メンバ変数
    Private m_Henkou_kbnColumn As System.Data.DataColumn
    ''' <summary>
    ''' These fields point into this table's own Columns collection. In the shown code, they are set
    ''' only by InitClass when the table is built and by InitVars after Clone.
    ''' </summary>
    Private m_Master_code1Column As System.Data.DataColumn
    Private m_Master_name1Column As System.Data.DataColumn
    Private m_Master_code2Column As System.Data.DataColumn
    Private m_Master_name2Column As System.Data.DataColumn
    Private m_Revolt_kbnColumn As System.Data.DataColumn
    Private m_Special_caseColumn As System.Data.DataColumn
    Private m_Other1Column As System.Data.DataColumn
    Private m_Henkou_dateColumn As System.Data.DataColumn
    Private m_Haishi_dateColumn As System.Data.DataColumn
    Private m_Start_dateColumn As System.Data.DataColumn
    Private m_End_dateColumn As System.Data.DataColumn
    Private m_Create_dateColumn As System.Data.DataColumn
    Private m_Create_user_idColumn As System.Data.DataColumn
    Private m_Update_dateColumn As System.Data.DataColumn
    Private m_Update_user_idColumn As System.Data.DataColumn
    Private m_Data_stateColumn As System.Data.DataColumn
#End Region

#Region "コンストラクタ"
    ' 空データテーブル生成時
    Friend Sub New()
        ' Names the table and runs InitClass, so every column exists before any row can be made.
        MyBase.New("Revolt4Table")
        InitClass()
    End Sub
    ' 既存データテーブル生成時
    Friend Sub New(ByVal table As System.Data.DataTable)
        ' The source table must already sit in a DataSet, since table.DataSet is dereferenced
        ' below and a table without one raises a NullReferenceException.
        MyBase.New(table.TableName)
        ' A setting is copied only when the source table's value differs from its DataSet's, so a
        ' value that came solely from the DataSet is not fixed on this table.
        If (Not (table.CaseSensitive = table.DataSet.CaseSensitive)) Then
            Me.CaseSensitive = table.CaseSensitive
        End If
        ' The two Locale values are compared through ToString, which gives the culture name, so
        ' equal names count as the same locale.
        If (Not (table.Locale.ToString = table.DataSet.Locale.ToString)) Then
            Me.Locale = table.Locale
        End If
        If (Not (table.Namespace = table.DataSet.Namespace)) Then
            Me.Namespace = table.Namespace
        End If
        ' These three settings are copied as they are. No columns or rows come across, and
        ' InitClass is not run by this constructor.
        Me.Prefix = table.Prefix
        Me.MinimumCapacity = table.MinimumCapacity
        Me.DisplayExpression = table.DisplayExpression
    End Sub
#End Region

#Region "行取得"
    ' 行数取得
    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Count() As Integer
        Get
            ' Includes rows marked Deleted, because Rows still holds them until AcceptChanges.
            Return Me.Rows.Count
        End Get
    End Property

    ' 行取得
    Public Default ReadOnly Property Item(ByVal index As Integer) As Revolt4Row
        Get
            ' Every row of this table is built as a Revolt4Row by NewRowFromBuilder, so the cast
            ' holds. An index outside 0 to Count - 1 throws from the base collection.
            Return CType(Me.Rows(index), Revolt4Row)
        End Get
    End Property
#End Region

#Region "カラム取得"
    ' 変更区分
    Friend ReadOnly Property Henkou_kbnColumn() As System.Data.DataColumn
        Get
            ' Each column property returns a field, which is Nothing until InitClass or
            ' InitVars has run.
            Return m_Henkou_kbnColumn
        End Get
    End Property

    ' マスタコード１
    Friend ReadOnly Property Master_code1Column() As System.Data.DataColumn
        Get
            Return m_Master_code1Column
        End Get
    End Property

    ' マスタ名１
    Friend ReadOnly Property Master_name1Column() As System.Data.DataColumn
        Get
            Return m_Master_name1Column
        End Get
    End Property

    ' マスタコード２
    Friend ReadOnly Property Master_code2Column() As System.Data.DataColumn
        Get
            Return m_Master_code2Column
        End Get
    End Property

    ' マスタ名２
    Friend ReadOnly Property Master_name2Column() As System.Data.DataColumn
        Get
            Return m_Master_name2Column
        End Get
    End Property

    ' 売上区分
    Friend ReadOnly Property Revolt_kbnColumn() As System.Data.DataColumn
        Get
            Return m_Revolt_kbnColumn
        End Get
    End Property

    ' 特例区分
    Friend ReadOnly Property Special_caseColumn() As System.Data.DataColumn
        Get
            Return m_Special_caseColumn
        End Get
    End Property

    ' その他１
    Friend ReadOnly Property Other1Column() As System.Data.DataColumn
        Get
            Return m_Other1Column
        End Get
    End Property

    ' 変更日
    Friend ReadOnly Property Henkou_dateColumn() As System.Data.DataColumn
        Get
            Return m_Henkou_dateColumn
        End Get
    End Property

    ' 廃止日
    Friend ReadOnly Property Haishi_dateColumn() As System.Data.DataColumn
        Get
            Return m_Haishi_dateColumn
        End Get
    End Property

    ' 変更日
    Friend ReadOnly Property Start_dateColumn() As System.Data.DataColumn
        Get
            Return m_Start_dateColumn
        End Get
    End Property

    ' 廃止日
    Friend ReadOnly Property End_dateColumn() As System.Data.DataColumn
        Get
            Return m_End_dateColumn
        End Get
    End Property

    ' 作成日時
    Friend ReadOnly Property Create_dateColumn() As System.Data.DataColumn
        Get
            Return m_Create_dateColumn
        End Get
    End Property

    ' 作成者
    Friend ReadOnly Property Create_user_idColumn() As System.Data.DataColumn
        Get
            Return m_Create_user_idColumn
        End Get
    End Property

    ' 更新日時
    Friend ReadOnly Property Update_dateColumn() As System.Data.DataColumn
        Get
            Return m_Update_dateColumn
        End Get
    End Property

    ' 更新者
    Friend ReadOnly Property Update_user_idColumn() As System.Data.DataColumn
        Get
            Return m_Update_user_idColumn
        End Get
    End Property

    ' データ状態
    Friend ReadOnly Property Data_stateColumn() As System.Data.DataColumn
        Get
            Return m_Data_stateColumn
        End Get
    End Property
#End Region

#Region "行追加・検索"
    ' 行追加
    Public Sub AddRevolt4Row(ByVal row As Revolt4Row)

        ' Only a detached row created by this table, for example through NewRevolt4Row, can be
        ' added. AllowDBNull is checked for each column during the add.
        Me.Rows.Add(row)

    End Sub

    ' 主キーで検索
    Public Function FindByPrimaryKey( _
                    ByVal master_code1 As String, _
                    ByVal master_code2 As String, _
                    ByVal start_date As System.DateTime) _
                As Revolt4Row
        ' Find pairs the three values, in order, with the table's PrimaryKey columns, which must
        ' be Master_code1, Master_code2 and Start_date. Because InitClass defines no key, Find
        ' throws MissingPrimaryKeyException until one is set. When nothing matches, for instance
        ' on an empty table, Nothing is returned.
        Return CType(Me.Rows.Find(New Object() {master_code1, master_code2, start_date}), Revolt4Row)
    End Function

    Public Function [GetEnumerator]() As System.Collections.IEnumerator _
            Implements System.Collections.IEnumerable.GetEnumerator

        ' The enumerator returns base DataRow objects, Deleted rows included. Callers cast to
        ' Revolt4Row and filter on RowState as needed.
        Return Me.Rows.GetEnumerator

    End Function
#End Region

#Region "Clone"
    ' Clone
    Public Overrides Function Clone() As System.Data.DataTable

        Dim dt As Revolt4Table

        ' The base Clone creates the new table through CreateInstance and copies the schema
        ' without rows, so this cast back to Revolt4Table holds.
        dt = CType(MyBase.Clone, Revolt4Table)

        ' The base Clone swaps out the columns the clone's constructor made for copies of this
        ' table's columns, so the clone's fields point at columns it no longer holds. InitVars
        ' finds each column again by name.
        dt.InitVars()

        Return dt

    End Function


    ' Create
    Protected Overrides Function CreateInstance() As System.Data.DataTable

        ' The base class uses this whenever it needs a new instance, as Clone does. The
        ' parameterless constructor gives that instance InitClass's columns.
        Return New Revolt4Table()

    End Function
#End Region

#Region "InitVars and InitClass"
    ' InitVars
    Friend Sub InitVars()

        ' A column name not present in the collection yields Nothing, and that field and its
        ' property then stay Nothing.
        m_Henkou_kbnColumn = MyBase.Columns("Henkou_kbn")
        m_Master_code1Column = MyBase.Columns("Master_code1")
        m_Master_name1Column = MyBase.Columns("Master_name1")
        m_Master_code2Column = MyBase.Columns("Master_code2")
        m_Master_name2Column = MyBase.Columns("Master_name2")
        m_Revolt_kbnColumn = MyBase.Columns("Revolt_kbn")
        m_Special_caseColumn = MyBase.Columns("Special_case")
        m_Other1Column = MyBase.Columns("Other1")
        m_Henkou_dateColumn = MyBase.Columns("Henkou_date")
        m_Haishi_dateColumn = MyBase.Columns("Haishi_date")
        m_Start_dateColumn = MyBase.Columns("Start_date")
        m_End_dateColumn = MyBase.Columns("End_date")
        m_Create_dateColumn = MyBase.Columns("Create_date")
        m_Create_user_idColumn = MyBase.Columns("Create_user_id")
        m_Update_dateColumn = MyBase.Columns("Update_date")
        m_Update_user_idColumn = MyBase.Columns("Update_user_id")
        m_Data_stateColumn = MyBase.Columns("Data_state")

    End Sub


    ' InitClass
    Friend Sub InitClass()

        ' 変更区分
        m_Henkou_kbnColumn = New DataColumn( _
                                    "Henkou_kbn", _
                                    GetType(String), _
                                    Nothing, _
                                    MappingType.Element)

        ' Adding before configuring is harmless because no rows exist yet. The sequence of adds
        ' sets ItemArray positions, from Henkou_kbn at 0 to Data_state at 16.
        MyBase.Columns.Add(m_Henkou_kbnColumn)

        ' With no DefaultValue set, a nullable column like this one is DBNull in a new row until
        ' something assigns it.
        m_Henkou_kbnColumn.AllowDBNull = True
        ' Captions repeat the column names, so a bound grid shows those names as headers.
        m_Henkou_kbnColumn.Caption = "Henkou_kbn"

        ' マスタコード１
        m_Master_code1Column = New DataColumn( _
                                    "Master_code1", _
                                    GetType(String), _
                                    Nothing, _
                                    MappingType.Element)

        MyBase.Columns.Add(m_Master_code1Column)

        ' Master_code1 is the first of the three lookup values in FindByPrimaryKey. It and
        ' Master_code2 refuse DBNull, as Start_date does.
        m_Master_code1Column.AllowDBNull = False
        m_Master_code1Column.Caption = "Master_code1"

        ' マスタ名１
        m_Master_name1Column = New DataColumn( _
                                    "Master_name1", _
                                    GetType(String), _
                                    Nothing, _
                                    MappingType.Element)

        MyBase.Columns.Add(m_Master_name1Column)

        m_Master_name1Column.AllowDBNull = True
        m_Master_name1Column.Caption = "Master_name1"

        ' マスタコード２
        m_Master_code2Column = New DataColumn( _
                                    "Master_code2", _
                                    GetType(String), _
                                    Nothing, _
                                    MappingType.Element)

        MyBase.Columns.Add(m_Master_code2Column)

        m_Master_code2Column.AllowDBNull = False
        m_Master_code2Column.Caption = "Master_code2"

        ' マスタ名２
        m_Master_name2Column = New DataColumn( _
                                    "Master_name2", _
                                    GetType(String), _
                                    Nothing, _
                                    MappingType.Element)

        MyBase.Columns.Add(m_Master_name2Column)

        m_Master_name2Column.AllowDBNull = True
        m_Master_name2Column.Caption = "Master_name2"

        ' 売上区分
        m_Revolt_kbnColumn = New DataColumn( _
                                    "Revolt_kbn", _
                                    GetType(String), _
                                    Nothing, _
                                    MappingType.Element)

        MyBase.Columns.Add(m_Revolt_kbnColumn)

        m_Revolt_kbnColumn.AllowDBNull = True
        m_Revolt_kbnColumn.Caption = "Revolt_kbn"

        ' 特例区分
        m_Special_caseColumn = New DataColumn( _
                                    "Special_case", _
                                    GetType(String), _
                                    Nothing, _
                                    MappingType.Element)

        MyBase.Columns.Add(m_Special_caseColumn)

        m_Special_caseColumn.AllowDBNull = True
        m_Special_caseColumn.Caption = "Special_case"

        ' その他１
        m_Other1Column = New DataColumn( _
                                    "Other1", _
                                    GetType(String), _
                                    Nothing, _
                                    MappingType.Element)

        MyBase.Columns.Add(m_Other1Column)

        m_Other1Column.AllowDBNull = True
        m_Other1Column.Caption = "Other1"

        ' 変更日
        m_Henkou_dateColumn = New DataColumn( _
                                    "Henkou_date", _
                                    GetType(String), _
                                    Nothing, _
                                    MappingType.Element)

        ' Henkou_date and Haishi_date hold strings, so sorting or comparing them is done as text.
        ' Start_date and End_date below are real DateTime columns.
        MyBase.Columns.Add(m_Henkou_dateColumn)

        m_Henkou_dateColumn.AllowDBNull = True
        m_Henkou_dateColumn.Caption = "Henkou_date"

        ' 廃止日
        m_Haishi_dateColumn = New DataColumn( _
                                    "Haishi_date", _
                                    GetType(String), _
                                    Nothing, _
                                    MappingType.Element)

        MyBase.Columns.Add(m_Haishi_dateColumn)

        m_Haishi_dateColumn.AllowDBNull = True
        m_Haishi_dateColumn.Caption = "Haishi_date"

        ' 変更日
        m_Start_dateColumn = New DataColumn( _
                                    "Start_date", _
                                    GetType(System.DateTime), _
                                    Nothing, _
                                    MappingType.Element)

        ' As a lookup value, Start_date must match exactly, time of day included, for
        ' FindByPrimaryKey to return the row.
        MyBase.Columns.Add(m_Start_dateColumn)

        m_Start_dateColumn.AllowDBNull = False
        m_Start_dateColumn.Caption = "Start_date"

        ' 廃止日
        m_End_dateColumn = New DataColumn( _
                                    "End_date", _
                                    GetType(System.DateTime), _
                                    Nothing, _
                                    MappingType.Element)

        MyBase.Columns.Add(m_End_dateColumn)

        ' End_date can stay DBNull, unlike Start_date.
        m_End_dateColumn.AllowDBNull = True
        m_End_dateColumn.Caption = "End_date"

        ' 作成日時
        m_Create_dateColumn = New DataColumn( _
                                    "Create_date", _
                                    GetType(DateTime), _
                                    Nothing, _
                                    MappingType.Element)

        MyBase.Columns.Add(m_Create_dateColumn)

        ' The two date and two Int32 columns from here to Update_user_id all reject DBNull, so
        ' every row must be given values for them before it can be added.
        m_Create_dateColumn.AllowDBNull = False
        m_Create_dateColumn.Caption = "Create_date"

        ' 作成者
        m_Create_user_idColumn = New DataColumn( _
                                    "Create_user_id", _
                                    GetType(Int32), _
                                    Nothing, _
                                    MappingType.Element)

        ' Assigning a value that cannot convert to Int32 fails at assignment time.
        MyBase.Columns.Add(m_Create_user_idColumn)

        m_Create_user_idColumn.AllowDBNull = False
        m_Create_user_idColumn.Caption = "Create_user_id"

        ' 更新日時
        m_Update_dateColumn = New DataColumn( _
                                    "Update_date", _
                                    GetType(DateTime), _
                                    Nothing, _
                                    MappingType.Element)

        MyBase.Columns.Add(m_Update_dateColumn)

        m_Update_dateColumn.AllowDBNull = False
        m_Update_dateColumn.Caption = "Update_date"

        ' 更新者
        m_Update_user_idColumn = New DataColumn( _
                                    "Update_user_id", _
                                    GetType(Int32), _
                                    Nothing, _
                                    MappingType.Element)

        MyBase.Columns.Add(m_Update_user_idColumn)

        m_Update_user_idColumn.AllowDBNull = False
        m_Update_user_idColumn.Caption = "Update_user_id"

        ' データ状態
        m_Data_stateColumn = New DataColumn( _
                                    "Data_state", _
                                    GetType(Enums.DataState), _
                                    Nothing, _
                                    MappingType.Element)

        ' Data_state closes the column list at ItemArray index 16. Assigned values must convert to
        ' Enums.DataState.
        MyBase.Columns.Add(m_Data_stateColumn)

        m_Data_stateColumn.AllowDBNull = False
        m_Data_stateColumn.Caption = "Data_state"

    End Sub
#End Region

#Region "NewRow and NewRowFromBuilder"
    ' NewRow
    Public Function NewRevolt4Row() As Revolt4Row

        ' The row is created through NewRowFromBuilder, so the cast holds. It stays detached until
        ' it is added with AddRevolt4Row(row).
        Return CType(Me.NewRow, Revolt4Row)

    End Function

    ' NewRow 2
    Protected Overrides Function NewRowFromBuilder( _
                        ByVal builder As System.Data.DataRowBuilder) As DataRow

        ' Each row the base builds comes from here, which keeps every row of this table a
        ' Revolt4Row.
        Return New Revolt4Row(builder)

    End Function

    ' GetRowType
    Protected Overrides Function GetRowType() As System.Type

        ' Gives the base class Revolt4Row as this table's row type.
        Return GetType(Revolt4Row)

    End Function
#End Region

#Region "Event Handler"
    ' OnRowChanged
    Protected Overrides Sub OnRowChanged( _
                    ByVal e As System.Data.DataRowChangeEventArgs)

        ' The overrides add nothing to the base behaviour. Keeping the MyBase call is what lets
        ' RowChanged reach its subscribers.
        MyBase.OnRowChanged(e)

    End Sub

    ' OnRowChanging
    Protected Overrides Sub OnRowChanging( _
                    ByVal e As System.Data.DataRowChangeEventArgs)

        ' Passes RowChanging on to the base class, which raises it before the change takes effect.
        MyBase.OnRowChanging(e)

    End Sub

    ' OnRowDeleted
    Protected Overrides Sub OnRowDeleted( _
                    ByVal e As System.Data.DataRowChangeEventArgs)

        ' Passes RowDeleted on after the row has been marked Deleted.
        MyBase.OnRowDeleted(e)

    End Sub

    ' OnRowDeleting
    Protected Overrides Sub OnRowDeleting( _
                    ByVal e As System.Data.DataRowChangeEventArgs)

        ' Passes RowDeleting on before the row is marked Deleted.
        MyBase.OnRowDeleting(e)

    End Sub
#End Region

#Region "行削除・追加"
    ' 行削除
    Public Sub RemoveRevolt4Row(ByVal row As Revolt4Row)

        ' Remove combines Delete and AcceptChanges, so the row vanishes without leaving a Deleted
        ' entry for GetChanges.
        Me.Rows.Remove(row)

    End Sub

    ' 行追加
    Public Function AddRevolt4Row() As Revolt4Row

        ' The new row is a detached Revolt4Row produced by NewRowFromBuilder.
        Dim rowRevolt4Row As Revolt4Row = CType(Me.NewRow, Revolt4Row)

        ' The one-item array writes only index 0, Henkou_kbn, storing 0 as the string "0". Columns
        ' 1 to 16 keep their new-row values.
        rowRevolt4Row.ItemArray = New Object() {0}

        ' The eight columns InitClass declares non-null must all hold values before this add,
        ' because Rows.Add rejects DBNull in them.
        Me.Rows.Add(rowRevolt4Row)

        ' The returned row already belongs to this table.
        Return rowRevolt4Row

    End Function

#End Region

End Class 
End Namespace
