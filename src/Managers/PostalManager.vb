Imports System.Text
Imports System.Collections.Generic
Imports FENDAZA.Common
Imports FENDAZA.Business
Imports FENDAZA.Schema


Namespace Managers

  ''' <summary>
  ''' Reads and writes the postal table and queries postal_analysis_view by building SQL text and
  ''' passing it to DataHandler. GetAll, GetTable and CountAll build a default filter that skips
  ''' rows whose data_state equals the Deleted value and orders by seq, then hand it to their
  ''' ByWhere counterparts. Those prepend the SELECT and copy each DataRow column into a Postal
  ''' object or PostalRow through the Utility null converters. Insert and Update first require the
  ''' object to pass IsValid, then render every field with Utility.ToSqlValue. The lookup helpers at
  ''' the end run postal-code, address, prefecture and city queries, either through GetByWhere or
  ''' directly against the view.
  ''' </summary>
  Public NotInheritable Class PostalManager

    ' #################################################################
    ' #################################### SQL Style Database Methods
    ' #################################################################

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetAll() As List(Of Postal)
      ' ORDER BY seq is part of the filter string because GetByWhere appends the whole string
      ' verbatim after WHERE.
      Return GetByWhere(String.Format("data_state <> '{0}' ORDER BY seq", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Postal)
      Dim sql As New StringBuilder
      sql.Append("SELECT * FROM postal")
      ' For example, "" gives "SELECT * FROM postal", while "code = '1'" gives "SELECT * FROM
      ' postal WHERE code = '1'".
      If whereSQL.Length > 0 Then
        sql.Append(" WHERE ")
        sql.Append(whereSQL)
      End If
      Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

      Dim bizList As New List(Of Postal)
      ' Columns are read by name, so renaming a column in postal makes the DataRow indexer throw
      ' at run time; strings go through NullToString, numbers through NullToZero and dates through
      ' NullToDate.
      For Each row As DataRow In dt.Rows
        Dim biz As New Postal
        biz.Code = Utility.NullToString(row("Code"))
        biz.Postal_old = Utility.NullToString(row("Postal_old"))
        biz.Postal_new = Utility.NullToString(row("Postal_new"))
        biz.Pref_kana = Utility.NullToString(row("Pref_kana"))
        biz.City_kana = Utility.NullToString(row("City_kana"))
        biz.Town_kana = Utility.NullToString(row("Town_kana"))
        biz.Pref = Utility.NullToString(row("Pref"))
        biz.City = Utility.NullToString(row("City"))
        biz.Town = Utility.NullToString(row("Town"))
        biz.Town_kbn1 = Utility.NullToZero(row("Town_kbn1"))
        biz.Town_kbn2 = Utility.NullToZero(row("Town_kbn2"))
        biz.Town_kbn3 = Utility.NullToZero(row("Town_kbn3"))
        biz.Town_kbn4 = Utility.NullToZero(row("Town_kbn4"))
        biz.Update_kbn = Utility.NullToZero(row("Update_kbn"))
        biz.Change_kbn = Utility.NullToZero(row("Change_kbn"))
        biz.Base_id = Utility.NullToZero(row("Base_id"))
        biz.Create_date = Utility.NullToDate(row("Create_date"))
        biz.Create_user_id = Utility.NullToZero(row("Create_user_id"))
        biz.Update_date = Utility.NullToDate(row("Update_date"))
        biz.Update_user_id = Utility.NullToZero(row("Update_user_id"))
        biz.Data_state = Utility.NullToZero(row("Data_state"))
        bizList.Add(biz)
      Next

      Return bizList
    End Function

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetTable() As PostalTable
      ' Uses the same default filter as GetAll but returns the rows in a typed PostalTable instead
      ' of a list.
      Return GetTableByWhere(String.Format("data_state <> '{0}' ORDER BY seq", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As PostalTable
      Dim sql As New StringBuilder
      sql.Append("SELECT * FROM postal")
      If whereSQL.Length > 0 Then
        sql.Append(" WHERE ")
        sql.Append(whereSQL)
      End If
      Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

      Dim bizTable As New PostalTable
      For Each row As DataRow In dt.Rows
        ' NewPostalRow gives a row with bizTable's schema, but the row only joins the table when
        ' AddPostalRow is called below.
        Dim bizRow As PostalRow = bizTable.NewPostalRow
        bizRow.Code = Utility.NullToString(row("Code"))
        bizRow.Postal_old = Utility.NullToString(row("Postal_old"))
        bizRow.Postal_new = Utility.NullToString(row("Postal_new"))
        bizRow.Pref_kana = Utility.NullToString(row("Pref_kana"))
        bizRow.City_kana = Utility.NullToString(row("City_kana"))
        bizRow.Town_kana = Utility.NullToString(row("Town_kana"))
        bizRow.Pref = Utility.NullToString(row("Pref"))
        bizRow.City = Utility.NullToString(row("City"))
        bizRow.Town = Utility.NullToString(row("Town"))
        bizRow.Town_kbn1 = Utility.NullToZero(row("Town_kbn1"))
        bizRow.Town_kbn2 = Utility.NullToZero(row("Town_kbn2"))
        bizRow.Town_kbn3 = Utility.NullToZero(row("Town_kbn3"))
        bizRow.Town_kbn4 = Utility.NullToZero(row("Town_kbn4"))
        bizRow.Update_kbn = Utility.NullToZero(row("Update_kbn"))
        bizRow.Change_kbn = Utility.NullToZero(row("Change_kbn"))
        bizRow.Base_id = Utility.NullToZero(row("Base_id"))
        bizRow.Create_date = Utility.NullToDate(row("Create_date"))
        bizRow.Create_user_id = Utility.NullToZero(row("Create_user_id"))
        bizRow.Update_date = Utility.NullToDate(row("Update_date"))
        bizRow.Update_user_id = Utility.NullToZero(row("Update_user_id"))
        bizRow.Data_state = Utility.NullToZero(row("Data_state"))
        bizTable.AddPostalRow(bizRow)
      Next

      Return bizTable
    End Function

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As Models.Postal)
      ' Validation runs before any SQL is built, so an invalid object never reaches the database;
      ' the exception carries the broken-rules text.
      If Not biz.IsValid Then
        Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
      End If

      Dim sql As New StringBuilder
      sql.Append("INSERT INTO postal (")
      sql.Append("code")
      sql.Append(",postal_old")
      sql.Append(",postal_new")
      sql.Append(",pref_kana")
      sql.Append(",city_kana")
      sql.Append(",town_kana")
      sql.Append(",pref")
      sql.Append(",city")
      sql.Append(",town")
      sql.Append(",town_kbn1")
      sql.Append(",town_kbn2")
      sql.Append(",town_kbn3")
      sql.Append(",town_kbn4")
      sql.Append(",update_kbn")
      sql.Append(",change_kbn")
      sql.Append(",base_id")
      sql.Append(",create_date")
      sql.Append(",create_user_id")
      sql.Append(",update_date")
      sql.Append(",update_user_id")
      sql.Append(",data_state")
      sql.Append(")")
      ' The values must stay in the same order as the column list above, because the two lists are
      ' matched by position.
      sql.Append(" VALUES (")
      sql.Append(Utility.ToSqlValue(biz.Code))
      sql.Append(", " & Utility.ToSqlValue(biz.Postal_old))
      sql.Append(", " & Utility.ToSqlValue(biz.Postal_new))
      sql.Append(", " & Utility.ToSqlValue(biz.Pref_kana))
      sql.Append(", " & Utility.ToSqlValue(biz.City_kana))
      sql.Append(", " & Utility.ToSqlValue(biz.Town_kana))
      sql.Append(", " & Utility.ToSqlValue(biz.Pref))
      sql.Append(", " & Utility.ToSqlValue(biz.City))
      sql.Append(", " & Utility.ToSqlValue(biz.Town))
      sql.Append(", " & Utility.ToSqlValue(biz.Town_kbn1))
      sql.Append(", " & Utility.ToSqlValue(biz.Town_kbn2))
      sql.Append(", " & Utility.ToSqlValue(biz.Town_kbn3))
      sql.Append(", " & Utility.ToSqlValue(biz.Town_kbn4))
      sql.Append(", " & Utility.ToSqlValue(biz.Update_kbn))
      sql.Append(", " & Utility.ToSqlValue(biz.Change_kbn))
      sql.Append(", " & Utility.ToSqlValue(biz.Base_id))
      sql.Append(", " & Utility.ToSqlValue(biz.Create_date))
      sql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
      sql.Append(", " & Utility.ToSqlValue(biz.Update_date))
      sql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
      sql.Append(", " & Utility.ToSqlValue(biz.Data_state))
      sql.Append(")")

      DataHandler.Insert(sql.ToString)
    End Sub

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As Models.Postal)
      If Not biz.IsValid Then
        Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
      End If

      Dim sql As New StringBuilder
      sql.Append("UPDATE postal SET ")
      ' SET assigns every column except postal_new, which serves as the key in the WHERE clause,
      ' so this method can't change postal_new, and every row sharing that postal_new gets the
      ' same values.
      sql.AppendLine(String.Format("code = {0}", Utility.ToSqlValue(biz.Code)))
      sql.AppendLine(String.Format(", postal_old = {0}", Utility.ToSqlValue(biz.Postal_old)))
      sql.AppendLine(String.Format(", pref_kana = {0}", Utility.ToSqlValue(biz.Pref_kana)))
      sql.AppendLine(String.Format(", city_kana = {0}", Utility.ToSqlValue(biz.City_kana)))
      sql.AppendLine(String.Format(", town_kana = {0}", Utility.ToSqlValue(biz.Town_kana)))
      sql.AppendLine(String.Format(", pref = {0}", Utility.ToSqlValue(biz.Pref)))
      sql.AppendLine(String.Format(", city = {0}", Utility.ToSqlValue(biz.City)))
      sql.AppendLine(String.Format(", town = {0}", Utility.ToSqlValue(biz.Town)))
      sql.AppendLine(String.Format(", town_kbn1 = {0}", Utility.ToSqlValue(biz.Town_kbn1)))
      sql.AppendLine(String.Format(", town_kbn2 = {0}", Utility.ToSqlValue(biz.Town_kbn2)))
      sql.AppendLine(String.Format(", town_kbn3 = {0}", Utility.ToSqlValue(biz.Town_kbn3)))
      sql.AppendLine(String.Format(", town_kbn4 = {0}", Utility.ToSqlValue(biz.Town_kbn4)))
      sql.AppendLine(String.Format(", update_kbn = {0}", Utility.ToSqlValue(biz.Update_kbn)))
      sql.AppendLine(String.Format(", change_kbn = {0}", Utility.ToSqlValue(biz.Change_kbn)))
      sql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
      sql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
      sql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
      sql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
      sql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
      sql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
      ' The leading space keeps WHERE apart from the last assignment; AppendLine has already ended
      ' that line with a newline.
      sql.Append(String.Format(" WHERE postal_new = {0}", Utility.ToSqlValue(biz.Postal_new)))

      DataHandler.Update(sql.ToString)
    End Sub

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete()
      Dim sql As New StringBuilder
      sql.Append("DELETE FROM postal")

      DataHandler.Delete(sql.ToString)
    End Sub

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
      Dim sql As New StringBuilder
      sql.Append("DELETE FROM postal")
      sql.Append(String.Format(" WHERE {0}", whereSQL))

      DataHandler.Delete(sql.ToString)
    End Sub

    ' #################################################################
    ' ################################################# Utility Methods
    ' #################################################################

    Public Shared Function CountAll() As Integer
      ' Reuses GetAll's default filter, ORDER BY included, so the count matches the number of rows
      ' GetAll returns.
      Return CountByWhere(String.Format("data_state <> '{0}' ORDER BY seq", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' The count is the row count of the fetched DataTable, so every matching row is sent from the
    ''' database just to be counted.
    ''' </summary>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
      Dim sql As New StringBuilder
      sql.Append("SELECT * FROM postal ")
      If whereSQL.Length > 0 Then
        sql.Append(" WHERE ")
        sql.Append(whereSQL)
      End If
      Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)
      Return dt.Rows.Count
    End Function

    Public Shared Function GetNewSEQ() As Integer
      Dim sql As New StringBuilder
      ' The next seq is one above the highest seq among rows not marked deleted: if that maximum
      ' is 7 the result is 8, and if no such row exists COALESCE turns the NULL into 0 and the
      ' result is 1.
      sql.Append("SELECT COALESCE(MAX(seq), 0) + 1 FROM postal")
      sql.AppendFormat(" WHERE data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted))
      Return DataHandler.GetScalar(sql.ToString)
    End Function

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetByPostal(ByVal postal As String) As Business.Postal
      Dim sql As New StringBuilder
      ' Nothing is treated as an empty string, and single quotes are doubled so they stay inside
      ' the literal, e.g. O'x becomes 'O''x'.
      sql.Append(String.Format("postal_new = '{0}'", If(postal, String.Empty).Replace("'", "''")))
      ' When several rows share the postal code, ordering by code makes the one with the lowest
      ' code come first.
      sql.Append(" ORDER BY code")
      Dim biz As List(Of Business.Postal) = GetByWhere(sql.ToString)
      ' With no match the caller gets a new blank Postal instead of Nothing, so it must check the
      ' fields rather than test for null.
      If biz Is Nothing Or biz.Count = 0 Then Return New Business.Postal
      Return biz(0)
    End Function

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetByAddress(ByVal address As String) As List(Of Business.Postal)
      Dim sql As New StringBuilder
      ' || joins pref, city and town into one string and LIKE '%...%' matches the text anywhere in
      ' it, e.g. "abc" becomes '%abc%'. No data_state filter is applied, so deleted rows can match
      ' too.
      sql.Append(String.Format("pref || city || town LIKE '%{0}%'", If(address, String.Empty).Replace("'", "''")))
      Return GetByWhere(sql.ToString)
    End Function

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetByAddress2(ByVal address As String) As List(Of Business.Postal)
      Dim sql As New StringBuilder
      ' Only a leading wildcard is added, so the joined address must end with the given text:
      ' "abc" becomes '%abc'.
      sql.Append(String.Format("pref || city || town LIKE '%{0}'", If(address, String.Empty).Replace("'", "''")))
      Return GetByWhere(sql.ToString)
    End Function

    ''' <summary>
    ''' Holds one result row of GetCityByPref as public fields.
    ''' </summary>
    Public Class City
      Public code, pref, city As String
    End Class

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetAllPref() As List(Of String)
      Dim sql As New StringBuilder
      ' The first two characters of code become pref_code, and grouping by pref and that prefix
      ' gives one row per pairing, sorted by the prefix; only the pref names are returned.
      sql.Append("SELECT pref, SUBSTRING(code,1,2) AS pref_code")
      sql.Append(" FROM postal_analysis_view")
      sql.Append(" GROUP BY pref, pref_code")
      sql.Append(" ORDER BY pref_code")

      Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

      Dim list As New List(Of String)
      For Each row As DataRow In dt.Rows
        list.Add(Utility.NullToString(row("Pref")))
      Next
      Return list
    End Function

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetCityByPref(ByVal pref As String) As List(Of City)
      Dim sql As New StringBuilder
      sql.Append("SELECT code, pref, city")
      sql.Append(" FROM postal_analysis_view")
      ' pref is rendered by ToSqlValue rather than quoted by hand as in GetByPostal.
      sql.Append(String.Format(" WHERE pref = {0}", Utility.ToSqlValue(pref)))
      ' Grouping on code, pref and city collapses repeated view rows into one entry per city code,
      ' listed in code order.
      sql.Append(" GROUP BY code, pref, city")
      sql.Append(" ORDER BY code")

      Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

      Dim list As New List(Of City)
      For Each row As DataRow In dt.Rows
        Dim cityItem As New City
        With cityItem
          .code = Utility.NullToString(row("Code"))
          .pref = Utility.NullToString(row("Pref"))
          .city = Utility.NullToString(row("City"))
        End With
        list.Add(cityItem)
      Next
      Return list
    End Function

    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetCityName(ByVal code As String) As String
      Dim sql As New StringBuilder
      sql.Append("SELECT pref, city")
      sql.Append(" FROM postal_analysis_view")
      sql.Append(String.Format(" WHERE code = {0}", Utility.ToSqlValue(code)))

      Dim dt As DataTable = DataHandler.GetDataTable(sql.ToString)

      ' Only the first matching row is used; it gives "pref city" joined by one space, and an
      ' unknown code gives String.Empty.
      If dt.Rows.Count > 0 Then
        Return String.Format("{0} {1}", dt.Rows(0)("Pref"), dt.Rows(0)("City"))
      Else
        Return String.Empty
      End If
    End Function

  End Class

End Namespace
