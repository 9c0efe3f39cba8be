Option Explicit On
Option Strict On

Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data

Namespace Schema

    ''' <summary>文書種別マスタ</summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Public Class Documentmst_v6Table
        Inherits DataTable
        Implements System.Collections.IEnumerable

#Region "Column定義"
        Private m_Document_typeColumn As DataColumn
        Private m_Document_seqColumn As DataColumn
        Private m_Document_nameColumn As DataColumn
        Private m_Insurance_flgColumn As DataColumn
        Private m_Dentistry_kbnColumn As DataColumn
        Private m_Remark_only_flgColumn As DataColumn
        Private m_Karte_kbnColumn As DataColumn
        Private m_Karte_colorColumn As DataColumn
        Private m_Type_nameColumn As DataColumn
        Private m_Karte_typeColumn As DataColumn
        Private m_Base_idColumn As DataColumn
        Private m_Create_dateColumn As DataColumn
        Private m_Create_user_idColumn As DataColumn
        Private m_Update_dateColumn As DataColumn
        Private m_Update_user_idColumn As DataColumn
        Private m_Data_stateColumn As DataColumn
#End Region

        Friend Sub New()
            MyBase.New("Documentmst_v6Table")
            InitClass()
        End Sub

        Friend Sub New(table As DataTable)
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

        <Browsable(False)>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As Documentmst_v6Row
            Get
                Return CType(Rows(index), Documentmst_v6Row)
            End Get
        End Property

#Region "Rowプロパティー"
        Friend ReadOnly Property Document_typeColumn() As DataColumn
            Get
                Return m_Document_typeColumn
            End Get
        End Property
        Friend ReadOnly Property Document_seqColumn() As DataColumn
            Get
                Return m_Document_seqColumn
            End Get
        End Property
        Friend ReadOnly Property Document_nameColumn() As DataColumn
            Get
                Return m_Document_nameColumn
            End Get
        End Property
        Friend ReadOnly Property Insurance_flgColumn() As DataColumn
            Get
                Return m_Insurance_flgColumn
            End Get
        End Property
        Friend ReadOnly Property Dentistry_kbnColumn() As DataColumn
            Get
                Return m_Dentistry_kbnColumn
            End Get
        End Property
        Friend ReadOnly Property Remark_only_flgColumn() As DataColumn
            Get
                Return m_Remark_only_flgColumn
            End Get
        End Property
        Friend ReadOnly Property Karte_kbnColumn() As DataColumn
            Get
                Return m_Karte_kbnColumn
            End Get
        End Property
        Friend ReadOnly Property Karte_colorColumn() As DataColumn
            Get
                Return m_Karte_colorColumn
            End Get
        End Property
        Friend ReadOnly Property Type_nameColumn() As DataColumn
            Get
                Return m_Type_nameColumn
            End Get
        End Property
        Friend ReadOnly Property Karte_typeColumn() As DataColumn
            Get
                Return m_Karte_typeColumn
            End Get
        End Property
        Friend ReadOnly Property Base_idColumn() As DataColumn
            Get
                Return m_Base_idColumn
            End Get
        End Property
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
        Friend ReadOnly Property Data_stateColumn() As DataColumn
            Get
                Return m_Data_stateColumn
            End Get
        End Property
#End Region

        Public Overloads Sub AddDocumentmst_v6Row(row As Documentmst_v6Row)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function FindByPrimaryKey(document_type As Int32) As Documentmst_v6Row
            Return CType(Me.Rows.Find(New Object() {document_type}), Documentmst_v6Row)
        End Function

        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator()
        End Function

        Public Overrides Function Clone() As DataTable
            Dim cln As Documentmst_v6Table = CType(MyBase.Clone(), Documentmst_v6Table)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As DataTable
            Return New Documentmst_v6Table()
        End Function

        Friend Sub InitVars()
#Region "Column取得"
            m_Document_typeColumn = MyBase.Columns("Document_type")
            m_Document_seqColumn = MyBase.Columns("Document_seq")
            m_Document_nameColumn = MyBase.Columns("Document_name")
            m_Insurance_flgColumn = MyBase.Columns("Insurance_flg")
            m_Dentistry_kbnColumn = MyBase.Columns("Dentistry_kbn")
            m_Remark_only_flgColumn = MyBase.Columns("Remark_only_flg")
            m_Karte_kbnColumn = MyBase.Columns("Karte_kbn")
            m_Karte_colorColumn = MyBase.Columns("Karte_color")
            m_Type_nameColumn = MyBase.Columns("Type_name")
            m_Karte_typeColumn = MyBase.Columns("Karte_type")
            m_Base_idColumn = MyBase.Columns("Base_id")
            m_Create_dateColumn = MyBase.Columns("Create_date")
            m_Create_user_idColumn = MyBase.Columns("Create_user_id")
            m_Update_dateColumn = MyBase.Columns("Update_date")
            m_Update_user_idColumn = MyBase.Columns("Update_user_id")
            m_Data_stateColumn = MyBase.Columns("Data_state")
#End Region
        End Sub

        Friend Sub InitClass()
#Region "Column定義"
            m_Document_typeColumn = New DataColumn("Document_type", GetType(Int32), Nothing, MappingType.Element)
            MyBase.Columns.Add(m_Document_typeColumn)
            m_Document_typeColumn.AllowDBNull = False
            m_Document_typeColumn.Caption = "Document_type"
            m_Document_seqColumn = New DataColumn("Document_seq", GetType(Int32), Nothing, MappingType.Element)
            MyBase.Columns.Add(m_Document_seqColumn)
            m_Document_seqColumn.AllowDBNull = True
            m_Document_seqColumn.Caption = "Document_seq"
            m_Document_nameColumn = New DataColumn("Document_name", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(m_Document_nameColumn)
            m_Document_nameColumn.AllowDBNull = True
            m_Document_nameColumn.Caption = "Document_name"
            m_Insurance_flgColumn = New DataColumn("Insurance_flg", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(m_Insurance_flgColumn)
            m_Insurance_flgColumn.AllowDBNull = True
            m_Insurance_flgColumn.Caption = "Insurance_flg"
            m_Dentistry_kbnColumn = New DataColumn("Dentistry_kbn", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(m_Dentistry_kbnColumn)
            m_Dentistry_kbnColumn.AllowDBNull = True
            m_Dentistry_kbnColumn.Caption = "Dentistry_kbn"
            m_Remark_only_flgColumn = New DataColumn("Remark_only_flg", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(m_Remark_only_flgColumn)
            m_Remark_only_flgColumn.AllowDBNull = True
            m_Remark_only_flgColumn.Caption = "Remark_only_flg"
            m_Karte_kbnColumn = New DataColumn("Karte_kbn", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(m_Karte_kbnColumn)
            m_Karte_kbnColumn.AllowDBNull = True
            m_Karte_kbnColumn.Caption = "Karte_kbn"
            m_Karte_colorColumn = New DataColumn("Karte_color", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(m_Karte_colorColumn)
            m_Karte_colorColumn.AllowDBNull = True
            m_Karte_colorColumn.Caption = "Karte_color"
            m_Type_nameColumn = New DataColumn("Type_name", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(m_Type_nameColumn)
            m_Type_nameColumn.AllowDBNull = True
            m_Type_nameColumn.Caption = "Type_name"
            m_Karte_typeColumn = New DataColumn("Karte_type", GetType(Int32), Nothing, MappingType.Element)
            MyBase.Columns.Add(m_Karte_typeColumn)
            m_Karte_typeColumn.AllowDBNull = True
            m_Karte_typeColumn.Caption = "Karte_type"
            m_Base_idColumn = New DataColumn("Base_id", GetType(Int32), Nothing, MappingType.Element)
            MyBase.Columns.Add(m_Base_idColumn)
            m_Base_idColumn.AllowDBNull = True
            m_Base_idColumn.Caption = "Base_id"
            m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, MappingType.Element)
            MyBase.Columns.Add(m_Create_dateColumn)
            m_Create_dateColumn.AllowDBNull = False
            m_Create_dateColumn.Caption = "Create_date"
            m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Int32), Nothing, MappingType.Element)
            MyBase.Columns.Add(m_Create_user_idColumn)
            m_Create_user_idColumn.AllowDBNull = False
            m_Create_user_idColumn.Caption = "Create_user_id"
            m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, MappingType.Element)
            MyBase.Columns.Add(m_Update_dateColumn)
            m_Update_dateColumn.AllowDBNull = False
            m_Update_dateColumn.Caption = "Update_date"
            m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Int32), Nothing, MappingType.Element)
            MyBase.Columns.Add(m_Update_user_idColumn)
            m_Update_user_idColumn.AllowDBNull = False
            m_Update_user_idColumn.Caption = "Update_user_id"
            m_Data_stateColumn = New DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, MappingType.Element)
            MyBase.Columns.Add(m_Data_stateColumn)
            m_Data_stateColumn.AllowDBNull = False
            m_Data_stateColumn.Caption = "Data_state"
#End Region
        End Sub

        Public Function NewDocumentmst_v6Row() As Documentmst_v6Row
            Return CType(Me.NewRow(), Documentmst_v6Row)
        End Function

        Protected Overrides Function NewRowFromBuilder(builder As DataRowBuilder) As DataRow
            Return New Documentmst_v6Row(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(Documentmst_v6Row)
        End Function

        Protected Overrides Sub OnRowChanged(e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
        End Sub

        Protected Overrides Sub OnRowChanging(e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)

        End Sub

        Protected Overrides Sub OnRowDeleted(e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)

        End Sub

        Protected Overrides Sub OnRowDeleting(e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)

        End Sub

        Public Sub RemoveDocumentmst_v6Row(row As Documentmst_v6Row)
            Me.Rows.Remove(row)
        End Sub

        Public Overloads Function AddDocumentmst_v6Row() As Documentmst_v6Row
            Dim rowDocumentmst_v6Row As Documentmst_v6Row = CType(Me.NewRow(), Documentmst_v6Row)
            rowDocumentmst_v6Row.ItemArray = New Object() {0}
            Me.Rows.Add(rowDocumentmst_v6Row)
            Return rowDocumentmst_v6Row
        End Function

    End Class

#Region "旧scr用"

    ''' <summary>文書管理テーブル</summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Public Class DocumentTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

