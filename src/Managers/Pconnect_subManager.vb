Imports Microsoft.VisualBasic
Imports Models = FENDAZA.Business
Imports Business = FENDAZA.Business
Imports Schema = FENDAZA.Schema
Imports Common = FENDAZA.Common

Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Collections.Generic
Imports System.Text

Namespace Managers

''' <summary>
''' Static data access for the pconnect_sub table: each method builds a SQL string, runs it through
''' Common.DataHandler and maps each result column onto a Business.Pconnect_sub object or a
''' Schema.Pconnect_subRow. The read methods without a caller filter exclude rows whose data_state
''' equals DataState.Deleted; those taking a where string apply only what the caller passes.
''' </summary>
Public NotInheritable Class Pconnect_subManager


#Region "GetByPrimaryKey"
    ''' <summary>
    ''' The Select attribute lets design-time data source tools list this method; the False flag
    ''' marks it as not the default select method.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPrimaryKey(ByVal pconnect_sub_id As Integer) As Business.Pconnect_sub

        Dim sql As New StringBuilder

        sql.Append("SELECT * FROM pconnect_sub WHERE ")
        sql.Append(String.Format("pconnect_sub_id = {0}", Common.Utility.ToSqlValue(pconnect_sub_id)))
        ' Excluding the Deleted state means a row that was marked deleted but not physically
        ' removed comes back as Nothing, just like a missing id. For id 5 the text becomes "SELECT
        ' * FROM pconnect_sub WHERE pconnect_sub_id = " plus ToSqlValue(5) plus " AND data_state
        ' <> " plus ToSqlValue(Deleted).
        sql.Append(String.Format(" AND data_state <> {0}", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
        Dim dt As DataTable = Common.DataHandler.GetDataTable(sql.ToString)

        ' Returning Nothing rather than throwing means callers must test the result before using
        ' it.
        If dt.Rows.Count = 0 Then
            Return Nothing
        End If

        ' Only the first row is read; any further rows with the same id would be ignored.
        Dim dr As DataRow = dt.Rows(0)

        ' Each column is read by name and passed through the Common.Utility NullTo* helper that
        ' matches the property's type. The same mapping is repeated in GetByWhere and
        ' GetTableByWhere, so a new column must be added in all three places.
        Dim biz As New Business.Pconnect_sub
        biz.Pconnect_sub_id = Common.Utility.NullToZero(dr("Pconnect_sub_id"))
        biz.Pconnect_id = Common.Utility.NullToZero(dr("Pconnect_id"))
        biz.Location_id = Common.Utility.NullToZero(dr("Location_id"))
        biz.Location_name = Common.Utility.NullToString(dr("Location_name"))
        biz.Latitude = Common.Utility.NullToZeroD(dr("Latitude"))
        biz.Longitude = Common.Utility.NullToZeroD(dr("Longitude"))
        biz.Mail_address = Common.Utility.NullToString(dr("Mail_address"))
        biz.Zipcode = Common.Utility.NullToString(dr("Zipcode"))
        biz.Address1 = Common.Utility.NullToString(dr("Address1"))
        biz.Address2 = Common.Utility.NullToString(dr("Address2"))
        biz.Phone = Common.Utility.NullToString(dr("Phone"))
        biz.Base_id = Common.Utility.NullToZero(dr("Base_id"))
        biz.Create_date = Common.Utility.NullToDate(dr("Create_date"))
        biz.Create_user_id = Common.Utility.NullToZero(dr("Create_user_id"))
        biz.Update_date = Common.Utility.NullToDate(dr("Update_date"))
        biz.Update_user_id = Common.Utility.NullToZero(dr("Update_user_id"))
        biz.Data_state = Common.Utility.NullToZero(dr("Data_state"))

        Return biz

    End Function
#End Region

#Region "GetAll"
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetAll() As List(Of Business.Pconnect_sub)

        ' GetAll passes the not-Deleted filter to GetByWhere, so it returns the same objects as
        ' GetByWhere with that condition.
        Return GetByWhere(String.Format("data_state <> {0}", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))

    End Function
#End Region

#Region "GetByWhere"
    ''' <summary>
    ''' whereSQL is appended as raw SQL with no WHERE keyword of its own. An empty string returns
    ''' every row, including deleted ones, and Nothing fails when .Length is read.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Pconnect_sub)

        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM pconnect_sub")

        ' The WHERE keyword is added only for a non-empty filter, so "" produces a bare "SELECT *
        ' FROM pconnect_sub".
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If
        Dim dt As DataTable = Common.DataHandler.GetDataTable(sql.ToString)

        Dim bizList As New List(Of Business.Pconnect_sub)
        ' The list keeps the row order the query returns; no ORDER BY is added, and an empty
        ' result gives an empty list rather than Nothing.
        For Each dr As DataRow In dt.Rows
            Dim biz As New Business.Pconnect_sub
            biz.Pconnect_sub_id = Common.Utility.NullToZero(dr("Pconnect_sub_id"))
            biz.Pconnect_id = Common.Utility.NullToZero(dr("Pconnect_id"))
            biz.Location_id = Common.Utility.NullToZero(dr("Location_id"))
            biz.Location_name = Common.Utility.NullToString(dr("Location_name"))
            biz.Latitude = Common.Utility.NullToZeroD(dr("Latitude"))
            biz.Longitude = Common.Utility.NullToZeroD(dr("Longitude"))
            biz.Mail_address = Common.Utility.NullToString(dr("Mail_address"))
            biz.Zipcode = Common.Utility.NullToString(dr("Zipcode"))
            biz.Address1 = Common.Utility.NullToString(dr("Address1"))
            biz.Address2 = Common.Utility.NullToString(dr("Address2"))
            biz.Phone = Common.Utility.NullToString(dr("Phone"))
            biz.Base_id = Common.Utility.NullToZero(dr("Base_id"))
            biz.Create_date = Common.Utility.NullToDate(dr("Create_date"))
            biz.Create_user_id = Common.Utility.NullToZero(dr("Create_user_id"))
            biz.Update_date = Common.Utility.NullToDate(dr("Update_date"))
            biz.Update_user_id = Common.Utility.NullToZero(dr("Update_user_id"))
            biz.Data_state = Common.Utility.NullToZero(dr("Data_state"))
            bizList.Add(biz)
        Next

        Return bizList

    End Function
