Imports System.Data
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Text

Imports FENDAZA.Business
Imports FENDAZA.Schema
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums


Namespace Managers
''' <summary>
''' Reads drugallergy_yakutbl_view through DataHandler into lists or typed tables. The class has
''' only select and count methods, so nothing here writes to the view.
''' </summary>
Public NotInheritable Class Drugallergy_yakutbl_viewManager

    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of Drugallergy_yakutbl_view)
        ' The filter needs the view to expose a data_state column, even though data_state is not
        ' copied into the model below.
        Dim whereSQL As String = _
                  String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted))

        Return GetByWhere(whereSQL)

    End Function

    ''' <summary>
    ''' whereSQL follows WHERE unchanged; an empty string returns every row, and Nothing throws on
    ''' the Length check.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(whereSQL As String) As List(Of Drugallergy_yakutbl_view)

        ' Build query text
        Dim sb As New StringBuilder
        sb.Append("SELECT * FROM drugallergy_yakutbl_view")

        ' Execute 
        If whereSQL.Length > 0 Then
            sb.Append(" WHERE ")
            sb.Append(whereSQL)
        End If
        Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString())

        Dim _theList As New List(Of Drugallergy_yakutbl_view)
        ' Each row becomes a model object holding only the drug and allergy columns; no rows gives
        ' an empty list.
        For Each row As DataRow In dt.Rows
            Dim biz As New Drugallergy_yakutbl_view
            ' A column missing from the view makes the DataRow indexer throw ArgumentException.
            biz.Drug_code = Utility.NullToString(row("Drug_code"))
            biz.Drug_name = Utility.NullToString(row("Drug_name"))
            biz.Allergy_num = Utility.NullToZero(row("Allergy_num"))
            biz.Allergy_name = Utility.NullToString(row("Allergy_name"))

            _theList.Add(biz)
        Next

        Return _theList

    End Function

    ''' <summary>
    ''' Uses the same data_state filter as GetAll and returns the typed table.
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As Drugallergy_yakutbl_viewTable

        Dim whereSQL As String = _
                  String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted))

        Return GetTableByWhere(whereSQL)

    End Function

    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(whereSQL As String) As Drugallergy_yakutbl_viewTable

        ' Build query text
        Dim sb As New StringBuilder
        sb.Append("SELECT * FROM drugallergy_yakutbl_view")

        ' Execute 
        If whereSQL.Length > 0 Then
            sb.Append(" WHERE ")
            sb.Append(whereSQL)
        End If
        Dim dt As DataTable = DataHandler.GetDataTable(sb.ToString())

        Dim _theTable As New Drugallergy_yakutbl_viewTable
        For Each row As DataRow In dt.Rows
            ' The row only joins the table once AddDrugallergy_yakutbl_viewRow is called on it.
            Dim drugallergy_yakutbl_row As Drugallergy_yakutbl_viewRow = _theTable.NewDrugallergy_yakutbl_viewRow()
            drugallergy_yakutbl_row.Drug_code = Utility.NullToString(row("Drug_code"))
            drugallergy_yakutbl_row.Drug_name = Utility.NullToString(row("Drug_name"))
            drugallergy_yakutbl_row.Allergy_num = Utility.NullToZero(row("Allergy_num"))
            drugallergy_yakutbl_row.Allergy_name = Utility.NullToString(row("Allergy_name"))

            _theTable.AddDrugallergy_yakutbl_viewRow(drugallergy_yakutbl_row)

        Next

        Return _theTable

    End Function


    ''' <summary>
    ''' Counts the rows that GetAll would return, so it depends on the same data_state column in the
    ''' view.
    ''' </summary>
    Public Shared Function CountAll() As Integer

        Dim whereSQL As String = _
                  String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted))

        Return CountByWhere(whereSQL)

    End Function

    Public Shared Function CountByWhere(whereSQL As String) As Integer

        ' Build query text
        Dim sb As New StringBuilder
        ' COUNT(*) gives 0 when nothing matches, and CInt turns that scalar into an Integer.
        sb.Append("SELECT COUNT(*) FROM drugallergy_yakutbl_view ")
        If whereSQL.Length > 0 Then
            sb.Append(" WHERE ")
            sb.Append(whereSQL)
        End If

        ' Execute 
        Return CInt(DataHandler.GetScalar(sb.ToString()))

    End Function


End Class
End Namespace