#Region "Column定義"
        Private m_Document_idColumn As DataColumn
        Private m_File_nameColumn As DataColumn
        Private m_Patient_idColumn As DataColumn
        Private m_TagColumn As DataColumn
        Private m_MemoColumn As DataColumn
        Private m_SeqColumn As DataColumn
        Private m_Import_dateColumn As DataColumn
        Private m_Document_tag_idColumn As DataColumn
        Private m_Extra_pathColumn As DataColumn
        Private m_Base_idColumn As DataColumn
        Private m_Create_dateColumn As DataColumn
        Private m_Create_user_idColumn As DataColumn
        Private m_Update_dateColumn As DataColumn
        Private m_Update_user_idColumn As DataColumn
        Private m_Data_stateColumn As DataColumn
#End Region

        Friend Sub New()
            MyBase.New("DocumentTable")
            InitClass()
        End Sub

        Friend Sub New(table As DataTable)
            MyBase.New(table.TableName)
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

        <Browsable(False)>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As DocumentRow
            Get
                Return CType(Me.Rows(index), DocumentRow)
            End Get
        End Property

#Region "Rowプロパティー"
        Friend ReadOnly Property Document_idColumn() As DataColumn
            Get
                Return m_Document_idColumn
            End Get
        End Property
        Friend ReadOnly Property File_nameColumn() As DataColumn
            Get
                Return m_File_nameColumn
            End Get
        End Property
        Friend ReadOnly Property Patient_idColumn() As DataColumn
            Get
                Return m_Patient_idColumn
            End Get
        End Property
        Friend ReadOnly Property TagColumn() As DataColumn
            Get
                Return m_TagColumn
            End Get
        End Property
        Friend ReadOnly Property MemoColumn() As DataColumn
            Get
                Return m_MemoColumn
            End Get
        End Property
        Friend ReadOnly Property SeqColumn() As DataColumn
            Get
                Return m_SeqColumn
            End Get
        End Property
        Friend ReadOnly Property Import_dateColumn() As DataColumn
            Get
                Return m_Import_dateColumn
            End Get
        End Property
        Friend ReadOnly Property Document_tag_idColumn() As DataColumn
            Get
                Return m_Document_tag_idColumn
            End Get
        End Property
        Friend ReadOnly Property Extra_pathColumn() As DataColumn
            Get
                Return m_Extra_pathColumn
            End Get
        End Property
        Friend ReadOnly Property Base_idColumn() As DataColumn
            Get
                Return m_Base_idColumn
            End Get
        End Property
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
        Friend ReadOnly Property Data_stateColumn() As DataColumn
            Get
                Return m_Data_stateColumn
            End Get
        End Property
