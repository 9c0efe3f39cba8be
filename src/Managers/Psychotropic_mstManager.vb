Imports System.ComponentModel
Imports System.Text
Imports FENDAZA.Common
Imports FENDAZA.Common.Utility


Namespace Managers
    Public NotInheritable Class Psychotropic_mstManager

        ''' <summary>
        ''' The DataObjectMethod attribute from System.ComponentModel lists this method as a select
        ''' method for data-source designers. False means it is not the default select method.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)>
        Public Shared Function GetByPrimaryKey(ByVal psychotropic_mst_id As Integer) As Business.Psychotropic_mst

            Dim sbSql As New StringBuilder

            With sbSql
                ' Rows whose data_state equals Deleted are filtered out, so a logically deleted
                ' record looks the same as one that does not exist.
                .Append("SELECT * FROM psychotropic_mst WHERE ")
                .Append(String.Format("psychotropic_mst_id = {0}", _
                    ToSqlValue(psychotropic_mst_id)))

                .Append(String.Format(" AND data_state <> {0}", _
                    ToSqlValue(Enums.DataState.Deleted)))
            End With

            Dim dt As DataTable = DataHandler.GetDataTable(sbSql.ToString)
            ' A missing id and a soft-deleted row both return Nothing instead of raising an
            ' exception, so callers must check the result before using it.
            If dt.Rows.Count = 0 Then
                Return Nothing
            End If

            ' A primary-key lookup can match at most one row, so only the first row is read.
            Dim dr As DataRow = dt.Rows(0)

            ' This column-to-property mapping is repeated in GetByWhere and GetTableByWhere. A new
            ' column has to be added in all three places, and also in Insert and Update.
            Dim data As New Business.Psychotropic_mst()
            data.Psychotropic_mst_id = NullToZero(dr("Psychotropic_mst_id"))
            data.Yakka_code = NullToString(dr("Yakka_code"))
            data.Drug_name = NullToString(dr("Drug_name"))
            data.Psychotropic_kbn = NullToString(dr("Psychotropic_kbn"))
            data.Base_id = NullToZero(dr("Base_id"))
            data.Create_date = NullToDate(dr("Create_date"))
            data.Create_user_id = NullToZero(dr("Create_user_id"))
            data.Update_date = NullToDate(dr("Update_date"))
            data.Update_user_id = NullToZero(dr("Update_user_id"))
            data.Data_state = NullToZero(dr("Data_state"))

            Return data
        End Function

        <DataObjectMethod(DataObjectMethodType.Select, False)>
        Public Shared Function GetAll() As List(Of Business.Psychotropic_mst)
            ' GetAll is GetByWhere with the soft-delete filter already filled in.
            Return GetByWhere(String.Format("data_state <> {0}", _
                ToSqlValue(Enums.DataState.Deleted)))
        End Function

        <DataObjectMethod(DataObjectMethodType.Select, False)>
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Psychotropic_mst)

            Dim sbSql As New StringBuilder

            With sbSql
                .Append("SELECT * FROM psychotropic_mst")

                If whereSQL.Length > 0 Then
                    .Append(" WHERE ")
                    .Append(whereSQL)
                End If

            End With

            Dim dt As DataTable = DataHandler.GetDataTable(sbSql.ToString)

            Dim datas As New List(Of Business.Psychotropic_mst)

            ' Each result row becomes a new Business.Psychotropic_mst. An empty result gives an
            ' empty list, not Nothing.
            For Each dr As DataRow In dt.Rows

                Dim data As New Business.Psychotropic_mst

                data.Psychotropic_mst_id = NullToZero(dr("Psychotropic_mst_id"))
                data.Yakka_code = NullToString(dr("Yakka_code"))
                data.Drug_name = NullToString(dr("Drug_name"))
                data.Psychotropic_kbn = NullToString(dr("Psychotropic_kbn"))
                data.Base_id = NullToZero(dr("Base_id"))
                data.Create_date = NullToDate(dr("Create_date"))
                data.Create_user_id = NullToZero(dr("Create_user_id"))
                data.Update_date = NullToDate(dr("Update_date"))
                data.Update_user_id = NullToZero(dr("Update_user_id"))
                data.Data_state = NullToZero(dr("Data_state"))

                datas.Add(data)
            Next

            Return datas
        End Function

        <DataObjectMethod(DataObjectMethodType.Select, False)>
        Public Shared Function GetTable() As Schema.Psychotropic_mstTable
            ' GetTable uses the same non-deleted filter as GetAll, but it fills the typed schema
            ' table instead of a list.
            Return GetTableByWhere(String.Format("data_state <> {0}", _
                ToSqlValue(Enums.DataState.Deleted)))
        End Function

        <DataObjectMethod(DataObjectMethodType.Select, False)>
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Schema.Psychotropic_mstTable

            Dim sbSql As New StringBuilder

            With sbSql
                .Append("SELECT * FROM psychotropic_mst")

                If whereSQL.Length > 0 Then
                    .Append(" WHERE ")
                    .Append(whereSQL)
                End If

            End With

            Dim dt As DataTable = DataHandler.GetDataTable(sbSql.ToString)

            Dim table As New Schema.Psychotropic_mstTable

            For Each dr As DataRow In dt.Rows

                ' NewPsychotropic_mstRow creates a row with the table's schema that is not yet
                ' part of the table. The row is attached only when AddPsychotropic_mstRow is
                ' called below.
                Dim row As Schema.Psychotropic_mstRow = table.NewPsychotropic_mstRow()

                row.Psychotropic_mst_id = NullToZero(dr("Psychotropic_mst_id"))
                row.Yakka_code = NullToString(dr("Yakka_code"))
                row.Drug_name = NullToString(dr("Drug_name"))
                row.Psychotropic_kbn = NullToString(dr("Psychotropic_kbn"))
                row.Base_id = NullToZero(dr("Base_id"))
                row.Create_date = NullToDate(dr("Create_date"))
                row.Create_user_id = NullToZero(dr("Create_user_id"))
                row.Update_date = NullToDate(dr("Update_date"))
                row.Update_user_id = NullToZero(dr("Update_user_id"))
                row.Data_state = NullToZero(dr("Data_state"))

                table.AddPsychotropic_mstRow(row)
            Next

            Return table
        End Function

        ''' <summary>
        ''' True marks this as the default insert method for data-source binding. It takes the
        ''' Models type, while the readers return the Business type.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Insert, True)>
        Public Shared Sub Insert(ByVal biz As Models.Psychotropic_mst)

            ' Validation runs before any SQL is built. An invalid object raises
            ' InvalidBusinessObjectException carrying its BrokenRulesList text, and nothing is
            ' written.
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If

            Dim sbSql As New StringBuilder

            With sbSql
                .Append("INSERT INTO psychotropic_mst (")

                ' The key is inserted explicitly from biz, so the caller supplies
                ' psychotropic_mst_id. This column list must stay in the same order as the values
                ' appended below.
                .Append("psychotropic_mst_id")
                .Append(",yakka_code")
                .Append(",drug_name")
                .Append(",psychotropic_kbn")
                .Append(",base_id")
                .Append(",create_date")
                .Append(",create_user_id")
                .Append(",update_date")
                .Append(",update_user_id")
                .Append(",data_state")

                .Append(")")
                .Append(" VALUES (")

                ' Each value goes through ToSqlValue in the same position as its column in the
                ' list above.
                .Append(ToSqlValue(biz.Psychotropic_mst_id))
                .Append(", " + ToSqlValue(biz.Yakka_code))
                .Append(", " + ToSqlValue(biz.Drug_name))
                .Append(", " + ToSqlValue(biz.Psychotropic_kbn))
                .Append(", " + ToSqlValue(biz.Base_id))
                .Append(", " + ToSqlValue(biz.Create_date))
                .Append(", " + ToSqlValue(biz.Create_user_id))
                .Append(", " + ToSqlValue(biz.Update_date))
                .Append(", " + ToSqlValue(biz.Update_user_id))
                .Append(", " + ToSqlValue(biz.Data_state))
                .Append(")")

            End With

            DataHandler.Insert(sbSql.ToString)
        End Sub


        <DataObjectMethod(DataObjectMethodType.Update, True)>
        Public Shared Sub Update(ByVal biz As Models.Psychotropic_mst)

            ' This is the same validation gate as Insert, so an invalid object never reaches the
            ' UPDATE.
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
            End If

            Dim sbSql As New StringBuilder

            With sbSql
                ' Every non-key column is overwritten, including create_date and create_user_id.
                ' The caller must therefore carry the originally loaded values in biz, or those
                ' columns are replaced.
                .Append("UPDATE psychotropic_mst SET ")

                ' AppendLine only adds line breaks between assignments. The leading commas on the
                ' later lines are what keep the SET list valid.
                .AppendLine(String.Format("yakka_code = {0}", ToSqlValue(biz.Yakka_code)))
                .AppendLine(String.Format(", drug_name = {0}", ToSqlValue(biz.Drug_name)))
                .AppendLine(String.Format(", psychotropic_kbn = {0}", ToSqlValue(biz.Psychotropic_kbn)))
                .AppendLine(String.Format(", base_id = {0}", ToSqlValue(biz.Base_id)))
                .AppendLine(String.Format(", create_date = {0}", ToSqlValue(biz.Create_date)))
                .AppendLine(String.Format(", create_user_id = {0}", ToSqlValue(biz.Create_user_id)))
                .AppendLine(String.Format(", update_date = {0}", ToSqlValue(biz.Update_date)))
                .AppendLine(String.Format(", update_user_id = {0}", ToSqlValue(biz.Update_user_id)))
                .AppendLine(String.Format(", data_state = {0}", ToSqlValue(biz.Data_state)))


                ' The key appears only in WHERE and never in SET, so Update cannot change a
                ' record's id.
                .Append(String.Format(" WHERE psychotropic_mst_id = {0}", _
                    ToSqlValue(biz.Psychotropic_mst_id)))

            End With

            DataHandler.Update(sbSql.ToString)
        End Sub

        ''' <summary>
        ''' Delete removes the row physically. The readers, by contrast, only hide rows whose
        ''' data_state is Deleted.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Delete, True)>
        Public Shared Sub Delete(ByVal psychotropic_mst_id As Integer)

            Dim sbSql As New StringBuilder

            sbSql.Append("DELETE FROM psychotropic_mst WHERE ")
            sbSql.Append(String.Format("psychotropic_mst_id = {0}", _
                ToSqlValue(psychotropic_mst_id)))

            DataHandler.Delete(sbSql.ToString)
        End Sub

        <DataObjectMethod(DataObjectMethodType.Delete, True)>
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

            Dim sbSql As New StringBuilder

            With sbSql
                .Append("DELETE FROM psychotropic_mst")
                ' Unlike the select and count helpers, WHERE is added even when whereSQL is empty,
                ' so the argument must hold a condition.
                .Append(String.Format(" WHERE {0}", whereSQL))
            End With

            DataHandler.Delete(sbSql.ToString)
        End Sub

        Public Shared Function CountAll() As Integer
            ' CountAll applies the same non-deleted filter as GetAll and GetTable, so its result
            ' matches the size of GetAll's list.
            Return CountByWhere(String.Format("data_state <> {0}", _
                ToSqlValue(Enums.DataState.Deleted)))
        End Function

        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

            Dim sbSql As New StringBuilder

            ' COUNT(*) always returns exactly one row, so GetScalar yields one value. CInt turns
            ' that value into an Integer, which is 0 when nothing matches.
            sbSql.Append("SELECT COUNT(*) FROM psychotropic_mst ")

            If whereSQL.Length > 0 Then
                sbSql.Append(" WHERE ")
                sbSql.Append(whereSQL)
            End If

            Return CInt(DataHandler.GetScalar(sbSql.ToString))
        End Function

        ''' <summary>
        ''' 向精神薬に該当するかどうか判定する。
        ''' </summary>
        ''' <param name="code">薬品コード（個別）</param>
        ''' <param name="reference_date">調査基準日</param>
        ''' <returns>向精神薬区分（該当しない場合は0）</returns>
        <DataObjectMethod(DataObjectMethodType.Select, False)>
        Public Shared Function GetPsyKbn(ByVal code As String, ByVal reference_date As DateTime) As Integer

            Dim sbSql As New StringBuilder
            ' The same reference day is passed in two forms. haishi_date is compared against this
            ' eight-character year, month, day string, while start_date and end_date are compared
            ' against the DateTime itself.
            Dim yyyyMMdd As String = reference_date.ToString("yyyyMMdd")

            With sbSql
                ' The master is linked to drugs by comparing yakka_code with the first seven
                ' characters of yakkakizyun_code. For example, a code "ABCDEFGHIJ" is matched as
                ' "ABCDEFG", so several drug codes sharing that prefix map to one master row.
                .Append("SELECT p.psychotropic_kbn FROM psychotropic_mst p")
                .Append(" LEFT JOIN drugs d ON ")
                .Append(" p.yakka_code = SUBSTR(d.yakkakizyun_code, 1, 7) ")
                .Append(" WHERE ")
                ' The drug is selected by its code and must be valid on the reference day:
                ' start_date on or before it, end_date and haishi_date on or after it.
                .Append(String.Format(" d.drug_code = {0}", ToSqlValue(code)))
                .Append(String.Format(" AND d.start_date <= {0}", ToSqlValue(reference_date)))
                .Append(String.Format(" AND d.end_date >= {0}", ToSqlValue(reference_date)))
                .Append(String.Format(" AND d.haishi_date >= {0}", ToSqlValue(yyyyMMdd)))
                ' This filter checks only the drugs row's data_state. The master row's data_state
                ' is not examined in this query.
                .Append(String.Format(" AND d.data_state <> '{0}'", ToSqlValue(Enums.DataState.Deleted)))
            End With

            Dim dt As DataTable = DataHandler.GetDataTable(sbSql.ToString)

            ' Only psychotropic_kbn is read from each row. It is collected into Business objects
            ' so that the first one can be picked below.
            Dim datas As New List(Of Business.Psychotropic_mst)

            For Each dr As DataRow In dt.Rows

                Dim data As New Business.Psychotropic_mst

                data.Psychotropic_kbn = NullToString(dr("Psychotropic_kbn"))
                datas.Add(data)
            Next

            ' If several rows match, the first row returned decides the result, and no match
            ' returns 0, meaning not psychotropic. CInt needs numeric text in psychotropic_kbn,
            ' otherwise it throws InvalidCastException.
            If datas.Count <> 0 Then
                Return CInt(datas(0).Psychotropic_kbn)
            Else
                Return 0
            End If

        End Function

    End Class

End Namespace
