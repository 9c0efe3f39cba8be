Option Strict Off
Option Explicit On
Imports System
Imports System.Data
Imports FENDAZA.Common
Namespace Schema

    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class Mail_controlTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private m_Mail_control_idColumn As Global.System.Data.DataColumn

        Private m_From_addressColumn As Global.System.Data.DataColumn

        Private m_SubjectColumn As Global.System.Data.DataColumn

        Private m_BodyColumn As Global.System.Data.DataColumn

        Private m_Send_kbnColumn As Global.System.Data.DataColumn

        Private m_Send_dateColumn As Global.System.Data.DataColumn

        Private m_Base_idColumn As Global.System.Data.DataColumn

        Private m_Create_dateColumn As Global.System.Data.DataColumn

        Private m_Create_user_idColumn As Global.System.Data.DataColumn

        Private m_Update_dateColumn As Global.System.Data.DataColumn

        Private m_Update_user_idColumn As Global.System.Data.DataColumn

        Private m_Data_stateColumn As Global.System.Data.DataColumn

        Friend Sub New()
            MyBase.New("Mail_controlTable")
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As Mail_controlRow
            Get
                Return CType(Me.Rows(index),Mail_controlRow)
            End Get
        End Property

        Friend ReadOnly Property Mail_control_idColumn() As Global.System.Data.DataColumn
            Get
                Return m_Mail_control_idColumn
            End Get
        End Property

        Friend ReadOnly Property From_addressColumn() As Global.System.Data.DataColumn
            Get
                Return m_From_addressColumn
            End Get
        End Property

        Friend ReadOnly Property SubjectColumn() As Global.System.Data.DataColumn
            Get
                Return m_SubjectColumn
            End Get
        End Property

        Friend ReadOnly Property BodyColumn() As Global.System.Data.DataColumn
            Get
                Return m_BodyColumn
            End Get
        End Property

        Friend ReadOnly Property Send_kbnColumn() As Global.System.Data.DataColumn
            Get
                Return m_Send_kbnColumn
            End Get
        End Property

        Friend ReadOnly Property Send_dateColumn() As Global.System.Data.DataColumn
            Get
                Return m_Send_dateColumn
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

        Public Sub AddMail_controlRow(ByVal row As Mail_controlRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindByPrimaryKey(ByVal mail_control_id As Integer) As Mail_controlRow
            Return CType(Me.Rows.Find(New Object() {mail_control_id}),Mail_controlRow)
        End Function

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Mail_controlTable = CType(MyBase.Clone,Mail_controlTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Mail_controlTable
        End Function

        Friend Sub InitVars()
            Me.m_Mail_control_idColumn = Me.Columns("Mail_control_id")
            Me.m_From_addressColumn = Me.Columns("From_address")
            Me.m_SubjectColumn = Me.Columns("Subject")
            Me.m_BodyColumn = Me.Columns("Body")
            Me.m_Send_kbnColumn = Me.Columns("Send_kbn")
            Me.m_Send_dateColumn = Me.Columns("Send_date")
            Me.m_Base_idColumn = Me.Columns("Base_id")
            Me.m_Create_dateColumn = Me.Columns("Create_date")
            Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
            Me.m_Update_dateColumn = Me.Columns("Update_date")
            Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
            Me.m_Data_stateColumn = Me.Columns("Data_state")
        End Sub

        Friend Sub InitClass()
            Me.m_Mail_control_idColumn = New Global.System.Data.DataColumn("Mail_control_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.m_Mail_control_idColumn)
            Me.m_Mail_control_idColumn.AllowDBNull = false
            Me.m_Mail_control_idColumn.Caption = "Mail_control_id"
            Me.m_From_addressColumn = New Global.System.Data.DataColumn("From_address", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.m_From_addressColumn)
            Me.m_From_addressColumn.AllowDBNull = false
            Me.m_From_addressColumn.Caption = "From_address"
            Me.m_SubjectColumn = New Global.System.Data.DataColumn("Subject", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.m_SubjectColumn)
            Me.m_SubjectColumn.AllowDBNull = false
            Me.m_SubjectColumn.Caption = "Subject"
            Me.m_BodyColumn = New Global.System.Data.DataColumn("Body", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.m_BodyColumn)
            Me.m_BodyColumn.AllowDBNull = false
            Me.m_BodyColumn.Caption = "Body"
            Me.m_Send_kbnColumn = New Global.System.Data.DataColumn("Send_kbn", GetType(Common.Enums.SendKbn), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.m_Send_kbnColumn)
            Me.m_Send_kbnColumn.AllowDBNull = false
            Me.m_Send_kbnColumn.Caption = "Send_kbn"
            Me.m_Send_dateColumn = New Global.System.Data.DataColumn("Send_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.m_Send_dateColumn)
            Me.m_Send_dateColumn.AllowDBNull = false
            Me.m_Send_dateColumn.Caption = "Send_date"
            Me.m_Base_idColumn = New Global.System.Data.DataColumn("Base_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.m_Base_idColumn)
            Me.m_Base_idColumn.AllowDBNull = false
            Me.m_Base_idColumn.Caption = "Base_id"
            Me.m_Create_dateColumn = New Global.System.Data.DataColumn("Create_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.m_Create_dateColumn)
            Me.m_Create_dateColumn.AllowDBNull = false
            Me.m_Create_dateColumn.Caption = "Create_date"
            Me.m_Create_user_idColumn = New Global.System.Data.DataColumn("Create_user_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.m_Create_user_idColumn)
            Me.m_Create_user_idColumn.AllowDBNull = false
            Me.m_Create_user_idColumn.Caption = "Create_user_id"
            Me.m_Update_dateColumn = New Global.System.Data.DataColumn("Update_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.m_Update_dateColumn)
            Me.m_Update_dateColumn.AllowDBNull = false
            Me.m_Update_dateColumn.Caption = "Update_date"
            Me.m_Update_user_idColumn = New Global.System.Data.DataColumn("Update_user_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.m_Update_user_idColumn)
            Me.m_Update_user_idColumn.AllowDBNull = false
            Me.m_Update_user_idColumn.Caption = "Update_user_id"
            Me.m_Data_stateColumn = New Global.System.Data.DataColumn("Data_state", GetType(Common.Enums.DataState), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.m_Data_stateColumn)
            Me.m_Data_stateColumn.AllowDBNull = false
            Me.m_Data_stateColumn.Caption = "Data_state"
        End Sub

        Public Function NewMail_controlRow() As Mail_controlRow
            Return CType(Me.NewRow,Mail_controlRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Mail_controlRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Mail_controlRow)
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

        Public Sub RemoveMail_controlRow(ByVal row As Mail_controlRow)
            Me.Rows.Remove(row)
        End Sub

        Public Function AddMail_controlRow() As Mail_controlRow
            Dim rowMail_controlRow As Mail_controlRow = CType(Me.NewRow,Mail_controlRow)
            Dim columnValuesArray() As Object = New Object() {0}
            rowMail_controlRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowMail_controlRow)
            Return rowMail_controlRow
        End Function

    End Class

    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class Mail_react_viewTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private m_Mail_react_idColumn As Global.System.Data.DataColumn

        Private m_Mail_control_idColumn As Global.System.Data.DataColumn

        Private m_From_addressColumn As Global.System.Data.DataColumn

        Private m_SubjectColumn As Global.System.Data.DataColumn

        Private m_BodyColumn As Global.System.Data.DataColumn

        Private m_Send_kbnColumn As Global.System.Data.DataColumn

        Private m_Send_dateColumn As Global.System.Data.DataColumn

        Private m_Patient_idColumn As Global.System.Data.DataColumn

        Private m_Send_stateColumn As Global.System.Data.DataColumn

        Private m_Mail_react_kbnColumn As Global.System.Data.DataColumn

        Private m_Base_idColumn As Global.System.Data.DataColumn

        Private m_Create_dateColumn As Global.System.Data.DataColumn

        Private m_Create_user_idColumn As Global.System.Data.DataColumn

        Private m_Update_dateColumn As Global.System.Data.DataColumn

        Private m_Update_user_idColumn As Global.System.Data.DataColumn

        Private m_Data_stateColumn As Global.System.Data.DataColumn

        Friend Sub New()
            MyBase.New("Mail_react_viewTable")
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As Mail_react_viewRow
            Get
                Return CType(Me.Rows(index),Mail_react_viewRow)
            End Get
        End Property

        Friend ReadOnly Property Mail_react_idColumn() As Global.System.Data.DataColumn
            Get
                Return m_Mail_react_idColumn
            End Get
        End Property

        Friend ReadOnly Property Mail_control_idColumn() As Global.System.Data.DataColumn
            Get
                Return m_Mail_control_idColumn
            End Get
        End Property

        Friend ReadOnly Property From_addressColumn() As Global.System.Data.DataColumn
            Get
                Return m_From_addressColumn
            End Get
        End Property

        Friend ReadOnly Property SubjectColumn() As Global.System.Data.DataColumn
            Get
                Return m_SubjectColumn
            End Get
        End Property

        Friend ReadOnly Property BodyColumn() As Global.System.Data.DataColumn
            Get
                Return m_BodyColumn
            End Get
        End Property

        Friend ReadOnly Property Send_kbnColumn() As Global.System.Data.DataColumn
            Get
                Return m_Send_kbnColumn
            End Get
        End Property

        Friend ReadOnly Property Send_dateColumn() As Global.System.Data.DataColumn
            Get
                Return m_Send_dateColumn
            End Get
        End Property

        Friend ReadOnly Property Patient_idColumn() As Global.System.Data.DataColumn
            Get
                Return m_Patient_idColumn
            End Get
        End Property

        Friend ReadOnly Property Send_stateColumn() As Global.System.Data.DataColumn
            Get
                Return m_Send_stateColumn
            End Get
        End Property

        Friend ReadOnly Property Mail_react_kbnColumn() As Global.System.Data.DataColumn
            Get
                Return m_Mail_react_kbnColumn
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

        Public Sub AddMail_react_viewRow(ByVal row As Mail_react_viewRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindByPrimaryKey(ByVal mail_react_id As Integer) As Mail_react_viewRow
            Return CType(Me.Rows.Find(New Object() {mail_react_id}),Mail_react_viewRow)
        End Function

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Mail_react_viewTable = CType(MyBase.Clone,Mail_react_viewTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Mail_react_viewTable
        End Function

        Friend Sub InitVars()
            Me.m_Mail_react_idColumn = Me.Columns("Mail_react_id")
            Me.m_Mail_control_idColumn = Me.Columns("Mail_control_id")
            Me.m_From_addressColumn = Me.Columns("From_address")
            Me.m_SubjectColumn = Me.Columns("Subject")
            Me.m_BodyColumn = Me.Columns("Body")
            Me.m_Send_kbnColumn = Me.Columns("Send_kbn")
            Me.m_Send_dateColumn = Me.Columns("Send_date")
            Me.m_Patient_idColumn = Me.Columns("Patient_id")
            Me.m_Send_stateColumn = Me.Columns("Send_state")
            Me.m_Mail_react_kbnColumn = Me.Columns("Mail_react_kbn")
            Me.m_Base_idColumn = Me.Columns("Base_id")
            Me.m_Create_dateColumn = Me.Columns("Create_date")
            Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
            Me.m_Update_dateColumn = Me.Columns("Update_date")
            Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
            Me.m_Data_stateColumn = Me.Columns("Data_state")
        End Sub

        Friend Sub InitClass()
            Me.m_Mail_react_idColumn = New Global.System.Data.DataColumn("Mail_react_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.m_Mail_react_idColumn)
            Me.m_Mail_react_idColumn.AllowDBNull = false
            Me.m_Mail_react_idColumn.Caption = "Mail_react_id"
            Me.m_Mail_control_idColumn = New Global.System.Data.DataColumn("Mail_control_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.m_Mail_control_idColumn)
            Me.m_Mail_control_idColumn.AllowDBNull = false
            Me.m_Mail_control_idColumn.Caption = "Mail_control_id"
            Me.m_From_addressColumn = New Global.System.Data.DataColumn("From_address", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.m_From_addressColumn)
            Me.m_From_addressColumn.AllowDBNull = false
            Me.m_From_addressColumn.Caption = "From_address"
            Me.m_SubjectColumn = New Global.System.Data.DataColumn("Subject", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.m_SubjectColumn)
            Me.m_SubjectColumn.AllowDBNull = false
            Me.m_SubjectColumn.Caption = "Subject"
            Me.m_BodyColumn = New Global.System.Data.DataColumn("Body", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.m_BodyColumn)
            Me.m_BodyColumn.AllowDBNull = false
            Me.m_BodyColumn.Caption = "Body"
            Me.m_Send_kbnColumn = New Global.System.Data.DataColumn("Send_kbn", GetType(Common.Enums.SendKbn), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.m_Send_kbnColumn)
            Me.m_Send_kbnColumn.AllowDBNull = false
            Me.m_Send_kbnColumn.Caption = "Send_kbn"
            Me.m_Send_dateColumn = New Global.System.Data.DataColumn("Send_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.m_Send_dateColumn)
            Me.m_Send_dateColumn.AllowDBNull = false
            Me.m_Send_dateColumn.Caption = "Send_date"
            Me.m_Patient_idColumn = New Global.System.Data.DataColumn("Patient_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.m_Patient_idColumn)
            Me.m_Patient_idColumn.AllowDBNull = false
            Me.m_Patient_idColumn.Caption = "Patient_id"
            Me.m_Send_stateColumn = New Global.System.Data.DataColumn("Send_state", GetType(Common.Enums.SendState), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.m_Send_stateColumn)
            Me.m_Send_stateColumn.AllowDBNull = false
            Me.m_Send_stateColumn.Caption = "Send_state"
            Me.m_Mail_react_kbnColumn = New Global.System.Data.DataColumn("Mail_react_kbn", GetType(Common.Enums.MailReactKbn), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.m_Mail_react_kbnColumn)
            Me.m_Mail_react_kbnColumn.AllowDBNull = false
            Me.m_Mail_react_kbnColumn.Caption = "Mail_react_kbn"
            Me.m_Base_idColumn = New Global.System.Data.DataColumn("Base_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.m_Base_idColumn)
            Me.m_Base_idColumn.AllowDBNull = false
            Me.m_Base_idColumn.Caption = "Base_id"
            Me.m_Create_dateColumn = New Global.System.Data.DataColumn("Create_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.m_Create_dateColumn)
            Me.m_Create_dateColumn.AllowDBNull = false
            Me.m_Create_dateColumn.Caption = "Create_date"
            Me.m_Create_user_idColumn = New Global.System.Data.DataColumn("Create_user_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.m_Create_user_idColumn)
            Me.m_Create_user_idColumn.AllowDBNull = false
            Me.m_Create_user_idColumn.Caption = "Create_user_id"
            Me.m_Update_dateColumn = New Global.System.Data.DataColumn("Update_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.m_Update_dateColumn)
            Me.m_Update_dateColumn.AllowDBNull = false
            Me.m_Update_dateColumn.Caption = "Update_date"
            Me.m_Update_user_idColumn = New Global.System.Data.DataColumn("Update_user_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.m_Update_user_idColumn)
            Me.m_Update_user_idColumn.AllowDBNull = false
            Me.m_Update_user_idColumn.Caption = "Update_user_id"
            Me.m_Data_stateColumn = New Global.System.Data.DataColumn("Data_state", GetType(Common.Enums.DataState), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.m_Data_stateColumn)
            Me.m_Data_stateColumn.AllowDBNull = false
            Me.m_Data_stateColumn.Caption = "Data_state"
        End Sub

        Public Function NewMail_react_viewRow() As Mail_react_viewRow
            Return CType(Me.NewRow,Mail_react_viewRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Mail_react_viewRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Mail_react_viewRow)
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

        Public Sub RemoveMail_react_viewRow(ByVal row As Mail_react_viewRow)
            Me.Rows.Remove(row)
        End Sub

        Public Function AddMail_react_viewRow() As Mail_react_viewRow
            Dim rowMail_react_viewRow As Mail_react_viewRow = CType(Me.NewRow,Mail_react_viewRow)
            Dim columnValuesArray() As Object = New Object() {0}
            rowMail_react_viewRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowMail_react_viewRow)
            Return rowMail_react_viewRow
        End Function

    End Class

End Namespace
