Imports System.Text
Imports FENDAZA.Schema
Imports FENDAZA.Business
Imports FENDAZA.Models
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports System.ComponentModel


Namespace Managers
    ''' <summary>
    ''' Static data access for the pconnect_msg_disp table: the read methods send SQL text through
    ''' DataHandler and copy each returned column into a business object or typed row, and the write
    ''' methods build INSERT, UPDATE and DELETE text with every value passed through
    ''' Utility.ToSqlValue. GetByPrimaryKey, GetAll, GetTable and CountAll skip rows whose
    ''' data_state is DataState.Deleted. The ByWhere variants apply only the condition the caller
    ''' supplies.
    ''' </summary>
    Public NotInheritable Class Pconnect_msg_dispManager

        Public Sub New()
        End Sub
        ''' <summary>
        ''' Returns Nothing both when the id does not exist and when its row is marked deleted, so
        ''' callers cannot tell these cases apart. Only the first returned row is mapped.
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetByPrimaryKey(ByVal pconnect_msg_disp_id As integer) As FENDAZA.Business.Pconnect_msg_disp

            Dim SQL As New StringBuilder()
            SQL.Append("SELECT * FROM pconnect_msg_disp WHERE ")
            SQL.Append(String.Format("pconnect_msg_disp_id = {0}", Utility.ToSqlValue(pconnect_msg_disp_id)))
			SQL.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))

            ' The column names used below are read case-insensitively by DataRow, so the
            ' capitalised names match the lower-case columns in the SQL.
            Dim t As DataTable = DataHandler.GetDataTable(SQL.ToString())
            If t.Rows.Count = 0 Then
                Return Nothing
            End If
            Dim r As DataRow = t.Rows(0)

            Dim biz As New FENDAZA.Business.Pconnect_msg_disp()
            biz.Pconnect_msg_disp_id = Utility.NullToZero(r("Pconnect_msg_disp_id"))
            biz.Pconnect_msg_id = Utility.NullToZero(r("Pconnect_msg_id"))
            biz.Patient_id = Utility.NullToZero(r("Patient_id"))
            biz.Base_id = Utility.NullToZero(r("Base_id"))
            biz.Create_date = Utility.NullToDate(r("Create_date"))
            biz.Create_user_id = Utility.NullToZero(r("Create_user_id"))
            biz.Update_date = Utility.NullToDate(r("Update_date"))
            biz.Update_user_id = Utility.NullToZero(r("Update_user_id"))
            biz.Data_state = Utility.NullToZero(r("Data_state"))

            Return biz

        End Function
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetAll() As List(Of FENDAZA.Business.Pconnect_msg_disp)

			' Delegating with the soft-delete filter keeps deleted rows out of the list; calling
			' GetByWhere with an empty string would include them.
			Dim where as string = string.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted))

			
			Return GetByWhere(where)

		End Function

        ''' <summary>
        ''' whereSQL is appended verbatim after WHERE, for example "patient_id = 5" gives "SELECT *
        ''' FROM pconnect_msg_disp WHERE patient_id = 5". An empty string returns every row,
        ''' including deleted ones. Passing Nothing throws on the Length check.
        ''' </summary>
        <System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of FENDAZA.Business.Pconnect_msg_disp)

            Dim SQL As New StringBuilder()
            SQL.Append("SELECT * FROM pconnect_msg_disp")

            If whereSQL.Length > 0 Then
                SQL.Append(" WHERE ")
                SQL.Append(whereSQL)
            End If

            Dim t As DataTable = DataHandler.GetDataTable(SQL.ToString())
            ' When no row matches, the result is an empty list rather than Nothing.
            Dim bizList As New List(Of FENDAZA.Business.Pconnect_msg_disp)()
            For Each r As DataRow In t.Rows

                Dim biz As New FENDAZA.Business.Pconnect_msg_disp()
                biz.Pconnect_msg_disp_id = Utility.NullToZero(r("Pconnect_msg_disp_id"))
                biz.Pconnect_msg_id = Utility.NullToZero(r("Pconnect_msg_id"))
                biz.Patient_id = Utility.NullToZero(r("Patient_id"))
                biz.Base_id = Utility.NullToZero(r("Base_id"))
                biz.Create_date = Utility.NullToDate(r("Create_date"))
                biz.Create_user_id = Utility.NullToZero(r("Create_user_id"))
                biz.Update_date = Utility.NullToDate(r("Update_date"))
                biz.Update_user_id = Utility.NullToZero(r("Update_user_id"))
                biz.Data_state = Utility.NullToZero(r("Data_state"))

                bizList.Add(biz)

            Next

            Return bizList

        End Function

		''' <summary>
		''' Typed-table counterpart of GetAll, with the same soft-delete filter.
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetTable() As Pconnect_msg_dispTable

			Dim where as string = string.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted))

			Return GetTableByWhere(where)

		End Function

		''' <summary>
		''' Follows the same WHERE rules as GetByWhere. Each row is created by
		''' NewPconnect_msg_dispRow and must be added with AddPconnect_msg_dispRow before it belongs
		''' to the table.
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Select, False)> _
		Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Pconnect_msg_dispTable

			Dim SQL As New StringBuilder()
			SQL.Append("SELECT * FROM pconnect_msg_disp")

			If whereSQL.Length > 0 Then
				SQL.Append(" WHERE ")
				SQL.Append(whereSQL)
			End If

			Dim t As DataTable = DataHandler.GetDataTable(SQL.ToString())

			Dim table As New Pconnect_msg_dispTable()
			For Each r As DataRow In t.Rows

				Dim row As Pconnect_msg_dispRow = table.NewPconnect_msg_dispRow()
				row.Pconnect_msg_disp_id = Utility.NullToZero(r("Pconnect_msg_disp_id"))
				row.Pconnect_msg_id = Utility.NullToZero(r("Pconnect_msg_id"))
				row.Patient_id = Utility.NullToZero(r("Patient_id"))
				row.Base_id = Utility.NullToZero(r("Base_id"))
				row.Create_date = Utility.NullToDate(r("Create_date"))
				row.Create_user_id = Utility.NullToZero(r("Create_user_id"))
				row.Update_date = Utility.NullToDate(r("Update_date"))
				row.Update_user_id = Utility.NullToZero(r("Update_user_id"))
				row.Data_state = Utility.NullToZero(r("Data_state"))

				table.AddPconnect_msg_dispRow(row)

			Next

			Return table

		End Function

		''' <summary>
		''' Takes the FENDAZA.Models type, while the reads return FENDAZA.Business objects. Nothing
		''' is written if IsValid is false; the broken rules become the exception message.
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Insert, True)> _
		Public Shared Sub Insert(ByVal biz As FENDAZA.Models.Pconnect_msg_disp)
			
			If Not biz.IsValid Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
			End If

			Dim SQL As New StringBuilder()
			SQL.Append("INSERT INTO pconnect_msg_disp (")
			' The key column is written from the object as given, so the caller supplies the id,
			' for example from GetNewID.
			SQL.Append("pconnect_msg_disp_id")
			SQL.Append(",pconnect_msg_id")
			SQL.Append(",patient_id")
			SQL.Append(",base_id")
			SQL.Append(",create_date")
			SQL.Append(",create_user_id")
			SQL.Append(",update_date")
			SQL.Append(",update_user_id")
			SQL.Append(",data_state")

			' The column list above and the VALUES list below must stay in the same order, because
			' values are matched by position.
			SQL.Append(")")
			SQL.Append(" VALUES (")
			SQL.Append(Utility.ToSqlValue(biz.Pconnect_msg_disp_id))
			Sql.Append(", " + Utility.ToSqlValue(biz.Pconnect_msg_id))
			Sql.Append(", " + Utility.ToSqlValue(biz.Patient_id))
			Sql.Append(", " + Utility.ToSqlValue(biz.Base_id))
			Sql.Append(", " + Utility.ToSqlValue(biz.Create_date))
			Sql.Append(", " + Utility.ToSqlValue(biz.Create_user_id))
			Sql.Append(", " + Utility.ToSqlValue(biz.Update_date))
			Sql.Append(", " + Utility.ToSqlValue(biz.Update_user_id))
			Sql.Append(", " + Utility.ToSqlValue(biz.Data_state))

			SQL.Append(")")

			DataHandler.Insert(SQL.ToString())

		End Sub

		''' <summary>
		''' Every column except the key is overwritten from the object, create_date and
		''' create_user_id included, so the object should hold the current values of fields that are
		''' not meant to change. Setting Data_state to DataState.Deleted here hides the row from
		''' GetByPrimaryKey, GetAll, GetTable and CountAll while keeping it in the table.
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Update, True)> _
		Public Shared Sub Update(ByVal biz As FENDAZA.Models.Pconnect_msg_disp)
			
			If Not biz.IsValid Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
			End If

			Dim SQL As New StringBuilder()
			SQL.Append("UPDATE pconnect_msg_disp SET ")
			' AppendLine puts each assignment on its own line. SQL treats those line breaks as
			' whitespace, so the leading commas still join the SET list.
			SQL.AppendLine(String.Format("pconnect_msg_id = {0}", Utility.ToSqlValue(biz.Pconnect_msg_id)))
			SQL.AppendLine(String.Format(", patient_id = {0}", Utility.ToSqlValue(biz.Patient_id)))
			SQL.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
			SQL.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
			SQL.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
			SQL.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
			SQL.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
			SQL.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
			' The row is chosen only by its key, so the id on the object decides which row
			' changes.
			SQL.Append(String.Format(" WHERE pconnect_msg_disp_id = {0}", Utility.ToSqlValue(biz.Pconnect_msg_disp_id)))

			DataHandler.Update(SQL.ToString())

		End Sub

		''' <summary>
		''' Removes the row outright whatever its data_state, unlike the soft-delete filtering used
		''' by the reads.
		''' </summary>
		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
		Public Shared Sub Delete(ByVal pconnect_msg_disp_id As integer)

			Dim SQL As New StringBuilder()
			SQL.Append("DELETE FROM pconnect_msg_disp WHERE ")
			SQL.Append(String.Format("pconnect_msg_disp_id = {0}", Utility.ToSqlValue(pconnect_msg_disp_id)))

			DataHandler.Delete(SQL.ToString())

		End Sub

		<System.ComponentModel.DataObjectMethod(System.ComponentModel.DataObjectMethodType.Delete, True)> _
		Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

			Dim SQL As New StringBuilder()
			SQL.Append("DELETE FROM pconnect_msg_disp")
			' The WHERE keyword is added whatever whereSQL holds, unlike in the select helpers, so
			' callers must pass a real condition.
			SQL.Append(String.Format(" WHERE {0}", whereSQL))

			DataHandler.Delete(SQL.ToString())

		End Sub
		''' <summary>
		''' Counts only rows not marked deleted, matching what GetAll returns.
		''' </summary>
		Public Shared Function CountAll() As integer

			Dim where as string = string.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted))
			
			Return CountByWhere(where)
			
		End Function

		''' <summary>
		''' An empty whereSQL counts every row, deleted ones included. COUNT always returns a single
		''' value, so the CInt conversion gets a number even when nothing matches.
		''' </summary>
		Public Shared Function CountByWhere(ByVal whereSQL As String) As integer

			Dim SQL As New StringBuilder()
			SQL.Append("SELECT COUNT(*) FROM pconnect_msg_disp ")

			If whereSQL.Length > 0 Then
				SQL.Append(" WHERE ")
				SQL.Append(whereSQL)
			End If

			Return CInt(DataHandler.GetScalar(SQL.ToString()))

		End Function
		
        Public Shared Function GetNewID() As Integer

            Dim SQL As New StringBuilder()
            ' NEXTVAL advances the PostgreSQL sequence on every call. A number taken here is used
            ' up even if the matching Insert never runs, so ids can have gaps.
            SQL.Append("SELECT NEXTVAL('pconnect_msg_disp_pconnect_msg_disp_id_seq')")

            Return CInt(DataHandler.GetScalar(SQL.ToString()))

        End Function

	End Class
End Namespace
