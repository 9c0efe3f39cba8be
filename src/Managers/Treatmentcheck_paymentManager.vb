' Reads and writes rows of the treatmentcheck_payment table by building SQL text and handing it to
' DataHandler; every member is Shared, so no state is kept between calls. The read methods copy
' each column into a Treatmentcheck_payment object, a list of them, or a typed
' Treatmentcheck_paymentTable. GetAll, GetTable, CountAll and GetByTreatmentCheckId add a
' data_state <> Deleted condition and delegate to the matching ByWhere method. Insert and Update
' check the object's IsValid first and throw before any SQL runs. Insert writes the key carried by
' the object, so the caller must set it beforehand, for example from GetNewID.
Imports System
Imports System.Data
Imports System.Text
Imports System.Collections.Generic
Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Schema
Imports System.ComponentModel

Namespace Managers
    ''' <summary>
    ''' 支払(柔道整復師用) のマネージャークラス
    ''' </summary>
    Public NotInheritable Class Treatmentcheck_paymentManager

        ''' <summary>
        ''' Parameterless constructor with no body; since all members are Shared, an instance
        ''' carries nothing and callers use the class name directly.
        ''' </summary>
        Public Sub New()
        End Sub
#Region "public static メソッド"
        ''' <summary>
        ''' 支払(柔道整復師用)データを取得します
        ''' </summary>
        ''' <returns>支払(柔道整復師用)データオブジェクト</returns>
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Overloads Shared Function GetByPrimaryKey(ByVal treatmentcheck_payment_id As Integer) As Treatmentcheck_payment
            '検索文字列生成用のStringBuilderを生成
            Dim sql As StringBuilder = New StringBuilder()

            'SELECT文の生成
            sql.Append("SELECT * FROM treatmentcheck_payment WHERE ")
            ' The key goes through Utility.ToSqlValue and is embedded in the SQL text, as every
            ' value in this class is.
            sql.Append(String.Format("treatmentcheck_payment_id = {0}", _
                Utility.ToSqlValue(treatmentcheck_payment_id)))
            ' Soft-deleted rows are excluded here, so asking for a deleted id gives the same
            ' result as asking for one that never existed.
            sql.Append(String.Format(" AND data_state <> {0}", _
                Utility.ToSqlValue(Enums.DataState.Deleted)))

            'DataTableの取得
            Dim sourceTable As DataTable = DataHandler.GetDataTable(sql.ToString())

            ' Both the missing and the soft-deleted case end here, so callers must test the result
            ' for Nothing before using it.
            If sourceTable.Rows.Count = 0 Then
                Return Nothing
            End If

            '取得できた結果から最初の行を読み込み
            Dim sourceRow As DataRow = sourceTable.Rows(0)
            ' Only the first row is read; the lookup is by the key column, so at most one row is
            ' expected.
            Dim resultBiz As New Treatmentcheck_payment()

            ' Column names here differ in case from those in the SQL, which works because
            ' DataColumnCollection looks names up without regard to case. This same
            ' column-to-property mapping is repeated in GetByWhere and GetTableByWhere, so a new
            ' column must be added to all three as well as to Insert and Update.
            resultBiz.Treatmentcheck_payment_id = Utility.NullToZero(sourceRow("Treatmentcheck_payment_id"))
            resultBiz.Treatmentcheck_id = Utility.NullToZero(sourceRow("Treatmentcheck_id"))
            resultBiz.Payment_method_kbn = Utility.NullToZero(sourceRow("Payment_method_kbn"))
            resultBiz.Payment_amount = Utility.NullToZeroD(sourceRow("Payment_amount"))
            resultBiz.Payment_date = Utility.NullToDate(sourceRow("Payment_date"))
            resultBiz.Completion_date = Utility.NullToDate(sourceRow("Completion_date"))
            resultBiz.Check_staff_id = Utility.NullToZero(sourceRow("Check_staff_id"))
            resultBiz.Base_id = Utility.NullToZero(sourceRow("Base_id"))

            ' Audit columns are read back as stored; nothing in this class sets them.
            resultBiz.Create_date = Utility.NullToDate(sourceRow("Create_date"))
            resultBiz.Create_user_id = Utility.NullToZero(sourceRow("Create_user_id"))
            resultBiz.Update_date = Utility.NullToDate(sourceRow("Update_date"))
            resultBiz.Update_user_id = Utility.NullToZero(sourceRow("Update_user_id"))
            resultBiz.Data_state = Utility.NullToZero(sourceRow("Data_state"))


            Return resultBiz

        End Function

        ''' <summary>
        ''' 複数の支払(柔道整復師用)データを取得します
        ''' </summary>
        ''' <returns>支払(柔道整復師用)データオブジェクト</returns>
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Overloads Shared Function GetAll() As List(Of Treatmentcheck_payment)
            'すべて取得
            Return GetByWhere(String.Format("data_state <> {0}", _
                Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        ''' <summary>
        ''' 複数の支払(柔道整復師用)データを取得します
        ''' </summary>
        ''' <returns>支払(柔道整復師用)データオブジェクトリスト</returns>
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Overloads Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Treatmentcheck_payment)
            '検索文字列生成用のStringBuilderを生成
            Dim sql As StringBuilder = New StringBuilder()

            'SELECT文の生成
            sql.Append("SELECT * FROM treatmentcheck_payment")
            ' With an empty whereSQL no WHERE is added and every row is returned, soft-deleted
            ' ones included. A Nothing argument fails on .Length before any query runs.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            'DataTableの取得
            Dim sourceTable As DataTable = DataHandler.GetDataTable(sql.ToString())


            ' The variable is reused, but a new object is created on each pass, so list entries
            ' never share state.
            Dim resultBiz As Treatmentcheck_payment
            Dim resultList As New List(Of Treatmentcheck_payment)
            ' No matching rows leaves the loop unentered, so the result is an empty list rather
            ' than Nothing.
            For Each sourceRow As DataRow In sourceTable.Rows
                resultBiz = New Treatmentcheck_payment
                resultBiz.Treatmentcheck_payment_id = Utility.NullToZero(sourceRow("Treatmentcheck_payment_id"))
                resultBiz.Treatmentcheck_id = Utility.NullToZero(sourceRow("Treatmentcheck_id"))
                resultBiz.Payment_method_kbn = Utility.NullToZero(sourceRow("Payment_method_kbn"))
                resultBiz.Payment_amount = Utility.NullToZeroD(sourceRow("Payment_amount"))
                resultBiz.Payment_date = Utility.NullToDate(sourceRow("Payment_date"))
                resultBiz.Completion_date = Utility.NullToDate(sourceRow("Completion_date"))
                resultBiz.Check_staff_id = Utility.NullToZero(sourceRow("Check_staff_id"))
                resultBiz.Base_id = Utility.NullToZero(sourceRow("Base_id"))

                resultBiz.Create_date = Utility.NullToDate(sourceRow("Create_date"))
                resultBiz.Create_user_id = Utility.NullToZero(sourceRow("Create_user_id"))
                resultBiz.Update_date = Utility.NullToDate(sourceRow("Update_date"))
                resultBiz.Update_user_id = Utility.NullToZero(sourceRow("Update_user_id"))
                resultBiz.Data_state = Utility.NullToZero(sourceRow("Data_state"))


                resultList.Add(resultBiz)
            Next

            ' Rows keep the order the database returned; no ORDER BY is added, so callers needing
            ' a fixed order must include one in whereSQL.
            Return resultList
        End Function

        ''' <summary>
        ''' 複数の支払(柔道整復師用)データを取得します(DataSet)
        ''' </summary>
        ''' <returns>支払(柔道整復師用)データセット</returns>
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTable() As Treatmentcheck_paymentTable
            'すべて取得
            Return GetTableByWhere(String.Format("data_state <> {0}", _
                Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        ''' <summary>
        ''' 複数の支払(柔道整復師用)データを取得します(DataSet)
        ''' </summary>
        ''' <returns>支払(柔道整復師用)データセット</returns>
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Treatmentcheck_paymentTable
            '検索文字列生成用のStringBuilderを生成
            Dim sql As StringBuilder = New StringBuilder()

            'SELECT文の生成
            sql.Append("SELECT * FROM treatmentcheck_payment")
            ' Same WHERE handling as GetByWhere: an empty string selects every row, including
            ' soft-deleted ones.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            'DataTableの取得
            Dim sourceTable As DataTable = DataHandler.GetDataTable(sql.ToString())
            ' The typed table is built fresh on each call, so changes made to it by a caller are
            ' not written back by this class.
            Dim resultTable As New Treatmentcheck_paymentTable()
            Dim resultRow As Treatmentcheck_paymentRow
            For Each sourceRow As DataRow In sourceTable.Rows
                ' NewTreatmentcheck_paymentRow gives a row with the table's schema that stays
                ' detached until AddTreatmentcheck_paymentRow adds it below.
                resultRow = resultTable.NewTreatmentcheck_paymentRow()

                resultRow.Treatmentcheck_payment_id = Utility.NullToZero(sourceRow("Treatmentcheck_payment_id"))
                resultRow.Treatmentcheck_id = Utility.NullToZero(sourceRow("Treatmentcheck_id"))
                resultRow.Payment_method_kbn = Utility.NullToZero(sourceRow("Payment_method_kbn"))
                resultRow.Payment_amount = Utility.NullToZeroD(sourceRow("Payment_amount"))
                resultRow.Payment_date = Utility.NullToDate(sourceRow("Payment_date"))
                resultRow.Completion_date = Utility.NullToDate(sourceRow("Completion_date"))
                resultRow.Check_staff_id = Utility.NullToZero(sourceRow("Check_staff_id"))
                resultRow.Base_id = Utility.NullToZero(sourceRow("Base_id"))

                resultRow.Create_date = Utility.NullToDate(sourceRow("Create_date"))
                resultRow.Create_user_id = Utility.NullToZero(sourceRow("Create_user_id"))
                resultRow.Update_date = Utility.NullToDate(sourceRow("Update_date"))
                resultRow.Update_user_id = Utility.NullToZero(sourceRow("Update_user_id"))
                resultRow.Data_state = Utility.NullToZero(sourceRow("Data_state"))


                resultTable.AddTreatmentcheck_paymentRow(resultRow)
            Next

            Return resultTable

        End Function

        ''' <summary>
        ''' 支払(柔道整復師用)データを挿入します
        ''' </summary>
        ''' <param name="biz">支払(柔道整復師用)デ-タオブジェクト</param>
        <DataObjectMethodAttribute(DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As Models.Treatmentcheck_payment)
            ' Validation runs before the SQL is built, so an invalid object writes nothing and the
            ' exception carries the broken-rules text.
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            'SQL生成用のStringBuilderを生成
            Dim sql As StringBuilder = New StringBuilder()

            'INSERT文の生成
            sql.Append("INSERT INTO treatmentcheck_payment (")
            ' The column list must stay in the same order as the VALUES list below; adding or
            ' moving a column means changing both in step.
            sql.Append("treatmentcheck_payment_id")
            sql.Append(",treatmentcheck_id")
            sql.Append(",payment_method_kbn")
            sql.Append(",payment_amount")
            sql.Append(",payment_date")
            sql.Append(",completion_date")
            sql.Append(",check_staff_id")
            sql.Append(",base_id")

            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")
            sql.Append(")")
            sql.Append(" VALUES (")
            ' The key is written from the object rather than generated here, so two inserts
            ' carrying the same id collide at the database.
            sql.Append(Utility.ToSqlValue(biz.Treatmentcheck_payment_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Treatmentcheck_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Payment_method_kbn))
            sql.Append(", " & Utility.ToSqlValue(biz.Payment_amount))
            sql.Append(", " & Utility.ToSqlValue(biz.Payment_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Completion_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Check_staff_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Base_id))

            ' Creation and update stamps come from the object as given; Insert does not fill in
            ' dates or users itself.
            sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
            sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
            sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
            sql.Append(")")

            'SQLの実行
            DataHandler.Insert(sql.ToString())
        End Sub

        ''' <summary>
        ''' 支払(柔道整復師用)データを更新します
        ''' </summary>
        ''' <param name="biz">支払(柔道整復師用)デ-タオブジェクト</param>
        <DataObjectMethodAttribute(DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As Models.Treatmentcheck_payment)
            ' Same validation as Insert: nothing is sent to the database when the object fails its
            ' rules.
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            'SQL生成用のStringBuilderを生成
            Dim sql As StringBuilder = New StringBuilder()

            'UPDATE文の生成
            sql.Append("UPDATE treatmentcheck_payment SET ")
            ' The key column is not in the SET list; it appears only in the WHERE clause, so
            ' Update cannot change a row's id.
            sql.AppendLine(String.Format("treatmentcheck_id = {0}", _
                Utility.ToSqlValue(biz.Treatmentcheck_id)))
            sql.AppendLine(String.Format(", payment_method_kbn = {0}", _
                Utility.ToSqlValue(biz.Payment_method_kbn)))
            sql.AppendLine(String.Format(", payment_amount = {0}", _
                Utility.ToSqlValue(biz.Payment_amount)))
            sql.AppendLine(String.Format(", payment_date = {0}", _
                Utility.ToSqlValue(biz.Payment_date)))
            sql.AppendLine(String.Format(", completion_date = {0}", _
                Utility.ToSqlValue(biz.Completion_date)))
            sql.AppendLine(String.Format(", check_staff_id = {0}", _
                Utility.ToSqlValue(biz.Check_staff_id)))
            sql.AppendLine(String.Format(", base_id = {0}", _
                Utility.ToSqlValue(biz.Base_id)))

            ' Creation fields are rewritten too, so an object built from scratch instead of loaded
            ' through GetByPrimaryKey would replace the stored creation date and user with its own
            ' values.
            sql.AppendLine(String.Format(", create_date = {0}", _
                Utility.ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", _
                Utility.ToSqlValue(biz.Create_user_id)))
            sql.AppendLine(String.Format(", update_date = {0}", _
                Utility.ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", _
                Utility.ToSqlValue(biz.Update_user_id)))
            sql.AppendLine(String.Format(", data_state = {0}", _
                Utility.ToSqlValue(biz.Data_state)))
            ' The row is matched by key alone with no data_state test, so a soft-deleted row can
            ' still be updated. Data_state itself is written from the object in the SET list.
            sql.Append(String.Format(" WHERE treatmentcheck_payment_id = {0}", _
                Utility.ToSqlValue(biz.Treatmentcheck_payment_id)))

            'SQLの実行
            DataHandler.Update(sql.ToString())
        End Sub

        ''' <summary>
        ''' 指定されたキーの支払(柔道整復師用)データを削除します
        ''' </summary>
        ''' <param name="treatmentcheck_payment_id">treatmentcheck_payment_id</param>
        <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(ByVal treatmentcheck_payment_id As Integer)

            'SQL生成用のStringBuilderを生成
            Dim sql As StringBuilder = New StringBuilder()


            'DELETE文の生成
            sql.Append("DELETE FROM treatmentcheck_payment WHERE ")
            ' The row is removed outright whatever its data_state, unlike the read methods, which
            ' only hide rows flagged as deleted.
            sql.Append(String.Format("treatmentcheck_payment_id = {0}", _
                Utility.ToSqlValue(treatmentcheck_payment_id)))

            'SQLの実行
            DataHandler.Delete(sql.ToString())

        End Sub

        ''' <summary>
        ''' 複数の支払(柔道整復師用)データをSQLで指定されたキーで削除します
        ''' </summary>
        ''' <param name="whereSQL">抽出SQL文字列</param>
        <DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

            'SQL生成用のStringBuilderを生成
            Dim sql As StringBuilder = New StringBuilder()


            'DELETE文の生成
            sql.Append("DELETE FROM treatmentcheck_payment")
            ' Unlike the select and count methods, WHERE is always appended, so whereSQL must hold
            ' a condition; an empty string leaves nothing after WHERE for the database to accept.
            sql.Append(String.Format(" WHERE {0}", whereSQL))

            'SQLの実行
            DataHandler.Delete(sql.ToString())

        End Sub

        ''' <summary>
        ''' 支払(柔道整復師用)データの総数を戻します
        ''' </summary>
        ''' <returns>総数</returns>
        Public Overloads Shared Function CountAll() As Integer
            ' Counts only rows not flagged as deleted; for example, with 10 rows of which 3 have
            ' data_state Deleted, the result is 7.
            Return CountByWhere(String.Format("data_state <> {0}", _
                Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function


        ''' <summary>
        ''' 支払(柔道整復師用)データの総数をSQLにより取得します
        ''' </summary>
        ''' <param name="whereSQL">抽出条件SQL文字列</param>
        ''' <returns>総数</returns>
        Public Overloads Shared Function CountByWhere(ByVal whereSQL As String) As Integer
            'SQL生成用のStringBuilderを生成
            Dim sql As StringBuilder = New StringBuilder()

            'SELECT文の生成
            sql.Append("SELECT COUNT(*) FROM treatmentcheck_payment ")
            ' An empty whereSQL counts every row in the table, deleted ones included.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If


            ' COUNT(*) returns a single value even when no row matches, so the result is 0 rather
            ' than a missing value.
            Return CInt(DataHandler.GetScalar(sql.ToString()))
        End Function

        ''' <summary>
        ''' 新しいIDを取得します
        ''' </summary>
        ''' <returns>新しいID</returns>
        Public Shared Function GetNewID() As Integer

            'SQL生成用のStringBuilderを生成
            Dim sql As StringBuilder = New StringBuilder()

            'SELECT文の生成
            sql.Append("SELECT NEXTVAL('treatmentcheck_payment_treatmentcheck_payment_id_seq')")

            'SQLの実行
            Return CInt(DataHandler.GetScalar(sql.ToString()))

        End Function
#End Region

#Region "public static オリジナルメソッド"


#End Region

        ''' <summary>
        ''' Returns the payments for one treatment check. The condition is built as text and passed
        ''' through GetByWhere, so the mapping and empty-result behaviour are the same as there.
        ''' </summary>
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByTreatmentCheckId(ByVal treatmentCheck_id As Integer) As List(Of Treatmentcheck_payment)
            ' SQL生成用のStringBuilder
            Dim sql As StringBuilder = New StringBuilder()
            ' WHERE
            sql.Append(String.Format("treatmentcheck_id = {0}", treatmentCheck_id))
            ' The deleted filter is added here because GetByWhere applies none of its own.
            sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

            ' A treatment check with no live payments yields an empty list, never Nothing.
            Return GetByWhere(sql.ToString())

        End Function

    End Class
End Namespace
