Imports System.Collections.Generic
Imports System.Text

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports FENDAZA.Schema
Imports FENDAZA.Business

Namespace Managers
    ''' <summary>
    ''' Exposes only shared methods that read yohoyoryo_all_view, either as a List of
    ''' Yohoyoryo_all_view objects or as a Yohoyoryo_all_viewTable, plus row counts; every method
    ''' builds its SQL text and passes it to DataHandler.
    ''' </summary>
    Public NotInheritable Class Yohoyoryo_all_viewManager

#Region "Retrieval Methods"

        ''' <summary>
        ''' Marked as a Select data-object method so designer-bound data sources can list it; the
        ''' False argument means it is not the default Select method.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetAll() As List(Of Yohoyoryo_all_view)
            ' Excludes rows whose data_state equals DataState.Deleted and delegates everything
            ' else to GetByWhere, so GetAll and CountAll apply the same filter.
            Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        End Function

        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Yohoyoryo_all_view)
            Dim sql As New StringBuilder()
            sql.Append("SELECT * FROM yohoyoryo_all_view")

            ' An empty condition yields a bare SELECT over the whole view, so deleted rows are
            ' included; for example, "Drug_code = 'A1'" becomes "SELECT * FROM yohoyoryo_all_view
            ' WHERE Drug_code = 'A1'".
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

            Dim collection As New List(Of Yohoyoryo_all_view)()
            Dim obj As Yohoyoryo_all_view
            ' No ORDER BY is added, so the list keeps whatever row order the database returns, and
            ' an empty result gives an empty list rather than Nothing.
            For Each row As DataRow In dt.Rows
                obj = New Yohoyoryo_all_view()
                ' Each of the 21 columns is read by name and stored as a string through
                ' Utility.NullToString, so a column missing from the view makes the DataRow
                ' indexer throw.
                obj.Drug_code = Utility.NullToString(row("Drug_code"))
                obj.Drug_name = Utility.NullToString(row("Drug_name"))
                obj.Yoho_nenrei_taiju_menseki_kubun = Utility.NullToString(row("Yoho_nenrei_taiju_menseki_kubun"))
                obj.Yoho_nenrei_kubun_code = Utility.NullToString(row("Yoho_nenrei_kubun_code"))
                obj.Nenrei_kubun_mei = Utility.NullToString(row("Nenrei_kubun_mei"))
                obj.Nenrei_kubun_nenrei_kansan_saisho = Utility.NullToString(row("Nenrei_kubun_nenrei_kansan_saisho"))
                obj.Nenrei_kubun_nenrei_kansan_saidai = Utility.NullToString(row("Nenrei_kubun_nenrei_kansan_saidai"))
                obj.Nenrei_kubun_nissu_kansan_saisho = Utility.NullToString(row("Nenrei_kubun_nissu_kansan_saisho"))
                obj.Nenrei_kubun_nissu_kansa_saidai = Utility.NullToString(row("Nenrei_kubun_nissu_kansa_saidai"))
                obj.Yoho_taiju_keisu = Utility.NullToString(row("Yoho_taiju_keisu"))
                obj.Yoho_taihyomenseki_keisu = Utility.NullToString(row("Yoho_taihyomenseki_keisu"))
                obj.Yoho_toyoryo_kubun = Utility.NullToString(row("Yoho_toyoryo_kubun"))
                obj.Yoho_toyokaisu_kubun_jogen = Utility.NullToString(row("Yoho_toyokaisu_kubun_jogen"))
                obj.Toyokaisu_mei = Utility.NullToString(row("Toyokaisu_mei"))
                obj.Toyokaisu_keisu = Utility.NullToString(row("Toyokaisu_keisu"))
                obj.Yoho_toyakunisu_jogen = Utility.NullToString(row("Yoho_toyakunisu_jogen"))
                obj.Tani_mei = Utility.NullToString(row("Tani_mei"))
                obj.Tani_mei_sz = Utility.NullToString(row("Tani_mei_sz"))
                obj.Yoho_toyosaidaiyoryo_sz = Utility.NullToString(row("Yoho_toyosaidaiyoryo_sz"))
                obj.Yoho_mujokentoyoryo_jogen_kubun = Utility.NullToString(row("Yoho_mujokentoyoryo_jogen_kubun"))
                obj.Yoho_mujokentoyoryo_jogen_sz = Utility.NullToString(row("Yoho_mujokentoyoryo_jogen_sz"))
                collection.Add(obj)
            Next


            Return collection


        End Function
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTable() As Yohoyoryo_all_viewTable
            ' Uses the same deleted-row filter as GetAll, so both return the same rows in
            ' different shapes.
            Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        End Function

        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Yohoyoryo_all_viewTable
            Dim sql As New StringBuilder()
            sql.Append("SELECT * FROM yohoyoryo_all_view")

            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())

            Dim table As New Yohoyoryo_all_viewTable()
            Dim row_table As Yohoyoryo_all_viewRow
            For Each row As DataRow In dt.Rows
                ' The new row takes the table's schema but does not belong to the table until it
                ' is added after all fields are set.
                row_table = table.NewYohoyoryo_all_viewRow()
                row_table.Drug_code = Utility.NullToString(row("Drug_code"))
                row_table.Drug_name = Utility.NullToString(row("Drug_name"))
                row_table.Yoho_nenrei_taiju_menseki_kubun = Utility.NullToString(row("Yoho_nenrei_taiju_menseki_kubun"))
                row_table.Yoho_nenrei_kubun_code = Utility.NullToString(row("Yoho_nenrei_kubun_code"))
                row_table.Nenrei_kubun_mei = Utility.NullToString(row("Nenrei_kubun_mei"))
                row_table.Nenrei_kubun_nenrei_kansan_saisho = Utility.NullToString(row("Nenrei_kubun_nenrei_kansan_saisho"))
                row_table.Nenrei_kubun_nenrei_kansan_saidai = Utility.NullToString(row("Nenrei_kubun_nenrei_kansan_saidai"))
                row_table.Nenrei_kubun_nissu_kansan_saisho = Utility.NullToString(row("Nenrei_kubun_nissu_kansan_saisho"))
                row_table.Nenrei_kubun_nissu_kansa_saidai = Utility.NullToString(row("Nenrei_kubun_nissu_kansa_saidai"))
                row_table.Yoho_taiju_keisu = Utility.NullToString(row("Yoho_taiju_keisu"))
                row_table.Yoho_taihyomenseki_keisu = Utility.NullToString(row("Yoho_taihyomenseki_keisu"))
                row_table.Yoho_toyoryo_kubun = Utility.NullToString(row("Yoho_toyoryo_kubun"))
                row_table.Yoho_toyokaisu_kubun_jogen = Utility.NullToString(row("Yoho_toyokaisu_kubun_jogen"))
                row_table.Toyokaisu_mei = Utility.NullToString(row("Toyokaisu_mei"))
                row_table.Toyokaisu_keisu = Utility.NullToString(row("Toyokaisu_keisu"))
                row_table.Yoho_toyakunisu_jogen = Utility.NullToString(row("Yoho_toyakunisu_jogen"))
                row_table.Tani_mei = Utility.NullToString(row("Tani_mei"))
                row_table.Tani_mei_sz = Utility.NullToString(row("Tani_mei_sz"))
                row_table.Yoho_toyosaidaiyoryo_sz = Utility.NullToString(row("Yoho_toyosaidaiyoryo_sz"))
                row_table.Yoho_mujokentoyoryo_jogen_kubun = Utility.NullToString(row("Yoho_mujokentoyoryo_jogen_kubun"))
                row_table.Yoho_mujokentoyoryo_jogen_sz = Utility.NullToString(row("Yoho_mujokentoyoryo_jogen_sz"))
                ' Rows are appended in query order, so the table's row order matches the list that
                ' GetByWhere returns for the same condition.
                table.AddYohoyoryo_all_viewRow(row_table)
            Next


            Return table


        End Function

#End Region

#Region "Utility Methods"
        Public Shared Function CountAll() As Integer
            ' Applies the same deleted-row filter as GetAll, so the count equals the number of
            ' items GetAll returns at that moment.
            Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Uses the same whereSQL rules as GetByWhere: an empty string counts every row in the
        ''' view, and Nothing fails at the Length check.
        ''' </summary>
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
            Dim sql As New StringBuilder()
            sql.Append("SELECT COUNT(*) FROM yohoyoryo_all_view ")

            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            ' COUNT(*) returns exactly one value even when no rows match, so an empty match gives
            ' 0 after the CInt conversion.
            Return CInt(DataHandler.GetScalar(sql.ToString()))
        End Function

#End Region

    End Class
End Namespace