#End Region

#Region "GetTable"
    ''' <summary>
    ''' Gives the same not-Deleted rows as GetAll, but as a typed Schema table instead of a list of
    ''' business objects.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetTable() As Schema.Pconnect_subTable

        Return GetTableByWhere(String.Format("data_state <> {0}", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))

    End Function
#End Region

#Region "GetTableByWhere"
    ''' <summary>
    ''' Behaves like GetByWhere but fills a Schema.Pconnect_subTable, which suits callers that bind
    ''' to a DataTable.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Schema.Pconnect_subTable

        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM pconnect_sub")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If
        Dim dt As DataTable = Common.DataHandler.GetDataTable(sql.ToString)
        Dim table As New Schema.Pconnect_subTable
        For Each dr As DataRow In dt.Rows
            ' NewPconnect_subRow creates a row with the table's schema but leaves it detached; the
            ' row joins the table only when AddPconnect_subRow runs after all fields are set.
            Dim row As Schema.Pconnect_subRow = table.NewPconnect_subRow()
            row.Pconnect_sub_id = Common.Utility.NullToZero(dr("Pconnect_sub_id"))
            row.Pconnect_id = Common.Utility.NullToZero(dr("Pconnect_id"))
            row.Location_id = Common.Utility.NullToZero(dr("Location_id"))
            row.Location_name = Common.Utility.NullToString(dr("Location_name"))
            row.Latitude = Common.Utility.NullToZeroD(dr("Latitude"))
            row.Longitude = Common.Utility.NullToZeroD(dr("Longitude"))
            row.Mail_address = Common.Utility.NullToString(dr("Mail_address"))
            row.Zipcode = Common.Utility.NullToString(dr("Zipcode"))
            row.Address1 = Common.Utility.NullToString(dr("Address1"))
            row.Address2 = Common.Utility.NullToString(dr("Address2"))
            row.Phone = Common.Utility.NullToString(dr("Phone"))
            row.Base_id = Common.Utility.NullToZero(dr("Base_id"))
            row.Create_date = Common.Utility.NullToDate(dr("Create_date"))
            row.Create_user_id = Common.Utility.NullToZero(dr("Create_user_id"))
            row.Update_date = Common.Utility.NullToDate(dr("Update_date"))
            row.Update_user_id = Common.Utility.NullToZero(dr("Update_user_id"))
            row.Data_state = Common.Utility.NullToZero(dr("Data_state"))
            table.AddPconnect_subRow(row)
        Next

        Return table

    End Function
