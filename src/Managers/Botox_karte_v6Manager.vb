' Maps the botox_karte_v6 table to record objects by building SQL text and handing it to
' DataHandler, which runs it and returns rows, a scalar or nothing. Rows come back either as a
' list of Business.Botox_karte_v6 objects or as a typed Botox_karte_v6Table, filled column by
' column through the Utility conversion helpers. Writes take a Models.Botox_karte_v6 that must
' pass its own validation first. A record is identified by five columns together: patient_no,
' row_no, page_no, karte_type and doc_type. GetByPrimaryKey, GetAll, GetTable and CountAll skip
' rows whose data_state is Deleted, whereas the ByWhere methods and Delete apply only the
' condition they are given.
#Region "Using directives"
Imports System.Text
Imports System.ComponentModel

Imports FENDAZA.Business
Imports FENDAZA.Schema
Imports FENDAZA.Models
Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

#End Region


Namespace Managers
	
	''' <summary>
	''' The Managers class for Botox_karte_v6.
	''' </summary>
    Public NotInheritable Class Botox_karte_v6Manager
    
    	#Region "Constructors"

		''' <summary>
		''' Creates a new <see cref="Botox_karte_v6Manager"/> instance.
		''' </summary>
		Public Sub New()
		End Sub
		
		#End Region
		
		#Region "Methods"
	
        ''' <summary>
        ''' Looks up one record by its five key columns and ignores any row marked Deleted. If more
        ''' than one row matches, only the first is mapped. The DataObjectMethod attributes in this
        ''' class let designer data-source controls list the methods by operation type.
        ''' </summary>
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
	    Public Shared Function GetByPrimaryKey(patient_no As Integer, row_no As Integer, page_no As Integer, karte_type As Integer, doc_type As Integer) As Business.Botox_karte_v6
	        Dim strSql As StringBuilder = new StringBuilder()
	        strSql.Append("SELECT * FROM botox_karte_v6 WHERE ")
	        strSql.Append("patient_no = " & Utility.ToSqlValue(patient_no))
	        strSql.Append(" AND row_no = " & Utility.ToSqlValue(row_no))
	        strSql.Append(" AND page_no = " & Utility.ToSqlValue(page_no))
	        strSql.Append(" AND karte_type = " & Utility.ToSqlValue(karte_type))
	        strSql.Append(" AND doc_type = " & Utility.ToSqlValue(doc_type))
	        ' Because of this filter, a record marked Deleted through Update cannot be fetched
	        ' here, even though Delete by key would still remove it.
	        strSql.Append(" AND data_state <> " & Utility.ToSqlValue(DataState.Deleted))

	        Dim dt As DataTable = DataHandler.GetDataTable(strSql.ToString())
            ' Callers must check for Nothing here, since no empty object is returned when nothing
            ' matches.
            If dt.Rows.Count = 0 Then Return Nothing

			Dim dr As DataRow = dt.Rows(0)
			
            Dim obj As Business.Botox_karte_v6
            obj = New Business.Botox_karte_v6()
            ' DataRow column lookup falls back to a case-insensitive match, so these capitalised
            ' names find the lowercase columns of the query.
            obj.Patient_no = Utility.NullToZero(dr("Patient_no"))
            obj.Row_no = Utility.NullToZero(dr("Row_no"))
            obj.Page_no = Utility.NullToZero(dr("Page_no"))
            obj.Image_no_pnp = Utility.NullToZero(dr("Image_no_pnp"))
            obj.Image_no_jpg = Utility.NullToZero(dr("Image_no_jpg"))
            obj.New_flg = Utility.NullToZero(dr("New_flg"))
            obj.Karte_type = Utility.NullToZero(dr("Karte_type"))
            obj.Doc_type = Utility.NullToZero(dr("Doc_type"))
            obj.Base_id = Utility.NullToZero(dr("Base_id"))
            obj.Create_date = Utility.NullToDate(dr("Create_date"))
            obj.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            obj.Update_date = Utility.NullToDate(dr("Update_date"))
            obj.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            ' The stored number is cast straight to the enum, so a value with no matching
            ' DataState member passes through as an unnamed enum value.
            obj.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)
            Return obj
	    End Function
	
		''' <summary>
		''' Delegates to GetByWhere with the same data_state filter that GetByPrimaryKey applies.
		''' </summary>
		<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
		Public Shared Function GetAll() As List(Of Business.Botox_karte_v6)
			Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
		End Function

        ''' <summary>
        ''' whereSQL is appended verbatim after the keyword WHERE, so it must be a complete
        ''' condition without that keyword. For example, "patient_no = 5" yields SELECT * FROM
        ''' botox_karte_v6 WHERE patient_no = 5. An empty string selects every row, Deleted ones
        ''' included, and Nothing fails at the Length check with a NullReferenceException.
        ''' </summary>
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Botox_karte_v6)
            Dim strSql As StringBuilder = new StringBuilder()
            strSql.Append("SELECT * FROM botox_karte_v6")

            If whereSQL.Length > 0 Then
                strSql.Append(" WHERE ")
                strSql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(strSql.ToString())
            Dim result As List(Of Business.Botox_karte_v6) = new List(Of Business.Botox_karte_v6)()

            ' Each row is mapped with the same column-to-property steps as GetByPrimaryKey. A
            ' change to one mapping must be repeated in GetByPrimaryKey, GetTableByWhere, Insert
            ' and Update.
            For Each dr As DataRow In dt.Rows
                Dim obj As Business.Botox_karte_v6
                obj = New Business.Botox_karte_v6()
                obj.Patient_no = Utility.NullToZero(dr("Patient_no"))
                obj.Row_no = Utility.NullToZero(dr("Row_no"))
                obj.Page_no = Utility.NullToZero(dr("Page_no"))
                obj.Image_no_pnp = Utility.NullToZero(dr("Image_no_pnp"))
                obj.Image_no_jpg = Utility.NullToZero(dr("Image_no_jpg"))
                obj.New_flg = Utility.NullToZero(dr("New_flg"))
                obj.Karte_type = Utility.NullToZero(dr("Karte_type"))
                obj.Doc_type = Utility.NullToZero(dr("Doc_type"))
                obj.Base_id = Utility.NullToZero(dr("Base_id"))
                obj.Create_date = Utility.NullToDate(dr("Create_date"))
                obj.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                obj.Update_date = Utility.NullToDate(dr("Update_date"))
                obj.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                obj.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)
                result.Add(obj)
            Next

            ' An empty result gives an empty list rather than Nothing.
            Return result
        End Function
		
		''' <summary>
		''' Table counterpart of GetAll, with the same non-Deleted filter.
		''' </summary>
		<DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
		Public Shared Function GetTable() As Botox_karte_v6Table
			Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))
		End Function

        ''' <summary>
        ''' Uses the same query building and empty-string rule as GetByWhere. Each row is created by
        ''' the typed table's NewBotox_karte_v6Row and then added with AddBotox_karte_v6Row, so
        ''' callers get a typed table for binding instead of a list.
        ''' </summary>
        <DataObjectMethodAttribute(DataObjectMethodType.Select, False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Botox_karte_v6Table
            Dim strSql As StringBuilder = new StringBuilder()
            strSql.Append("SELECT * FROM botox_karte_v6")

            If whereSQL.Length > 0 Then
                strSql.Append(" WHERE ")
                strSql.Append(whereSQL)
            End If

            Dim dt As DataTable = DataHandler.GetDataTable(strSql.ToString())
            Dim result As Botox_karte_v6Table = New Botox_karte_v6Table()

            For Each dr As DataRow In dt.Rows
                Dim row As Botox_karte_v6Row = result.NewBotox_karte_v6Row()
                row.Patient_no = Utility.NullToZero(dr("Patient_no"))
                row.Row_no = Utility.NullToZero(dr("Row_no"))
                row.Page_no = Utility.NullToZero(dr("Page_no"))
                row.Image_no_pnp = Utility.NullToZero(dr("Image_no_pnp"))
                row.Image_no_jpg = Utility.NullToZero(dr("Image_no_jpg"))
                row.New_flg = Utility.NullToZero(dr("New_flg"))
                row.Karte_type = Utility.NullToZero(dr("Karte_type"))
                row.Doc_type = Utility.NullToZero(dr("Doc_type"))
                row.Base_id = Utility.NullToZero(dr("Base_id"))
                row.Create_date = Utility.NullToDate(dr("Create_date"))
                row.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                row.Update_date = Utility.NullToDate(dr("Update_date"))
                row.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                row.Data_state = CType(Utility.NullToZero(dr("Data_state")), DataState)
                result.AddBotox_karte_v6Row(row)
            Next

            Return result
        End Function
		
		''' <summary>
		''' Validates the model first and throws InvalidBusinessObjectException carrying the text of
		''' its broken rules, so an invalid record never reaches DataHandler. All fourteen columns,
		''' including the five key columns, are written from the model, and no key value is
		''' generated here.
		''' </summary>
		<DataObjectMethodAttribute(DataObjectMethodType.Insert, True)> _
		Public Shared Sub Insert(biz As Models.Botox_karte_v6)
			If Not biz.IsValid Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
			End If
			
        	Dim strSql As StringBuilder = new StringBuilder()
            strSql.Append("INSERT INTO botox_karte_v6 (")
            strSql.Append("patient_no")
            strSql.Append(",row_no")
            strSql.Append(",page_no")
            strSql.Append(",image_no_pnp")
            strSql.Append(",image_no_jpg")
            strSql.Append(",new_flg")
            strSql.Append(",karte_type")
            strSql.Append(",doc_type")
            strSql.Append(",base_id")
            strSql.Append(",create_date")
            strSql.Append(",create_user_id")
            strSql.Append(",update_date")
            strSql.Append(",update_user_id")
            strSql.Append(",data_state")
            strSql.Append(")")
            ' The value list must stay in the same order as the column list above, so that, for
            ' example, the fourteenth value, Data_state, lands in data_state.
            strSql.Append(" VALUES (")
            strSql.Append(Utility.ToSqlValue(biz.Patient_no))
            strSql.Append(", " & Utility.ToSqlValue(biz.Row_no))
            strSql.Append(", " & Utility.ToSqlValue(biz.Page_no))
            strSql.Append(", " & Utility.ToSqlValue(biz.Image_no_pnp))
            strSql.Append(", " & Utility.ToSqlValue(biz.Image_no_jpg))
            strSql.Append(", " & Utility.ToSqlValue(biz.New_flg))
            strSql.Append(", " & Utility.ToSqlValue(biz.Karte_type))
            strSql.Append(", " & Utility.ToSqlValue(biz.Doc_type))
            strSql.Append(", " & Utility.ToSqlValue(biz.Base_id))
            strSql.Append(", " & Utility.ToSqlValue(biz.Create_date))
            strSql.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
            strSql.Append(", " & Utility.ToSqlValue(biz.Update_date))
            strSql.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
            strSql.Append(", " & Utility.ToSqlValue(biz.Data_state))
            strSql.Append(")")

            DataHandler.Insert(strSql.ToString())
		End Sub

		''' <summary>
		''' Overwrites the nine non-key columns of the record that matches the five key columns, so
		''' the key values themselves cannot be changed through this method. create_date and
		''' create_user_id are rewritten as well, so the model must still carry the original
		''' creation values or they will be replaced.
		''' </summary>
		<DataObjectMethodAttribute(DataObjectMethodType.Update, True)> _
		Public Shared Sub Update(biz As Models.Botox_karte_v6)
			If Not biz.IsValid Then
				Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
			End If

            Dim strSql As StringBuilder = New StringBuilder()
            strSql.Append("UPDATE botox_karte_v6 SET ")
            ' AppendLine puts a line break after each assignment, which SQL treats as whitespace.
            ' The WHERE parts use Append and rely on their own leading spaces to stay separated.
            strSql.AppendLine(String.Format("image_no_pnp = {0}", Utility.ToSqlValue(biz.Image_no_pnp)))
            strSql.AppendLine(String.Format(", image_no_jpg = {0}", Utility.ToSqlValue(biz.Image_no_jpg)))
            strSql.AppendLine(String.Format(", new_flg = {0}", Utility.ToSqlValue(biz.New_flg)))
            strSql.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
            strSql.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            strSql.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            strSql.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            strSql.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            ' Setting data_state to Deleted here hides a record from GetByPrimaryKey, GetAll,
            ' GetTable and CountAll without removing the row.
            strSql.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
            strSql.Append(String.Format(" WHERE patient_no = {0}", Utility.ToSqlValue(biz.Patient_no)))
            strSql.Append(String.Format(" AND row_no = {0}", Utility.ToSqlValue(biz.Row_no)))
            strSql.Append(String.Format(" AND page_no = {0}", Utility.ToSqlValue(biz.Page_no)))
            strSql.Append(String.Format(" AND karte_type = {0}", Utility.ToSqlValue(biz.Karte_type)))
            strSql.Append(String.Format(" AND doc_type = {0}", Utility.ToSqlValue(biz.Doc_type)))

            DataHandler.Update(strSql.ToString())
		End Sub
		
		''' <summary>
		''' Removes matching rows outright, without the data_state check used by the default
		''' readers, so records already marked Deleted are removed as well.
		''' </summary>
		<DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
		Public Shared Sub Delete(patient_no As Integer, row_no As Integer, page_no As Integer, karte_type As Integer, doc_type As Integer)
            Dim strSql As StringBuilder = new StringBuilder()
            strSql.Append("DELETE FROM botox_karte_v6 WHERE ")
            strSql.Append("patient_no = " & Utility.ToSqlValue(patient_no))
            strSql.Append(" AND row_no = " & Utility.ToSqlValue(row_no))
            strSql.Append(" AND page_no = " & Utility.ToSqlValue(page_no))
            strSql.Append(" AND karte_type = " & Utility.ToSqlValue(karte_type))
            strSql.Append(" AND doc_type = " & Utility.ToSqlValue(doc_type))
			DataHandler.Delete(strSql.ToString())
		End Sub
		
		''' <summary>
		''' Unlike the select and count methods, this adds WHERE even when whereSQL is empty, so the
		''' caller must supply a full condition. That condition is used verbatim.
		''' </summary>
		<DataObjectMethodAttribute(DataObjectMethodType.Delete, True)> _
		Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
			Dim strSql As StringBuilder = new StringBuilder()
            strSql.Append("DELETE FROM botox_karte_v6")
            strSql.Append(String.Format(" WHERE {0}", whereSQL))
            DataHandler.Delete(strSql.ToString())
		End Sub
		
		''' <summary>
		''' Counts the same records GetAll would return, using the same non-Deleted filter.
		''' </summary>
		Public Shared Function CountAll() As Integer
			Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(DataState.Deleted)))			
		End Function

        ''' <summary>
        ''' Follows the GetByWhere rules for whereSQL: an empty string counts every row, Deleted
        ''' ones included. The trailing space after the table name leaves two spaces before WHERE,
        ''' which SQL ignores.
        ''' </summary>
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
            Dim strSql As StringBuilder = New StringBuilder()
            strSql.Append("SELECT COUNT(*) FROM botox_karte_v6 ")

            If whereSQL.Length > 0 Then
                strSql.Append(" WHERE ")
                strSql.Append(whereSQL)
            End If

            Return CType(DataHandler.GetScalar(strSql.ToString()), Integer)
        End Function

        ''' <summary>
        ''' NEXTVAL advances the botox_karte_v6_patient_no_seq sequence on each call, so repeated
        ''' calls return different values. A value that is fetched but never inserted leaves a gap
        ''' in the sequence.
        ''' </summary>
        Public Shared Function GetNewID() As Integer
            Dim strSql As StringBuilder = New StringBuilder()
            strSql.Append("SELECT NEXTVAL('botox_karte_v6_patient_no_seq')")

            Return CType(DataHandler.GetScalar(strSql.ToString()), Integer)
        End Function
		
		#End Region
    End Class
End Namespace
