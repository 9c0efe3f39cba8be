#Region " nameSpaces "

Imports System
Imports System.Data
Imports System.ComponentModel
Imports System.Text
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

#End Region

Namespace Managers
#Region " Datsumo_karteManager "

''' <summary>
''' datsumo_karte テーブル マネージャークラス
''' </summary>
Public NotInheritable Class Datsumo_karteManager

#Region " Constructors "

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New()
    End Sub

#End Region


#Region " Methods "


#Region " Read "

    ''' <summary>
    ''' 主キーを条件として datsumo_karte テーブルのレコードを取得
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey( _
            ByVal datsumo_karte_id As Int32 _
        ) As FENDAZA.Business.Datsumo_karte

        ' Builds a lookup by id that skips rows whose data_state equals DataState.Deleted. A
        ' deleted record is therefore reported the same way as a missing one.
        Dim sql As New StringBuilder()
        Dim dt As DataTable
        Dim dr As DataRow

        sql.Append("SELECT * FROM datsumo_karte WHERE ")
        sql.Append(String.Format("datsumo_karte_id = {0}", Utility.ToSqlValue(datsumo_karte_id)))
        ' This deleted-state condition is the same one that GetAll, GetTable and CountAll pass in.
        ' Keep them identical so a record is visible or hidden the same way on every read path.
        sql.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

        dt = DataHandler.GetDataTable(sql.ToString())
        ' No row means either that no record has this id or that the record is marked deleted.
        ' Both cases return Nothing, so callers must check for Nothing before using the result.
        If dt.Rows.Count = 0 Then
            Return Nothing
        End If
        ' Only the first row is read, because the id is used as the primary key and at most one
        ' row is expected.
        dr = dt.Rows(0)

        ' The same column-to-property mapping appears again in GetByWhere and GetTableByWhere, and
        ' it matches the column lists in Insert and Update. A new or renamed column has to be
        ' changed in all five places.
        Dim biz As New FENDAZA.Business.Datsumo_karte()

        ' The column names are capitalized here while the SQL uses lowercase. DataRow's lookup by
        ' name falls back to a case-insensitive match, which lets these names find the columns.
        ' Numeric, text and date columns each go through the Utility helper picked for the
        ' property's type.
        biz.Datsumo_karte_id = Utility.NullToZero(dr("Datsumo_karte_id"))
        biz.Datsumo_karte_sum_id = Utility.NullToZero(dr("Datsumo_karte_sum_id"))
        biz.Patient_no = Utility.NullToZero(dr("Patient_no"))
        biz.Bui = Utility.NullToZero(dr("Bui"))
        biz.Seq = Utility.NullToZero(dr("Seq"))
        biz.Plan = Utility.NullToString(dr("Plan"))
        biz.Color = Utility.NullToZero(dr("Color"))
        biz.Examination_date = Utility.NullToDate(dr("Examination_date"))
        biz.Count = Utility.NullToString(dr("Count"))
        biz.Spot_size = Utility.NullToString(dr("Spot_size"))
        biz.Honshosya = Utility.NullToString(dr("Honshosya"))
        biz.Shimispot_shosya = Utility.NullToString(dr("Shimispot_shosya"))
        biz.Hosseki = Utility.NullToString(dr("Hosseki"))
        biz.Totsu = Utility.NullToString(dr("Totsu"))
        biz.Cooling = Utility.NullToString(dr("Cooling"))
        biz.Nankou_tofu = Utility.NullToString(dr("Nankou_tofu"))
        biz.Hokuroshosya = Utility.NullToString(dr("Hokuroshosya"))
        biz.Nurse1 = Utility.NullToZero(dr("Nurse1"))
        biz.Biko = Utility.NullToString(dr("Biko"))
        biz.Base_id = Utility.NullToZero(dr("Base_id"))
        biz.Create_date = Utility.NullToDate(dr("Create_date"))
        biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
        biz.Update_date = Utility.NullToDate(dr("Update_date"))
        biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
        biz.Data_state = Utility.NullToZero(dr("Data_state"))

        Return biz
    End Function

    ''' <summary>
    ''' 全ての datsumo_karte テーブルのレコードを取得
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of FENDAZA.Business.Datsumo_karte)

        ' Delegates to GetByWhere with the not-deleted condition, so the list holds only live
        ' records. Passing an empty string to GetByWhere directly returns deleted rows too.
        Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

    End Function

    ''' <summary>
    ''' WHERE句で指定された datsumo_karte テーブルのレコードを取得
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere( _
            ByVal whereSQL As String _
        ) As List(Of FENDAZA.Business.Datsumo_karte)

        ' The caller's text is appended verbatim after WHERE. It must be a complete SQL condition
        ' written against the lowercase column names.
        Dim sql As New System.Text.StringBuilder()
        sql.Append("SELECT * FROM datsumo_karte")

        ' An empty string means no filter, so every row is returned, including deleted ones.
        ' whereSQL must not be Nothing, because reading Length on Nothing throws a
        ' NullReferenceException.
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
        ' The list starts empty and stays empty when no row matches, so callers get an empty list
        ' rather than Nothing.
        Dim bizList As New List(Of FENDAZA.Business.Datsumo_karte)()

        ' Each result row becomes a new business object. No ORDER BY is added here, so the order
        ' is whatever the database returns unless whereSQL ends with one.
        For Each dr As DataRow In dt.Rows
            Dim biz As New FENDAZA.Business.Datsumo_karte()

            biz.Datsumo_karte_id = Utility.NullToZero(dr("Datsumo_karte_id"))
            biz.Datsumo_karte_sum_id = Utility.NullToZero(dr("Datsumo_karte_sum_id"))
            biz.Patient_no = Utility.NullToZero(dr("Patient_no"))
            biz.Bui = Utility.NullToZero(dr("Bui"))
            biz.Seq = Utility.NullToZero(dr("Seq"))
            biz.Plan = Utility.NullToString(dr("Plan"))
            biz.Color = Utility.NullToZero(dr("Color"))
            biz.Examination_date = Utility.NullToDate(dr("Examination_date"))
            biz.Count = Utility.NullToString(dr("Count"))
            biz.Spot_size = Utility.NullToString(dr("Spot_size"))
            biz.Honshosya = Utility.NullToString(dr("Honshosya"))
            biz.Shimispot_shosya = Utility.NullToString(dr("Shimispot_shosya"))
            biz.Hosseki = Utility.NullToString(dr("Hosseki"))
            biz.Totsu = Utility.NullToString(dr("Totsu"))
            biz.Cooling = Utility.NullToString(dr("Cooling"))
            biz.Nankou_tofu = Utility.NullToString(dr("Nankou_tofu"))
            biz.Hokuroshosya = Utility.NullToString(dr("Hokuroshosya"))
            biz.Nurse1 = Utility.NullToZero(dr("Nurse1"))
            biz.Biko = Utility.NullToString(dr("Biko"))
            biz.Base_id = Utility.NullToZero(dr("Base_id"))
            biz.Create_date = Utility.NullToDate(dr("Create_date"))
            biz.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            biz.Update_date = Utility.NullToDate(dr("Update_date"))
            biz.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            biz.Data_state = Utility.NullToZero(dr("Data_state"))

            bizList.Add(biz)
        Next

        Return bizList

    End Function

    ''' <summary>
    ''' 全ての datsumo_karte テーブルのレコードをテーブルとして取得
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As Schema.Datsumo_karteTable

        ' Uses the same not-deleted condition as GetAll, but the result is a
        ' Schema.Datsumo_karteTable instead of a list.
        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

    End Function

    ''' <summary>
    ''' WHERE句で指定された datsumo_karte テーブルのレコードをテーブルとして取得
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere( _
            ByVal whereSQL As String _
        ) As Schema.Datsumo_karteTable

        ' Builds the same query as GetByWhere, so the same rules for an empty or Nothing whereSQL
        ' apply here.
        Dim sql As New System.Text.StringBuilder()
        sql.Append("SELECT * FROM datsumo_karte")

        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString())
        ' A new table is filled on every call. Changes made to the returned rows are not written
        ' to the database; Update does that.
        Dim table As New Schema.Datsumo_karteTable()

        For Each dr As DataRow In dt.Rows
            ' The row is created from the target table so that it has the table's columns. It only
            ' becomes part of the result when AddDatsumo_karteRow is called below.
            Dim row As Schema.Datsumo_karteRow = table.NewDatsumo_karteRow()

            row.Datsumo_karte_id = Utility.NullToZero(dr("Datsumo_karte_id"))
            row.Datsumo_karte_sum_id = Utility.NullToZero(dr("Datsumo_karte_sum_id"))
            row.Patient_no = Utility.NullToZero(dr("Patient_no"))
            row.Bui = Utility.NullToZero(dr("Bui"))
            row.Seq = Utility.NullToZero(dr("Seq"))
            row.Plan = Utility.NullToString(dr("Plan"))
            row.Color = Utility.NullToZero(dr("Color"))
            row.Examination_date = Utility.NullToDate(dr("Examination_date"))
            row.Count = Utility.NullToString(dr("Count"))
            row.Spot_size = Utility.NullToString(dr("Spot_size"))
            row.Honshosya = Utility.NullToString(dr("Honshosya"))
            row.Shimispot_shosya = Utility.NullToString(dr("Shimispot_shosya"))
            row.Hosseki = Utility.NullToString(dr("Hosseki"))
            row.Totsu = Utility.NullToString(dr("Totsu"))
            row.Cooling = Utility.NullToString(dr("Cooling"))
            row.Nankou_tofu = Utility.NullToString(dr("Nankou_tofu"))
            row.Hokuroshosya = Utility.NullToString(dr("Hokuroshosya"))
            row.Nurse1 = Utility.NullToZero(dr("Nurse1"))
            row.Biko = Utility.NullToString(dr("Biko"))
            row.Base_id = Utility.NullToZero(dr("Base_id"))
            row.Create_date = Utility.NullToDate(dr("Create_date"))
            row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            row.Update_date = Utility.NullToDate(dr("Update_date"))
            row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            row.Data_state = Utility.NullToZero(dr("Data_state"))

            ' The row is added only after all of its columns are set. A row that is created but
            ' never added is left out of the returned table.
            table.AddDatsumo_karteRow(row)
        Next

        Return table

    End Function

#End Region

#Region " Write "

    ''' <summary>
    ''' datsumo_karte テーブルに新しい行として挿入
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert( _
            ByVal biz As FENDAZA.Models.Datsumo_karte _
        )

        ' Validation runs before any SQL is built. An invalid object raises
        ' InvalidBusinessObjectException with the text of BrokenRulesList, and nothing is written.
        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If

        Dim sql As New StringBuilder()

        ' The order of this column list must match the order of the values appended below, one for
        ' one. Adding or moving a column in only one of the two lists shifts every later value
        ' into the wrong column.
        sql.Append("INSERT INTO datsumo_karte (")
        sql.Append("datsumo_karte_id")
        sql.Append(",datsumo_karte_sum_id")
        sql.Append(",patient_no")
        sql.Append(",bui")
        sql.Append(",seq")
        sql.Append(",plan")
        sql.Append(",color")
        sql.Append(",examination_date")
        sql.Append(",count")
        sql.Append(",spot_size")
        sql.Append(",honshosya")
        sql.Append(",shimispot_shosya")
        sql.Append(",hosseki")
        sql.Append(",totsu")
        sql.Append(",cooling")
        sql.Append(",nankou_tofu")
        sql.Append(",hokuroshosya")
        sql.Append(",nurse1")
        sql.Append(",biko")
        sql.Append(",base_id")
        sql.Append(",create_date")
        sql.Append(",create_user_id")
        sql.Append(",update_date")
        sql.Append(",update_user_id")
        sql.Append(",data_state")
        sql.Append(")")
        sql.Append(" VALUES (")
        ' The id is written from the object, not generated by the insert, so it must be set
        ' beforehand. GetNewID returns the next value from the table's sequence for this.
        sql.Append(Utility.ToSqlValue(biz.Datsumo_karte_id))
        sql.Append(", " + Utility.ToSqlValue(biz.Datsumo_karte_sum_id))
        sql.Append(", " + Utility.ToSqlValue(biz.Patient_no))
        sql.Append(", " + Utility.ToSqlValue(biz.Bui))
        sql.Append(", " + Utility.ToSqlValue(biz.Seq))
        sql.Append(", " + Utility.ToSqlValue(biz.Plan))
        sql.Append(", " + Utility.ToSqlValue(biz.Color))
        sql.Append(", " + Utility.ToSqlValue(biz.Examination_date))
        sql.Append(", " + Utility.ToSqlValue(biz.Count))
        sql.Append(", " + Utility.ToSqlValue(biz.Spot_size))
        sql.Append(", " + Utility.ToSqlValue(biz.Honshosya))
        sql.Append(", " + Utility.ToSqlValue(biz.Shimispot_shosya))
        sql.Append(", " + Utility.ToSqlValue(biz.Hosseki))
        sql.Append(", " + Utility.ToSqlValue(biz.Totsu))
        sql.Append(", " + Utility.ToSqlValue(biz.Cooling))
        sql.Append(", " + Utility.ToSqlValue(biz.Nankou_tofu))
        sql.Append(", " + Utility.ToSqlValue(biz.Hokuroshosya))
        sql.Append(", " + Utility.ToSqlValue(biz.Nurse1))
        sql.Append(", " + Utility.ToSqlValue(biz.Biko))
        sql.Append(", " + Utility.ToSqlValue(biz.Base_id))
        sql.Append(", " + Utility.ToSqlValue(biz.Create_date))
        sql.Append(", " + Utility.ToSqlValue(biz.Create_user_id))
        sql.Append(", " + Utility.ToSqlValue(biz.Update_date))
        sql.Append(", " + Utility.ToSqlValue(biz.Update_user_id))
        sql.Append(", " + Utility.ToSqlValue(biz.Data_state))
        sql.Append(")")

        ' Every value is put into the SQL text by Utility.ToSqlValue. How strings, dates and
        ' numbers are quoted depends entirely on that helper.
        DataHandler.Insert(sql.ToString())

    End Sub

    ''' <summary>
    ''' datsumo_karte テーブルを更新
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Update, True)> _
    Public Shared Sub Update( _
            ByVal biz As FENDAZA.Models.Datsumo_karte _
        )

        ' Same validation step as Insert: an invalid object is rejected before the UPDATE is
        ' built.
        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If

        Dim sql As New StringBuilder()

        ' Every column except the id is overwritten, including create_date and create_user_id. The
        ' object must carry the original creation values, or they are replaced.
        sql.Append("UPDATE datsumo_karte SET ")
        ' AppendLine puts each assignment on its own line. The line breaks count only as
        ' whitespace inside the statement.
        sql.AppendLine(String.Format("datsumo_karte_sum_id = {0}", Utility.ToSqlValue(biz.Datsumo_karte_sum_id)))
        sql.AppendLine(String.Format(", patient_no = {0}", Utility.ToSqlValue(biz.Patient_no)))
        sql.AppendLine(String.Format(", bui = {0}", Utility.ToSqlValue(biz.Bui)))
        sql.AppendLine(String.Format(", seq = {0}", Utility.ToSqlValue(biz.Seq)))
        sql.AppendLine(String.Format(", plan = {0}", Utility.ToSqlValue(biz.Plan)))
        sql.AppendLine(String.Format(", color = {0}", Utility.ToSqlValue(biz.Color)))
        sql.AppendLine(String.Format(", examination_date = {0}", Utility.ToSqlValue(biz.Examination_date)))
        sql.AppendLine(String.Format(", count = {0}", Utility.ToSqlValue(biz.Count)))
        sql.AppendLine(String.Format(", spot_size = {0}", Utility.ToSqlValue(biz.Spot_size)))
        sql.AppendLine(String.Format(", honshosya = {0}", Utility.ToSqlValue(biz.Honshosya)))
        sql.AppendLine(String.Format(", shimispot_shosya = {0}", Utility.ToSqlValue(biz.Shimispot_shosya)))
        sql.AppendLine(String.Format(", hosseki = {0}", Utility.ToSqlValue(biz.Hosseki)))
        sql.AppendLine(String.Format(", totsu = {0}", Utility.ToSqlValue(biz.Totsu)))
        sql.AppendLine(String.Format(", cooling = {0}", Utility.ToSqlValue(biz.Cooling)))
        sql.AppendLine(String.Format(", nankou_tofu = {0}", Utility.ToSqlValue(biz.Nankou_tofu)))
        sql.AppendLine(String.Format(", hokuroshosya = {0}", Utility.ToSqlValue(biz.Hokuroshosya)))
        sql.AppendLine(String.Format(", nurse1 = {0}", Utility.ToSqlValue(biz.Nurse1)))
        sql.AppendLine(String.Format(", biko = {0}", Utility.ToSqlValue(biz.Biko)))
        sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
        sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
        sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
        sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
        ' data_state is written like any other column. Setting it to DataState.Deleted through
        ' Update hides the record from GetByPrimaryKey, GetAll, GetTable and CountAll without
        ' removing the row.
        sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
        ' The WHERE uses only the id. If no row has that id, the statement matches zero rows and
        ' no record is created.
        sql.Append(String.Format(" WHERE datsumo_karte_id = {0}", Utility.ToSqlValue(biz.Datsumo_karte_id)))

        DataHandler.Update(sql.ToString())

    End Sub

    ''' <summary>
    ''' 主キーを条件として datsumo_karte テーブルのレコードを削除
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete( _
            ByVal datsumo_karte_id As Int32 _
        )

        ' Unlike the read methods, this removes the row itself and ignores data_state. A record
        ' removed here cannot be brought back by changing its state.
        Dim sql As New StringBuilder()

        sql.Append("DELETE FROM datsumo_karte WHERE ")
        sql.Append(String.Format("datsumo_karte_id = {0}", Utility.ToSqlValue(datsumo_karte_id)))

        DataHandler.Delete(sql.ToString())

    End Sub

    ''' <summary>
    ''' WHERE句で指定された datsumo_karte テーブルのレコードを削除
    ''' </summary>
    <DataObjectMethod(DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere( _
            ByVal whereSQL As String _
        )

        Dim sql As New StringBuilder()

        sql.Append("DELETE FROM datsumo_karte")
        ' Unlike the read methods, this always adds WHERE, so whereSQL is expected to be a
        ' non-empty condition and is used verbatim. Every matching row is removed, whatever its
        ' data_state.
        sql.Append(String.Format(" WHERE {0}", whereSQL))

        DataHandler.Delete(sql.ToString())

    End Sub

#End Region

#Region " その他 "

    ''' <summary>
    ''' 全ての datsumo_karte テーブルのレコード数をカウント
    ''' </summary>
    Public Shared Function CountAll() As Int32

        ' Counts only rows whose data_state differs from Deleted, which matches what GetAll
        ' returns. CountByWhere with an empty string counts every row, deleted ones included.
        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(FENDAZA.Common.Enums.DataState.Deleted)))

    End Function

    ''' <summary>
    ''' WHERE句で指定された datsumo_karte テーブルのレコード数をカウント
    ''' </summary>
    Public Shared Function CountByWhere( _
            ByVal whereSQL As String _
        ) As Int32

        Dim sql As New StringBuilder()

        ' The trailing space here and the leading space of " WHERE " give two spaces in a row,
        ' which SQL reads as a single separator.
        sql.Append("SELECT COUNT(*) FROM datsumo_karte ")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If

        ' COUNT(*) returns exactly one value even when nothing matches, so an empty match comes
        ' back as 0. Converting to Int32 throws an OverflowException if the count is larger than
        ' Int32.MaxValue.
        Return CType(DataHandler.GetScalar(sql.ToString()), Int32)

    End Function


    ''' <summary>
    ''' 新しく採番されたシーケンス番号を取得
    ''' </summary>
    Public Shared Function GetNewID() As Int32

        Dim sql As New StringBuilder()

        ' NEXTVAL is PostgreSQL's sequence call. Each call moves the sequence forward and returns
        ' a number no other call gets, even if the id is never inserted, so unused ids leave gaps.
        sql.Append("SELECT NEXTVAL('datsumo_karte_datsumo_karte_id_seq')")

        ' The value is converted to Int32 to match Datsumo_karte_id, which Insert writes as given.
        ' A sequence value above Int32.MaxValue makes this conversion throw.
        Return CType(DataHandler.GetScalar(sql.ToString()), Int32)

    End Function

#End Region

#End Region

End Class
#End Region

End Namespace
