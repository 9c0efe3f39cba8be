Namespace Schema

#Region "ｱﾝｹｰﾄ設問種類DTO"
    <Global.System.Diagnostics.DebuggerStepThrough()>
    Public Class Web_question_type_masterTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private m_Question_type_idColumn As Global.System.Data.DataColumn

        Private m_Question_nameColumn As Global.System.Data.DataColumn

        Private m_Input_type_codeColumn As Global.System.Data.DataColumn

        Private m_Value_master_kbnColumn As Global.System.Data.DataColumn

        Private m_Patient_teble_update_itemColumn As Global.System.Data.DataColumn

        Private m_Ray_asw_break_flagColumn As Global.System.Data.DataColumn

        Private m_Base_idColumn As Global.System.Data.DataColumn

        Private m_Create_dateColumn As Global.System.Data.DataColumn

        Private m_Create_user_idColumn As Global.System.Data.DataColumn

        Private m_Update_dateColumn As Global.System.Data.DataColumn

        Private m_Update_user_idColumn As Global.System.Data.DataColumn

        Private m_Data_stateColumn As Global.System.Data.DataColumn

        Friend Sub New()
            MyBase.New("Web_question_type_masterTable")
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

        <Global.System.ComponentModel.Browsable(False)>
        Public Overloads ReadOnly Property Count As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As Web_question_type_masterRow
            Get
                Return CType(Me.Rows(index), Web_question_type_masterRow)
            End Get
        End Property

        Friend ReadOnly Property Question_type_idColumn As Global.System.Data.DataColumn
            Get
                Return Me.m_Question_type_idColumn
            End Get
        End Property

        Friend ReadOnly Property Question_nameColumn As Global.System.Data.DataColumn
            Get
                Return Me.m_Question_nameColumn
            End Get
        End Property

        Friend ReadOnly Property Input_type_codeColumn As Global.System.Data.DataColumn
            Get
                Return Me.m_Input_type_codeColumn
            End Get
        End Property

        Friend ReadOnly Property Value_master_kbnColumn As Global.System.Data.DataColumn
            Get
                Return Me.m_Value_master_kbnColumn
            End Get
        End Property

        Friend ReadOnly Property Patient_teble_update_itemColumn As Global.System.Data.DataColumn
            Get
                Return Me.m_Patient_teble_update_itemColumn
            End Get
        End Property

        Friend ReadOnly Property Ray_asw_break_flagColumn As Global.System.Data.DataColumn
            Get
                Return Me.m_Ray_asw_break_flagColumn
            End Get
        End Property

        Friend ReadOnly Property Base_idColumn As Global.System.Data.DataColumn
            Get
                Return Me.m_Base_idColumn
            End Get
        End Property

        Friend ReadOnly Property Create_dateColumn As Global.System.Data.DataColumn
            Get
                Return Me.m_Create_dateColumn
            End Get
        End Property

        Friend ReadOnly Property Create_user_idColumn As Global.System.Data.DataColumn
            Get
                Return Me.m_Create_user_idColumn
            End Get
        End Property

        Friend ReadOnly Property Update_dateColumn As Global.System.Data.DataColumn
            Get
                Return Me.m_Update_dateColumn
            End Get
        End Property

        Friend ReadOnly Property Update_user_idColumn As Global.System.Data.DataColumn
            Get
                Return Me.m_Update_user_idColumn
            End Get
        End Property

        Friend ReadOnly Property Data_stateColumn As Global.System.Data.DataColumn
            Get
                Return Me.m_Data_stateColumn
            End Get
        End Property

        Public Sub AddWeb_question_type_masterRow(ByVal row As Web_question_type_masterRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindByPrimaryKey(ByVal question_type_id As Integer) As Web_question_type_masterRow
            Return CType(Me.Rows.Find(New Object() {question_type_id}), Web_question_type_masterRow)
        End Function

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator()
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Web_question_type_masterTable = CType(MyBase.Clone(), Web_question_type_masterTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Web_question_type_masterTable()
        End Function

        Friend Sub InitVars()
            Me.m_Question_type_idColumn = MyBase.Columns("Question_type_id")
            Me.m_Question_nameColumn = MyBase.Columns("Question_name")
            Me.m_Input_type_codeColumn = MyBase.Columns("Input_type_code")
            Me.m_Value_master_kbnColumn = MyBase.Columns("Value_master_kbn")
            Me.m_Patient_teble_update_itemColumn = MyBase.Columns("Patient_teble_update_item")
            Me.m_Ray_asw_break_flagColumn = MyBase.Columns("Ray_asw_break_flag")
            Me.m_Base_idColumn = MyBase.Columns("Base_id")
            Me.m_Create_dateColumn = MyBase.Columns("Create_date")
            Me.m_Create_user_idColumn = MyBase.Columns("Create_user_id")
            Me.m_Update_dateColumn = MyBase.Columns("Update_date")
            Me.m_Update_user_idColumn = MyBase.Columns("Update_user_id")
            Me.m_Data_stateColumn = MyBase.Columns("Data_state")
        End Sub

        Friend Sub InitClass()
            Me.m_Question_type_idColumn = New Global.System.Data.DataColumn("Question_type_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Question_type_idColumn)
            Me.m_Question_type_idColumn.AllowDBNull = False
            Me.m_Question_type_idColumn.Caption = "Question_type_id"
            Me.m_Question_nameColumn = New Global.System.Data.DataColumn("Question_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Question_nameColumn)
            Me.m_Question_nameColumn.AllowDBNull = True
            Me.m_Question_nameColumn.Caption = "Question_name"
            Me.m_Input_type_codeColumn = New Global.System.Data.DataColumn("Input_type_code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Input_type_codeColumn)
            Me.m_Input_type_codeColumn.AllowDBNull = True
            Me.m_Input_type_codeColumn.Caption = "Input_type_code"
            Me.m_Value_master_kbnColumn = New Global.System.Data.DataColumn("Value_master_kbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Value_master_kbnColumn)
            Me.m_Value_master_kbnColumn.AllowDBNull = True
            Me.m_Value_master_kbnColumn.Caption = "Value_master_kbn"
            Me.m_Patient_teble_update_itemColumn = New Global.System.Data.DataColumn("Patient_teble_update_item", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Patient_teble_update_itemColumn)
            Me.m_Patient_teble_update_itemColumn.AllowDBNull = True
            Me.m_Patient_teble_update_itemColumn.Caption = "Patient_teble_update_item"
            Me.m_Ray_asw_break_flagColumn = New Global.System.Data.DataColumn("Ray_asw_break_flag", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Ray_asw_break_flagColumn)
            Me.m_Ray_asw_break_flagColumn.AllowDBNull = True
            Me.m_Ray_asw_break_flagColumn.Caption = "Ray_asw_break_flag"
            Me.m_Base_idColumn = New Global.System.Data.DataColumn("Base_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Base_idColumn)
            Me.m_Base_idColumn.AllowDBNull = True
            Me.m_Base_idColumn.Caption = "Base_id"
            Me.m_Create_dateColumn = New Global.System.Data.DataColumn("Create_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Create_dateColumn)
            Me.m_Create_dateColumn.AllowDBNull = False
            Me.m_Create_dateColumn.Caption = "Create_date"
            Me.m_Create_user_idColumn = New Global.System.Data.DataColumn("Create_user_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Create_user_idColumn)
            Me.m_Create_user_idColumn.AllowDBNull = False
            Me.m_Create_user_idColumn.Caption = "Create_user_id"
            Me.m_Update_dateColumn = New Global.System.Data.DataColumn("Update_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Update_dateColumn)
            Me.m_Update_dateColumn.AllowDBNull = False
            Me.m_Update_dateColumn.Caption = "Update_date"
            Me.m_Update_user_idColumn = New Global.System.Data.DataColumn("Update_user_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Update_user_idColumn)
            Me.m_Update_user_idColumn.AllowDBNull = False
            Me.m_Update_user_idColumn.Caption = "Update_user_id"
            Me.m_Data_stateColumn = New Global.System.Data.DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Data_stateColumn)
            Me.m_Data_stateColumn.AllowDBNull = False
            Me.m_Data_stateColumn.Caption = "Data_state"
        End Sub

        Public Function NewWeb_question_type_masterRow() As Web_question_type_masterRow
            Return CType(Me.NewRow(), Web_question_type_masterRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Web_question_type_masterRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Web_question_type_masterRow)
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

        Public Sub RemoveWeb_question_type_masterRow(ByVal row As Web_question_type_masterRow)
            Me.Rows.Remove(row)
        End Sub

        Public Function AddWeb_question_type_masterRow() As Web_question_type_masterRow
            Dim rowWeb_question_type_masterRow As Web_question_type_masterRow = CType(Me.NewRow(), Web_question_type_masterRow)
            rowWeb_question_type_masterRow.ItemArray = New Object() {0}
            Me.Rows.Add(rowWeb_question_type_masterRow)
            Return rowWeb_question_type_masterRow
        End Function
    End Class
#End Region

#Region "ｱﾝｹｰﾄ設問選択リストDTO"
    <Global.System.Diagnostics.DebuggerStepThrough()>
    Public Class Web_select_value_masterTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private m_Select_value_idColumn As Global.System.Data.DataColumn

        Private m_Question_type_idColumn As Global.System.Data.DataColumn

        Private m_Question_line_idColumn As Global.System.Data.DataColumn

        Private m_Select_value_nameColumn As Global.System.Data.DataColumn

        Private m_SeqColumn As Global.System.Data.DataColumn

        Private m_Patient_table_valueColumn As Global.System.Data.DataColumn

        Private m_Base_idColumn As Global.System.Data.DataColumn

        Private m_Create_dateColumn As Global.System.Data.DataColumn

        Private m_Create_user_idColumn As Global.System.Data.DataColumn

        Private m_Update_dateColumn As Global.System.Data.DataColumn

        Private m_Update_user_idColumn As Global.System.Data.DataColumn

        Private m_Data_stateColumn As Global.System.Data.DataColumn

        Friend Sub New()
            MyBase.New("Web_select_value_masterTable")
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

        <Global.System.ComponentModel.Browsable(False)>
        Public Overloads ReadOnly Property Count As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As Web_select_value_masterRow
            Get
                Return CType(Me.Rows(index), Web_select_value_masterRow)
            End Get
        End Property

        Friend ReadOnly Property Select_value_idColumn As Global.System.Data.DataColumn
            Get
                Return Me.m_Select_value_idColumn
            End Get
        End Property

        Friend ReadOnly Property Question_type_idColumn As Global.System.Data.DataColumn
            Get
                Return Me.m_Question_type_idColumn
            End Get
        End Property

        Friend ReadOnly Property Question_line_idColumn As Global.System.Data.DataColumn
            Get
                Return Me.m_Question_line_idColumn
            End Get
        End Property

        Friend ReadOnly Property Select_value_nameColumn As Global.System.Data.DataColumn
            Get
                Return Me.m_Select_value_nameColumn
            End Get
        End Property

        Friend ReadOnly Property SeqColumn As Global.System.Data.DataColumn
            Get
                Return Me.m_SeqColumn
            End Get
        End Property

        Friend ReadOnly Property Patient_table_valueColumn As Global.System.Data.DataColumn
            Get
                Return Me.m_Patient_table_valueColumn
            End Get
        End Property

        Friend ReadOnly Property Base_idColumn As Global.System.Data.DataColumn
            Get
                Return Me.m_Base_idColumn
            End Get
        End Property

        Friend ReadOnly Property Create_dateColumn As Global.System.Data.DataColumn
            Get
                Return Me.m_Create_dateColumn
            End Get
        End Property

        Friend ReadOnly Property Create_user_idColumn As Global.System.Data.DataColumn
            Get
                Return Me.m_Create_user_idColumn
            End Get
        End Property

        Friend ReadOnly Property Update_dateColumn As Global.System.Data.DataColumn
            Get
                Return Me.m_Update_dateColumn
            End Get
        End Property

        Friend ReadOnly Property Update_user_idColumn As Global.System.Data.DataColumn
            Get
                Return Me.m_Update_user_idColumn
            End Get
        End Property

        Friend ReadOnly Property Data_stateColumn As Global.System.Data.DataColumn
            Get
                Return Me.m_Data_stateColumn
            End Get
        End Property

        Public Sub AddWeb_select_value_masterRow(ByVal row As Web_select_value_masterRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindByPrimaryKey(ByVal select_value_id As Integer) As Web_select_value_masterRow
            Return CType(Me.Rows.Find(New Object() {select_value_id}), Web_select_value_masterRow)
        End Function

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator()
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Web_select_value_masterTable = CType(MyBase.Clone(), Web_select_value_masterTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Web_select_value_masterTable()
        End Function

        Friend Sub InitVars()
            Me.m_Select_value_idColumn = MyBase.Columns("Select_value_id")
            Me.m_Question_type_idColumn = MyBase.Columns("Question_type_id")
            Me.m_Question_line_idColumn = MyBase.Columns("Question_line_id")
            Me.m_Select_value_nameColumn = MyBase.Columns("Select_value_name")
            Me.m_SeqColumn = MyBase.Columns("Seq")
            Me.m_Patient_table_valueColumn = MyBase.Columns("Patient_table_value")
            Me.m_Base_idColumn = MyBase.Columns("Base_id")
            Me.m_Create_dateColumn = MyBase.Columns("Create_date")
            Me.m_Create_user_idColumn = MyBase.Columns("Create_user_id")
            Me.m_Update_dateColumn = MyBase.Columns("Update_date")
            Me.m_Update_user_idColumn = MyBase.Columns("Update_user_id")
            Me.m_Data_stateColumn = MyBase.Columns("Data_state")
        End Sub

        Friend Sub InitClass()
            Me.m_Select_value_idColumn = New Global.System.Data.DataColumn("Select_value_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Select_value_idColumn)
            Me.m_Select_value_idColumn.AllowDBNull = False
            Me.m_Select_value_idColumn.Caption = "Select_value_id"
            Me.m_Question_type_idColumn = New Global.System.Data.DataColumn("Question_type_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Question_type_idColumn)
            Me.m_Question_type_idColumn.AllowDBNull = False
            Me.m_Question_type_idColumn.Caption = "Question_type_id"
            Me.m_Question_line_idColumn = New Global.System.Data.DataColumn("Question_line_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Question_line_idColumn)
            Me.m_Question_line_idColumn.AllowDBNull = False
            Me.m_Question_line_idColumn.Caption = "Question_line_id"
            Me.m_Select_value_nameColumn = New Global.System.Data.DataColumn("Select_value_name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Select_value_nameColumn)
            Me.m_Select_value_nameColumn.AllowDBNull = True
            Me.m_Select_value_nameColumn.Caption = "Select_value_name"
            Me.m_SeqColumn = New Global.System.Data.DataColumn("Seq", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_SeqColumn)
            Me.m_SeqColumn.AllowDBNull = True
            Me.m_SeqColumn.Caption = "Seq"
            Me.m_Patient_table_valueColumn = New Global.System.Data.DataColumn("Patient_table_value", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Patient_table_valueColumn)
            Me.m_Patient_table_valueColumn.AllowDBNull = True
            Me.m_Patient_table_valueColumn.Caption = "Patient_table_value"
            Me.m_Base_idColumn = New Global.System.Data.DataColumn("Base_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Base_idColumn)
            Me.m_Base_idColumn.AllowDBNull = True
            Me.m_Base_idColumn.Caption = "Base_id"
            Me.m_Create_dateColumn = New Global.System.Data.DataColumn("Create_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Create_dateColumn)
            Me.m_Create_dateColumn.AllowDBNull = False
            Me.m_Create_dateColumn.Caption = "Create_date"
            Me.m_Create_user_idColumn = New Global.System.Data.DataColumn("Create_user_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Create_user_idColumn)
            Me.m_Create_user_idColumn.AllowDBNull = False
            Me.m_Create_user_idColumn.Caption = "Create_user_id"
            Me.m_Update_dateColumn = New Global.System.Data.DataColumn("Update_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Update_dateColumn)
            Me.m_Update_dateColumn.AllowDBNull = False
            Me.m_Update_dateColumn.Caption = "Update_date"
            Me.m_Update_user_idColumn = New Global.System.Data.DataColumn("Update_user_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Update_user_idColumn)
            Me.m_Update_user_idColumn.AllowDBNull = False
            Me.m_Update_user_idColumn.Caption = "Update_user_id"
            Me.m_Data_stateColumn = New Global.System.Data.DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.m_Data_stateColumn)
            Me.m_Data_stateColumn.AllowDBNull = False
            Me.m_Data_stateColumn.Caption = "Data_state"
        End Sub

        Public Function NewWeb_select_value_masterRow() As Web_select_value_masterRow
            Return CType(Me.NewRow(), Web_select_value_masterRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Web_select_value_masterRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Web_select_value_masterRow)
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

        Public Sub RemoveWeb_select_value_masterRow(ByVal row As Web_select_value_masterRow)
            Me.Rows.Remove(row)
        End Sub

        Public Function AddWeb_select_value_masterRow() As Web_select_value_masterRow
            Dim rowWeb_select_value_masterRow As Web_select_value_masterRow = CType(Me.NewRow(), Web_select_value_masterRow)
            rowWeb_select_value_masterRow.ItemArray = New Object() {0}
            Me.Rows.Add(rowWeb_select_value_masterRow)
            Return rowWeb_select_value_masterRow
        End Function
    End Class
#End Region
End Namespace
