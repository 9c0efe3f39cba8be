Option Strict Off
Option Explicit On

Namespace Schema

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class Dm_react_viewTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private m_Dm_react_idColumn As Global.System.Data.DataColumn

        Private m_Dm_control_idColumn As Global.System.Data.DataColumn

        Private m_Print_dateColumn As Global.System.Data.DataColumn

        Private m_TitleColumn As Global.System.Data.DataColumn

        Private m_Patient_idColumn As Global.System.Data.DataColumn

        Private m_Dm_react_kbnColumn As Global.System.Data.DataColumn

        Private m_Base_idColumn As Global.System.Data.DataColumn

        Private m_Create_dateColumn As Global.System.Data.DataColumn

        Private m_Create_user_idColumn As Global.System.Data.DataColumn

        Private m_Update_dateColumn As Global.System.Data.DataColumn

        Private m_Update_user_idColumn As Global.System.Data.DataColumn

        Private m_Data_stateColumn As Global.System.Data.DataColumn

        Friend Sub New()
            MyBase.New("Dm_react_viewTable")
            Me.InitClass()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString() <> table.DataSet.Locale.ToString()) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As Dm_react_viewRow
            Get
                Return CType(Me.Rows(index),Dm_react_viewRow)
            End Get
        End Property

        Friend ReadOnly Property Dm_react_idColumn() As Global.System.Data.DataColumn
            Get
                Return m_Dm_react_idColumn
            End Get
        End Property

        Friend ReadOnly Property Dm_control_idColumn() As Global.System.Data.DataColumn
            Get
                Return m_Dm_control_idColumn
            End Get
        End Property

        Friend ReadOnly Property Print_dateColumn() As Global.System.Data.DataColumn
            Get
                Return m_Print_dateColumn
            End Get
        End Property

        Friend ReadOnly Property TitleColumn() As Global.System.Data.DataColumn
            Get
                Return m_TitleColumn
            End Get
        End Property

        Friend ReadOnly Property Patient_idColumn() As Global.System.Data.DataColumn
            Get
                Return m_Patient_idColumn
            End Get
        End Property

        Friend ReadOnly Property Dm_react_kbnColumn() As Global.System.Data.DataColumn
            Get
                Return m_Dm_react_kbnColumn
            End Get
        End Property

        Friend ReadOnly Property Base_idColumn() As Global.System.Data.DataColumn
            Get
                Return m_Base_idColumn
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

        Public Sub AddDm_react_viewRow(ByVal row As Dm_react_viewRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindByPrimaryKey(ByVal dm_react_id As Integer) As Dm_react_viewRow
            Return CType(Me.Rows.Find(New Object(){dm_react_id}),Dm_react_viewRow)
        End Function

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Dm_react_viewTable = CType(MyBase.Clone,Dm_react_viewTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Dm_react_viewTable
        End Function

        Friend Sub InitVars()
            m_Dm_react_idColumn = Me.Columns("Dm_react_id")
            m_Dm_control_idColumn = Me.Columns("Dm_control_id")
            m_Print_dateColumn = Me.Columns("Print_date")
            m_TitleColumn = Me.Columns("Title")
            m_Patient_idColumn = Me.Columns("Patient_id")
            m_Dm_react_kbnColumn = Me.Columns("Dm_react_kbn")
            m_Base_idColumn = Me.Columns("Base_id")
            m_Create_dateColumn = Me.Columns("Create_date")
            m_Create_user_idColumn = Me.Columns("Create_user_id")
            m_Update_dateColumn = Me.Columns("Update_date")
            m_Update_user_idColumn = Me.Columns("Update_user_id")
            m_Data_stateColumn = Me.Columns("Data_state")
        End Sub

        Friend Sub InitClass()
            m_Dm_react_idColumn = New Global.System.Data.DataColumn("Dm_react_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Dm_react_idColumn)
            m_Dm_react_idColumn.AllowDBNull = false
            m_Dm_react_idColumn.Caption = "Dm_react_id"

            m_Dm_control_idColumn = New Global.System.Data.DataColumn("Dm_control_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Dm_control_idColumn)
            m_Dm_control_idColumn.AllowDBNull = false
            m_Dm_control_idColumn.Caption = "Dm_control_id"

            m_Print_dateColumn = New Global.System.Data.DataColumn("Print_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Print_dateColumn)
            m_Print_dateColumn.AllowDBNull = false
            m_Print_dateColumn.Caption = "Print_date"

            m_TitleColumn = New Global.System.Data.DataColumn("Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_TitleColumn)
            m_TitleColumn.AllowDBNull = false
            m_TitleColumn.Caption = "Title"

            m_Patient_idColumn = New Global.System.Data.DataColumn("Patient_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Patient_idColumn)
            m_Patient_idColumn.AllowDBNull = false
            m_Patient_idColumn.Caption = "Patient_id"

            m_Dm_react_kbnColumn = New Global.System.Data.DataColumn("Dm_react_kbn", GetType(Global.FENDAZA.Common.Enums.DmReactKbn), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Dm_react_kbnColumn)
            m_Dm_react_kbnColumn.AllowDBNull = false
            m_Dm_react_kbnColumn.Caption = "Dm_react_kbn"

            m_Base_idColumn = New Global.System.Data.DataColumn("Base_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Base_idColumn)
            m_Base_idColumn.AllowDBNull = false
            m_Base_idColumn.Caption = "Base_id"

            m_Create_dateColumn = New Global.System.Data.DataColumn("Create_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Create_dateColumn)
            m_Create_dateColumn.AllowDBNull = false
            m_Create_dateColumn.Caption = "Create_date"

            m_Create_user_idColumn = New Global.System.Data.DataColumn("Create_user_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Create_user_idColumn)
            m_Create_user_idColumn.AllowDBNull = false
            m_Create_user_idColumn.Caption = "Create_user_id"

            m_Update_dateColumn = New Global.System.Data.DataColumn("Update_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Update_dateColumn)
            m_Update_dateColumn.AllowDBNull = false
            m_Update_dateColumn.Caption = "Update_date"

            m_Update_user_idColumn = New Global.System.Data.DataColumn("Update_user_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Update_user_idColumn)
            m_Update_user_idColumn.AllowDBNull = false
            m_Update_user_idColumn.Caption = "Update_user_id"

            m_Data_stateColumn = New Global.System.Data.DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Data_stateColumn)
            m_Data_stateColumn.AllowDBNull = false
            m_Data_stateColumn.Caption = "Data_state"
        End Sub

        Public Function NewDm_react_viewRow() As Dm_react_viewRow
            Return CType(Me.NewRow,Dm_react_viewRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Dm_react_viewRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Dm_react_viewRow)
        End Function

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

        Public Sub RemoveDm_react_viewRow(ByVal row As Dm_react_viewRow)
            Me.Rows.Remove(row)
        End Sub

        Public Function AddDm_react_viewRow() As Dm_react_viewRow
            Dim rowDm_react_viewRow As Dm_react_viewRow = CType(Me.NewRow,Dm_react_viewRow)
            rowDm_react_viewRow.ItemArray = New Object(){0}
            Me.Rows.Add(rowDm_react_viewRow)
            Return rowDm_react_viewRow
        End Function

    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class Dm_reactTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private m_Dm_react_idColumn As Global.System.Data.DataColumn

        Private m_Dm_control_idColumn As Global.System.Data.DataColumn

        Private m_Patient_idColumn As Global.System.Data.DataColumn

        Private m_Dm_react_kbnColumn As Global.System.Data.DataColumn

        Private m_Base_idColumn As Global.System.Data.DataColumn

        Private m_Create_dateColumn As Global.System.Data.DataColumn

        Private m_Create_user_idColumn As Global.System.Data.DataColumn

        Private m_Update_dateColumn As Global.System.Data.DataColumn

        Private m_Update_user_idColumn As Global.System.Data.DataColumn

        Private m_Data_stateColumn As Global.System.Data.DataColumn

        Friend Sub New()
            MyBase.New("Dm_reactTable")
            Me.InitClass()
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString() <> table.DataSet.Locale.ToString()) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        <Global.System.ComponentModel.Browsable(false)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As Dm_reactRow
            Get
                Return CType(Me.Rows(index), Dm_reactRow)
            End Get
        End Property

        Friend ReadOnly Property Dm_react_idColumn() As Global.System.Data.DataColumn
            Get
                Return m_Dm_react_idColumn
            End Get
        End Property

        Friend ReadOnly Property Dm_control_idColumn() As Global.System.Data.DataColumn
            Get
                Return m_Dm_control_idColumn
            End Get
        End Property

        Friend ReadOnly Property Patient_idColumn() As Global.System.Data.DataColumn
            Get
                Return m_Patient_idColumn
            End Get
        End Property

        Friend ReadOnly Property Dm_react_kbnColumn() As Global.System.Data.DataColumn
            Get
                Return m_Dm_react_kbnColumn
            End Get
        End Property

        Friend ReadOnly Property Base_idColumn() As Global.System.Data.DataColumn
            Get
                Return m_Base_idColumn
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

        Public Sub AddDm_reactRow(ByVal row As Dm_reactRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindByPrimaryKey(ByVal dm_react_id As Integer) As Dm_reactRow
            Return CType(Me.Rows.Find(New Object() {dm_react_id}), Dm_reactRow)
        End Function

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Dm_reactTable = CType(MyBase.Clone, Dm_reactTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Dm_reactTable
        End Function

        Friend Sub InitVars()
            m_Dm_react_idColumn = Me.Columns("Dm_react_id")
            m_Dm_control_idColumn = Me.Columns("Dm_control_id")
            m_Patient_idColumn = Me.Columns("Patient_id")
            m_Dm_react_kbnColumn = Me.Columns("Dm_react_kbn")
            m_Base_idColumn = Me.Columns("Base_id")
            m_Create_dateColumn = Me.Columns("Create_date")
            m_Create_user_idColumn = Me.Columns("Create_user_id")
            m_Update_dateColumn = Me.Columns("Update_date")
            m_Update_user_idColumn = Me.Columns("Update_user_id")
            m_Data_stateColumn = Me.Columns("Data_state")
        End Sub

        Friend Sub InitClass()
            m_Dm_react_idColumn = New Global.System.Data.DataColumn("Dm_react_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Dm_react_idColumn)
            m_Dm_react_idColumn.AllowDBNull = False
            m_Dm_react_idColumn.Caption = "Dm_react_id"

            m_Dm_control_idColumn = New Global.System.Data.DataColumn("Dm_control_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Dm_control_idColumn)
            m_Dm_control_idColumn.AllowDBNull = False
            m_Dm_control_idColumn.Caption = "Dm_control_id"

            m_Patient_idColumn = New Global.System.Data.DataColumn("Patient_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Patient_idColumn)
            m_Patient_idColumn.AllowDBNull = False
            m_Patient_idColumn.Caption = "Patient_id"

            m_Dm_react_kbnColumn = New Global.System.Data.DataColumn("Dm_react_kbn", GetType(Global.FENDAZA.Common.Enums.DmReactKbn), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Dm_react_kbnColumn)
            m_Dm_react_kbnColumn.AllowDBNull = False
            m_Dm_react_kbnColumn.Caption = "Dm_react_kbn"

            m_Base_idColumn = New Global.System.Data.DataColumn("Base_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Base_idColumn)
            m_Base_idColumn.AllowDBNull = False
            m_Base_idColumn.Caption = "Base_id"

            m_Create_dateColumn = New Global.System.Data.DataColumn("Create_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Create_dateColumn)
            m_Create_dateColumn.AllowDBNull = False
            m_Create_dateColumn.Caption = "Create_date"

            m_Create_user_idColumn = New Global.System.Data.DataColumn("Create_user_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Create_user_idColumn)
            m_Create_user_idColumn.AllowDBNull = False
            m_Create_user_idColumn.Caption = "Create_user_id"

            m_Update_dateColumn = New Global.System.Data.DataColumn("Update_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Update_dateColumn)
            m_Update_dateColumn.AllowDBNull = False
            m_Update_dateColumn.Caption = "Update_date"

            m_Update_user_idColumn = New Global.System.Data.DataColumn("Update_user_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Update_user_idColumn)
            m_Update_user_idColumn.AllowDBNull = False
            m_Update_user_idColumn.Caption = "Update_user_id"

            m_Data_stateColumn = New Global.System.Data.DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(m_Data_stateColumn)
            m_Data_stateColumn.AllowDBNull = False
            m_Data_stateColumn.Caption = "Data_state"
        End Sub

        Public Function NewDm_reactRow() As Dm_reactRow
            Return CType(Me.NewRow, Dm_reactRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Dm_reactRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Dm_reactRow)
        End Function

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

        Public Sub RemoveDm_reactRow(ByVal row As Dm_reactRow)
            Me.Rows.Remove(row)
        End Sub

        Public Function AddDm_reactRow() As Dm_reactRow
            Dim rowDm_reactRow As Dm_reactRow = CType(Me.NewRow, Dm_reactRow)
            rowDm_reactRow.ItemArray = New Object() {0}
            Me.Rows.Add(rowDm_reactRow)
            Return rowDm_reactRow
        End Function

    End Class

End Namespace