#End Region

#Region "Insert"
    ''' <summary>
    ''' The Insert attribute with True marks this as the default insert method for data source
    ''' tools.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As Models.Pconnect_sub)

        ' Validation runs before any SQL is built, so an invalid object throws
        ' InvalidBusinessObjectException carrying the text of BrokenRulesList, and nothing reaches
        ' the database.
        If biz.IsValid = False Then
                Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If

        Dim sql As StringBuilder = New StringBuilder
        ' The column list and the VALUES list are built in the same order and matched by position,
        ' so adding or reordering a column means changing both lists together.
        sql.Append("INSERT INTO pconnect_sub (")
        sql.Append("pconnect_sub_id")
        sql.Append(",pconnect_id")
        sql.Append(",location_id")
        sql.Append(",location_name")
        sql.Append(",latitude")
        sql.Append(",longitude")
        sql.Append(",mail_address")
        sql.Append(",zipcode")
        sql.Append(",address1")
        sql.Append(",address2")
        sql.Append(",phone")
        sql.Append(",base_id")
        sql.Append(",create_date")
        sql.Append(",create_user_id")
        sql.Append(",update_date")
        sql.Append(",update_user_id")
        sql.Append(",data_state")
        sql.Append(")")
        sql.Append(" VALUES (")
        ' The key is taken from the object rather than generated by the statement, so
        ' Pconnect_sub_id must be set before calling Insert; GetNewID returns a sequence value
        ' that can fill it.
        sql.Append(Common.Utility.ToSqlValue(biz.Pconnect_sub_id))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Pconnect_id))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Location_id))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Location_name))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Latitude))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Longitude))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Mail_address))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Zipcode))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Address1))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Address2))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Phone))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Base_id))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Create_date))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Create_user_id))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Update_date))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Update_user_id))
        sql.Append(", " & Common.Utility.ToSqlValue(biz.Data_state))
        sql.Append(")")

        Common.DataHandler.Insert(sql.ToString)

    End Sub
#End Region

#Region "Update"

    ''' <summary>
    ''' Like Insert, the default update method for data source tools, and it validates the object
    ''' before building SQL.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As Models.Pconnect_sub)

        If biz.IsValid = False Then
                Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString)
        End If

        Dim sql As StringBuilder = New StringBuilder
        ' Every column except the key is overwritten from the object, including create_date and
        ' create_user_id. The object must therefore carry the stored values for fields the caller
        ' does not mean to change.
        sql.Append("UPDATE pconnect_sub SET ")
        ' AppendLine puts each assignment on its own line; SQL treats those line breaks as
        ' whitespace, and the leading commas keep the list valid.
        sql.AppendLine(String.Format("pconnect_id = {0}", Common.Utility.ToSqlValue(biz.Pconnect_id)))
        sql.AppendLine(String.Format(", location_id = {0}", Common.Utility.ToSqlValue(biz.Location_id)))
        sql.AppendLine(String.Format(", location_name = {0}", Common.Utility.ToSqlValue(biz.Location_name)))
        sql.AppendLine(String.Format(", latitude = {0}", Common.Utility.ToSqlValue(biz.Latitude)))
        sql.AppendLine(String.Format(", longitude = {0}", Common.Utility.ToSqlValue(biz.Longitude)))
        sql.AppendLine(String.Format(", mail_address = {0}", Common.Utility.ToSqlValue(biz.Mail_address)))
        sql.AppendLine(String.Format(", zipcode = {0}", Common.Utility.ToSqlValue(biz.Zipcode)))
        sql.AppendLine(String.Format(", address1 = {0}", Common.Utility.ToSqlValue(biz.Address1)))
        sql.AppendLine(String.Format(", address2 = {0}", Common.Utility.ToSqlValue(biz.Address2)))
        sql.AppendLine(String.Format(", phone = {0}", Common.Utility.ToSqlValue(biz.Phone)))
        sql.AppendLine(String.Format(", base_id = {0}", Common.Utility.ToSqlValue(biz.Base_id)))
        sql.AppendLine(String.Format(", create_date = {0}", Common.Utility.ToSqlValue(biz.Create_date)))
        sql.AppendLine(String.Format(", create_user_id = {0}", Common.Utility.ToSqlValue(biz.Create_user_id)))
        sql.AppendLine(String.Format(", update_date = {0}", Common.Utility.ToSqlValue(biz.Update_date)))
        sql.AppendLine(String.Format(", update_user_id = {0}", Common.Utility.ToSqlValue(biz.Update_user_id)))
        sql.AppendLine(String.Format(", data_state = {0}", Common.Utility.ToSqlValue(biz.Data_state)))
        ' The key only selects the row and is never in the SET list; an id that matches no row
        ' updates nothing and raises no error here.
        sql.Append(String.Format(" WHERE pconnect_sub_id = {0}", Common.Utility.ToSqlValue(biz.Pconnect_sub_id)))

        Common.DataHandler.Update(sql.ToString)

    End Sub
