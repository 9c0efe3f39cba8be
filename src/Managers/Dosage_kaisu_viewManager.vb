Imports System.Text
Imports System.ComponentModel
Imports FENDAZA.Common
Imports FENDAZA.Business
Imports FENDAZA.Common.Utility
Imports FENDAZA.Common.Enums

Namespace Managers
''' <summary>
''' Every member is Shared and the class only reads: it maps three columns of dosage_kaisu_view into
''' Dosage_kaisu_view objects or typed schema rows. There are no insert, update or delete methods.
''' </summary>
Public NotInheritable Class Dosage_kaisu_viewManager

#Region "Constructors"
    Public Sub New()

    End Sub
#End Region

#Region "Methods:Public"

    ' <summary>
    ' Find by Primary Keys.
    ' </summary>
    <System.ComponentModel.DataObjectMethod(ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey(ByVal medical_code As Int32) As FENDAZA.Business.Dosage_kaisu_view
        Dim sql As New StringBuilder

        ' SELECT * FROM [table name] WHERE [primary key column name] = [primary key value]
        sql.Append("SELECT * FROM dosage_kaisu_view WHERE ")
        ' Here medical_code is the lookup key and is passed as an integer through ToSqlValue.
        sql.Append(String.Format("medical_code = {0}", ToSqlValue(medical_code)))
        ' The query filters on data_state, so the view must expose that column even though it is
        ' never mapped below.
        sql.Append(String.Format(" AND data_state <> {0}", ToSqlValue(DataState.Deleted)))

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
        If dt.Rows.Count = 0 Then
            ' A missing code and a code whose row is marked Deleted both return Nothing.
            Return Nothing
        End If

        ' Loading a single row
        Dim dr As DataRow = dt.Rows(0)
        Dim bdosage_kaisu_view As New FENDAZA.Business.Dosage_kaisu_view

        ' Only these three columns are mapped. Any other columns in the view are read by SELECT *
        ' but dropped.
        bdosage_kaisu_view.Medical_code = NullToZero(dr("Medical_code"))
        bdosage_kaisu_view.Name = NullToString(dr("Name"))
        bdosage_kaisu_view.Kaisu = NullToZero(dr("Kaisu"))

        Return bdosage_kaisu_view

    End Function

    ' <summary>
    ' Get records.
    ' </summary>
    <System.ComponentModel.DataObjectMethod(ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of FENDAZA.Business.Dosage_kaisu_view)
        ' Delegates to GetByWhere with only the soft-delete condition. There is no ORDER BY.
        Return GetByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))
    End Function

    ' <summary>
    ' Find by its WHERE clause condition with GET parameters.
    ' </summary>
    <System.ComponentModel.DataObjectMethod(ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of FENDAZA.Business.Dosage_kaisu_view)
        Dim sql As New StringBuilder

        sql.Append("SELECT * FROM dosage_kaisu_view")

        ' An empty condition returns every row, including deleted ones. A non-empty one is
        ' appended verbatim and must already be valid SQL.
        If (whereSQL.Length > 0) Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

        ' Loading rows
        Dim bdosage_kaisu_view_list As New List(Of FENDAZA.Business.Dosage_kaisu_view)
        ' When no rows match, an empty list is returned rather than Nothing.
        For Each dr As DataRow In dt.Rows
            ' Loading a single row
            Dim bdosage_kaisu_view As New FENDAZA.Business.Dosage_kaisu_view

            bdosage_kaisu_view.Medical_code = NullToZero(dr("Medical_code"))
            bdosage_kaisu_view.Name = NullToString(dr("Name"))
            bdosage_kaisu_view.Kaisu = NullToZero(dr("Kaisu"))

            ' Add in list
            bdosage_kaisu_view_list.Add(bdosage_kaisu_view)

        Next

        Return bdosage_kaisu_view_list

    End Function

    ' <summary>
    ' Fill DataTable.
    ' </summary>
    <System.ComponentModel.DataObjectMethod(ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As FENDAZA.Schema.Dosage_kaisu_viewTable
        ' Returns the same rows as GetAll, but as a typed DataTable.
        Return GetTableByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))
    End Function

    ' <summary>
    ' Find by its WHERE clause condition with GET parameters.
    ' </summary>
    <System.ComponentModel.DataObjectMethod(ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As FENDAZA.Schema.Dosage_kaisu_viewTable
        Dim sql As New StringBuilder

        sql.Append("SELECT * FROM dosage_kaisu_view")
        If (whereSQL.Length > 0) Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
        ' New rows come from NewDosage_kaisu_viewRow and are added one by one. The mapping must
        ' stay in step with GetByWhere and GetByPrimaryKey.
        Dim dtTable As New FENDAZA.Schema.Dosage_kaisu_viewTable

        ' Loading rows
        For Each dr As DataRow In dt.Rows
            ' Loading a single row
            Dim drTable As FENDAZA.Schema.Dosage_kaisu_viewRow = dtTable.NewDosage_kaisu_viewRow

            drTable.Medical_code = NullToZero(dr("Medical_code"))
            drTable.Name = NullToString(dr("Name"))
            drTable.Kaisu = NullToZero(dr("Kaisu"))

            ' Add in list
            dtTable.AddDosage_kaisu_viewRow(drTable)
        Next

        Return dtTable

    End Function


#End Region

#Region "Counting"

    ' <summary>
    ' Count all.
    ' </summary>
    Public Shared Function CountAll() As Integer
        ' Counts the rows that GetAll would return.
        Return CountByWhere(String.Format("data_state <> {0}", ToSqlValue(DataState.Deleted)))
    End Function

    ' <summary>
    ' Count by condition.
    ' </summary>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
        Dim sql As New StringBuilder

        ' Do the COUNT() and retrieve the single value
        sql.Append("SELECT COUNT(*) FROM dosage_kaisu_view ")

        If (whereSQL.Length > 0) Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        ' The single COUNT(*) value from GetScalar is converted to Integer.
        Return CType(DataHandler.GetScalar(sql.ToString), Integer)
    End Function

#End Region

End Class
End Namespace