#End Region

        Public Overloads Sub AddDocumentRow(ByVal row As DocumentRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function FindByPrimaryKey(ByVal document_id As Int32) As DocumentRow
            Return CType(Me.Rows.Find(New Object() {document_id}), DocumentRow)
        End Function

        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As DataTable
            Dim cln As DocumentTable = CType(MyBase.Clone, DocumentTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As DataTable
            Return New DocumentTable()
        End Function

        Friend Sub InitVars()
#Region "Column取得"
            m_Document_idColumn = MyBase.Columns("Document_id")
            m_File_nameColumn = MyBase.Columns("File_name")
            m_Patient_idColumn = MyBase.Columns("Patient_id")
            m_TagColumn = MyBase.Columns("Tag")
            m_MemoColumn = MyBase.Columns("Memo")
            m_SeqColumn = MyBase.Columns("Seq")
            m_Import_dateColumn = MyBase.Columns("Import_date")
            m_Document_tag_idColumn = MyBase.Columns("Document_tag_id")
            m_Extra_pathColumn = MyBase.Columns("Extra_path")
            m_Base_idColumn = MyBase.Columns("Base_id")
            m_Create_dateColumn = MyBase.Columns("Create_date")
            m_Create_user_idColumn = MyBase.Columns("Create_user_id")
            m_Update_dateColumn = MyBase.Columns("Update_date")
            m_Update_user_idColumn = MyBase.Columns("Update_user_id")
            m_Data_stateColumn = MyBase.Columns("Data_state")
#End Region
        End Sub

        Friend Sub InitClass()
#Region "Column定義"
            m_Document_idColumn = New DataColumn("Document_id", GetType(Int32), Nothing, MappingType.Element)
            MyBase.Columns.Add(m_Document_idColumn)
            m_Document_idColumn.AllowDBNull = False
            m_Document_idColumn.Caption = "Document_id"
            m_File_nameColumn = New DataColumn("File_name", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(m_File_nameColumn)
            m_File_nameColumn.AllowDBNull = False
            m_File_nameColumn.Caption = "File_name"
            m_Patient_idColumn = New DataColumn("Patient_id", GetType(Int32), Nothing, MappingType.Element)
            MyBase.Columns.Add(m_Patient_idColumn)
            m_Patient_idColumn.AllowDBNull = False
            m_Patient_idColumn.Caption = "Patient_id"
            m_TagColumn = New DataColumn("Tag", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(m_TagColumn)
            m_TagColumn.AllowDBNull = False
            m_TagColumn.Caption = "Tag"
            m_MemoColumn = New DataColumn("Memo", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(m_MemoColumn)
            m_MemoColumn.AllowDBNull = True
            m_MemoColumn.Caption = "Memo"
            m_SeqColumn = New DataColumn("Seq", GetType(Int32), Nothing, MappingType.Element)
            MyBase.Columns.Add(m_SeqColumn)
            m_SeqColumn.AllowDBNull = False
            m_SeqColumn.Caption = "Seq"
            m_Import_dateColumn = New DataColumn("Import_date", GetType(Date), Nothing, MappingType.Element)
            MyBase.Columns.Add(m_Import_dateColumn)
            m_Import_dateColumn.AllowDBNull = False
            m_Import_dateColumn.Caption = "Import_date"
            m_Document_tag_idColumn = New DataColumn("Document_tag_id", GetType(Int32), Nothing, MappingType.Element)
            MyBase.Columns.Add(m_Document_tag_idColumn)
            m_Document_tag_idColumn.AllowDBNull = True
            m_Document_tag_idColumn.Caption = "Document_tag_id"
            m_Extra_pathColumn = New DataColumn("Extra_path", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(m_Extra_pathColumn)
            m_Extra_pathColumn.AllowDBNull = True
            m_Extra_pathColumn.Caption = "Extra_path"
            m_Base_idColumn = New DataColumn("Base_id", GetType(Int32), Nothing, MappingType.Element)
            MyBase.Columns.Add(m_Base_idColumn)
            m_Base_idColumn.AllowDBNull = False
            m_Base_idColumn.Caption = "Base_id"
            m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, MappingType.Element)
            MyBase.Columns.Add(m_Create_dateColumn)
            m_Create_dateColumn.AllowDBNull = False
            m_Create_dateColumn.Caption = "Create_date"
            m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Int32), Nothing, MappingType.Element)
            MyBase.Columns.Add(m_Create_user_idColumn)
            m_Create_user_idColumn.AllowDBNull = False
            m_Create_user_idColumn.Caption = "Create_user_id"
            m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, MappingType.Element)
            MyBase.Columns.Add(m_Update_dateColumn)
            m_Update_dateColumn.AllowDBNull = False
            m_Update_dateColumn.Caption = "Update_date"
            m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Int32), Nothing, MappingType.Element)
            MyBase.Columns.Add(m_Update_user_idColumn)
            m_Update_user_idColumn.AllowDBNull = False
            m_Update_user_idColumn.Caption = "Update_user_id"
            m_Data_stateColumn = New DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, MappingType.Element)
            MyBase.Columns.Add(m_Data_stateColumn)
            m_Data_stateColumn.AllowDBNull = False
            m_Data_stateColumn.Caption = "Data_state"
#End Region
        End Sub

        Public Function NewDocumentRow() As DocumentRow
            Return CType(Me.NewRow(), DocumentRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New DocumentRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(DocumentRow)
        End Function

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

        Public Sub RemoveDocumentRow(ByVal row As DocumentRow)
            Me.Rows.Remove(row)
        End Sub

        Public Overloads Function AddDocumentRow() As DocumentRow
            Dim rowDocumentRow As DocumentRow = CType(Me.NewRow, DocumentRow)
            rowDocumentRow.ItemArray = New Object() {0}
            Me.Rows.Add(rowDocumentRow)
            Return rowDocumentRow
        End Function

    End Class
#End Region
End Namespace