#End Region

#Region "Delete"
    ''' <summary>
    ''' Unlike the read methods, which only filter out the Deleted state, this removes the row
    ''' physically.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal pconnect_sub_id As Integer)

        Dim sql As New StringBuilder
        sql.Append("DELETE FROM pconnect_sub WHERE ")
        sql.Append(String.Format("pconnect_sub_id = {0}", Common.Utility.ToSqlValue(pconnect_sub_id)))

        ' Removal goes through DataHandler.Delete; an id that matches no row deletes nothing here.
        Common.DataHandler.Delete(sql.ToString)

    End Sub
#End Region

#Region "DeleteByWhere"
    ''' <summary>
    ''' whereSQL is placed after WHERE as raw SQL, and every row that matches it is removed
    ''' physically.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

        Dim sql As New StringBuilder
        sql.Append("DELETE FROM pconnect_sub")
        sql.Append(String.Format(" WHERE {0}", whereSQL))

        Common.DataHandler.Delete(sql.ToString)

    End Sub
#End Region

#Region "CountAll"
    ''' <summary>
    ''' Counts the same not-Deleted rows that GetAll returns.
    ''' </summary>
    Public Shared Function CountAll() As Integer

        Return CountByWhere(String.Format("data_state <> {0}", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))

    End Function
#End Region

#Region "CountByWhere"
    ''' <summary>
    ''' Builds the same SELECT as GetByWhere; whereSQL follows the same rules, and an empty string
    ''' counts every row, deleted ones included.
    ''' </summary>
    Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

        Dim sql As New StringBuilder()
        sql.Append("SELECT * FROM pconnect_sub ")
        If whereSQL.Length > 0 Then
            sql.Append(" WHERE ")
            sql.Append(whereSQL)
        End If
        ' The count is the number of rows loaded into the DataTable, so every matching row is read
        ' into memory rather than counted by the server.
        Dim dt As DataTable = Common.DataHandler.GetDataTable(sql.ToString)
        Return dt.Rows.Count

    End Function
#End Region

#Region "GetNewID"
    ''' <summary>
    ''' CInt converts the scalar that DataHandler.GetScalar returns into an Integer.
    ''' </summary>
    Public Shared Function GetNewID() As Integer

        Dim sql As New StringBuilder
        ' NEXTVAL advances the named PostgreSQL sequence and returns its new value, so each call
        ' uses up a number even if no insert follows.
        sql.Append("SELECT NEXTVAL('pconnect_sub_pconnect_sub_id_seq')")
        Return CInt(Common.DataHandler.GetScalar(sql.ToString))

    End Function
#End Region


#Region "GetByPconnectID"
    ''' <summary>
    ''' Selects the rows for one pconnect_id by building a filter and passing it to GetByWhere.
    ''' </summary>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Select, False)> _
    Public Shared Function GetByPconnectId(ByVal PconnectId As Integer) As List(Of Business.Pconnect_sub)

        Dim sql As New StringBuilder
        sql.Append(String.Format("pconnect_id = {0}", Common.Utility.ToSqlValue(PconnectId)))
        ' The ToSqlValue result is placed between single quotes here, whereas GetByPrimaryKey,
        ' GetAll and CountAll use it without them.
        sql.Append(String.Format(" AND data_state <> '{0}'", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))

        Return GetByWhere(sql.ToString)

    End Function
#End Region

End Class

End Namespace
