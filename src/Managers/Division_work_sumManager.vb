' Maps the division_work_sum table to Division_work_sum objects and to a typed Schema table. It
' builds every SQL statement as text and passes it to DataHandler. GetByWhere and GetTableByWhere
' run the reads and copy each column of each returned row into a new object or row. GetAll,
' GetTable, CountAll and GetByPatientDate only build a WHERE clause and pass it to those methods
' or to CountByWhere. Soft deletion sets data_state to the Deleted value, and GetByPrimaryKey,
' GetAll, GetTable and CountAll leave those rows out, while Delete and DeleteByWhere remove rows
' outright. New keys come from a database sequence through GetNewID, and Insert writes whatever
' key is already set on the object.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.Text
Imports FENDAZA.Common
Imports FENDAZA.Business

Namespace Managers
''' <summary>
''' This class acts as the manager for the division_work_sum table and division_work_sumbusiness objects.
''' </summary>
Public NotInheritable Class Division_work_sumManager

    ''' <summary>
    ''' Every member is Shared, so callers need no instance, and this constructor does nothing.
    ''' </summary>
    Public Sub New()
    End Sub

#Region "Query Methods"

    ''' <summary>
    ''' Returns a Division_work_sumbusiness filled with the data taken from the input.
    ''' </summary>
    ''' <param name="division_work_sum_id">IN - the division_work_sum_id of the business.</param>
    ''' <returns>A filled Division_work_sumbusiness object.</returns>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetByPrimaryKey(ByVal division_work_sum_id As Integer) As Division_work_sum
        ' The query matches the key and also excludes soft-deleted rows, so a row whose data_state
        ' is Deleted gives Nothing, exactly as a missing key does.
        Dim workSum As Division_work_sum
        Dim strSQL As StringBuilder

        strSQL = New StringBuilder()
        strSQL.Append("SELECT * FROM division_work_sum WHERE ")
        strSQL.Append(String.Format("division_work_sum_id = {0}", Utility.ToSqlValue(division_work_sum_id)))
        strSQL.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        Dim dt As DataTable = DataHandler.GetDataTable(strSQL.ToString())

        ' An empty result returns Nothing rather than throwing, so callers must check for Nothing
        ' before using the object.
        If dt.Rows.Count = 0 Then
            Return Nothing
        End If

        ' Only the first row is read, since the lookup is by the primary key and at most one row
        ' can match.
        Dim dr As DataRow = dt.Rows(0)
        workSum = New Division_work_sum()
        ' Each column passes through a Utility NullTo* helper before assignment. The same
        ' column-to-property mapping is repeated in GetByWhere and GetTableByWhere, so a new
        ' column must be added in all three places as well as in Insert and Update.
        workSum.Division_work_sum_id = Utility.NullToZero(dr("Division_work_sum_id"))
        workSum.Patient_id = Utility.NullToZero(dr("Patient_id"))
        workSum.Medicalrecord_id = Utility.NullToZero(dr("Medicalrecord_id"))
        workSum.Examination_date = Utility.NullToDate(dr("Examination_date"))
        ' Division_category is stored as a number and cast to the divisionCategory enum, and CType
        ' performs this cast without error even when the number matches no enum member.
        workSum.Division_category = CType(Utility.NullToZero(dr("Division_category")), Common.EnumsReceipt.divisionCategory)
        workSum.Treatment_user_id = Utility.NullToZero(dr("Treatment_user_id"))
        workSum.Receipt_created_flag = Utility.NullToBool(dr("Receipt_created_flag"))
        workSum.Create_division_receipt_sum_id = Utility.NullToZero(dr("Create_division_receipt_sum_id"))
        workSum.Base_id = Utility.NullToZero(dr("Base_id"))
        workSum.Create_date = Utility.NullToDate(dr("Create_date"))
        workSum.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
        workSum.Update_date = Utility.NullToDate(dr("Update_date"))
        workSum.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
        workSum.Data_state = Utility.NullToZero(dr("Data_state"))

        Return workSum

    End Function

    ''' <summary>
    ''' Returns a generic List of Division_work_sumbusinesss filled with all of the data in the division_work_sum table.
    ''' </summary>
    ''' <returns>A List of filled Division_work_sumbusinesss</returns>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetAll() As List(Of Division_work_sum)
        ' Calling GetByWhere with an empty string would include soft-deleted rows, and this filter
        ' leaves them out.
        Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Returns a generic List of Division_work_sumbusiness objects filled with data taken from the
    ''' division_work_sum table and filtered using the input parameter.
    ''' </summary>
    ''' <returns>A List of filled Division_work_sumbusiness objects</returns>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Division_work_sum)
        Dim strSQL As StringBuilder

        strSQL = New StringBuilder()
        strSQL.Append("SELECT * FROM division_work_sum")

        ' An empty whereSQL adds no WHERE and returns every row, soft-deleted ones included. A
        ' Nothing whereSQL throws a NullReferenceException at Length. whereSQL is inserted
        ' verbatim and may end with further clauses such as ORDER BY, as GetByPatientDate relies
        ' on.
        If whereSQL.Length > 0 Then
            strSQL.Append(" WHERE ")
            strSQL.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(strSQL.ToString())
        ' When no row matches, the result is an empty list, not Nothing.
        Dim biz As List(Of Division_work_sum) = New List(Of Division_work_sum)()

        For Each dr As DataRow In dt.Rows
            Dim workSum As Division_work_sum = New Division_work_sum()
            workSum.Division_work_sum_id = Utility.NullToZero(dr("Division_work_sum_id"))
            workSum.Patient_id = Utility.NullToZero(dr("Patient_id"))
            workSum.Medicalrecord_id = Utility.NullToZero(dr("Medicalrecord_id"))
            workSum.Examination_date = Utility.NullToDate(dr("Examination_date"))
            workSum.Division_category = CType(Utility.NullToZero(dr("Division_category")), Common.EnumsReceipt.divisionCategory)
            workSum.Treatment_user_id = Utility.NullToZero(dr("Treatment_user_id"))
            workSum.Receipt_created_flag = Utility.NullToBool(dr("Receipt_created_flag"))
            workSum.Create_division_receipt_sum_id = Utility.NullToZero(dr("Create_division_receipt_sum_id"))
            workSum.Base_id = Utility.NullToZero(dr("Base_id"))
            workSum.Create_date = Utility.NullToDate(dr("Create_date"))
            workSum.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            workSum.Update_date = Utility.NullToDate(dr("Update_date"))
            workSum.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            workSum.Data_state = Utility.NullToZero(dr("Data_state"))
            biz.Add(workSum)
        Next

        Return biz

    End Function

    ''' <summary>
    ''' Returns a filled Division_work_sumbusinessTable object containing all the data in the division_work_sum table.
    ''' </summary>
    ''' <returns>A filled Division_work_sumbusinessTable.</returns>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetTable() As Schema.Division_work_sumTable
        ' This gives the same soft-delete filtering as GetAll, but the result is the typed Schema
        ' table instead of a list.
        Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Returns a filled Division_work_sum object containing all the data in the division_work_sum table filtered by the input parameter.
    ''' </summary>
    ''' <returns>A filled Division_work_sumbusinessTable.</returns>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Schema.Division_work_sumTable
        Dim strSQL As StringBuilder

        strSQL = New StringBuilder()
        strSQL.Append("SELECT * FROM division_work_sum")

        If whereSQL.Length > 0 Then
            strSQL.Append(" WHERE ")
            strSQL.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(strSQL.ToString())
        ' Rows are made with NewDivision_work_sumRow so they carry the table's schema, and each is
        ' then attached with AddDivision_work_sumRow. A row that is created but never added does
        ' not appear in the returned table.
        Dim biz As Schema.Division_work_sumTable = New Schema.Division_work_sumTable()

        For Each dr As DataRow In dt.Rows
            Dim workSumRow As Schema.Division_work_sumRow = biz.NewDivision_work_sumRow()
            workSumRow.Division_work_sum_id = Utility.NullToZero(dr("Division_work_sum_id"))
            workSumRow.Patient_id = Utility.NullToZero(dr("Patient_id"))
            workSumRow.Medicalrecord_id = Utility.NullToZero(dr("Medicalrecord_id"))
            workSumRow.Examination_date = Utility.NullToDate(dr("Examination_date"))
            workSumRow.Division_category = CType(Utility.NullToZero(dr("Division_category")), Common.EnumsReceipt.divisionCategory)
            workSumRow.Treatment_user_id = Utility.NullToZero(dr("Treatment_user_id"))
            workSumRow.Receipt_created_flag = Utility.NullToBool(dr("Receipt_created_flag"))
            workSumRow.Create_division_receipt_sum_id = Utility.NullToZero(dr("Create_division_receipt_sum_id"))
            workSumRow.Base_id = Utility.NullToZero(dr("Base_id"))
            workSumRow.Create_date = Utility.NullToDate(dr("Create_date"))
            workSumRow.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            workSumRow.Update_date = Utility.NullToDate(dr("Update_date"))
            workSumRow.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            workSumRow.Data_state = Utility.NullToZero(dr("Data_state"))
            biz.AddDivision_work_sumRow(workSumRow)
        Next

        Return biz

    End Function
#End Region

#Region "Write Methods"

    ''' <summary>
    ''' Writes a division_work_sumbusiness to the data store.
    ''' </summary>
    ''' <param name="biz">An instance of a Division_work_sumbusiness object to be added to the data store.</param>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Insert, True)> _
    Public Shared Sub Insert(ByVal biz As Models.Division_work_sum)

        ' Validation runs before any SQL is built, so an invalid object never reaches DataHandler,
        ' and the exception message carries the broken-rules text.
        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If

        Dim strSQL As StringBuilder
        strSQL = New StringBuilder()
        strSQL.Append("INSERT INTO division_work_sum (")
        ' The key column is written from the object, so Division_work_sum_id must be set
        ' beforehand, for example from GetNewID. Insert does not generate a key itself.
        strSQL.Append("division_work_sum_id")
        strSQL.Append(",patient_id")
        strSQL.Append(",medicalrecord_id")
        strSQL.Append(",examination_date")
        strSQL.Append(",division_category")
        strSQL.Append(",treatment_user_id")
        strSQL.Append(",receipt_created_flag")
        strSQL.Append(",create_division_receipt_sum_id")
        strSQL.Append(",base_id")
        strSQL.Append(",create_date")
        strSQL.Append(",create_user_id")
        strSQL.Append(",update_date")
        strSQL.Append(",update_user_id")
        strSQL.Append(",data_state")
        strSQL.Append(")")
        strSQL.Append(" VALUES (")
        ' The values must follow the column list above one for one and in the same order, and each
        ' value is formatted through Utility.ToSqlValue.
        strSQL.Append(Utility.ToSqlValue(biz.Division_work_sum_id))
        strSQL.Append(", " & Utility.ToSqlValue(biz.Patient_id))
        strSQL.Append(", " & Utility.ToSqlValue(biz.Medicalrecord_id))
        strSQL.Append(", " & Utility.ToSqlValue(biz.Examination_date))
        strSQL.Append(", " & Utility.ToSqlValue(biz.Division_category))
        strSQL.Append(", " & Utility.ToSqlValue(biz.Treatment_user_id))
        strSQL.Append(", " & Utility.ToSqlValue(biz.Receipt_created_flag))
        strSQL.Append(", " & Utility.ToSqlValue(biz.Create_division_receipt_sum_id))
        strSQL.Append(", " & Utility.ToSqlValue(biz.Base_id))
        strSQL.Append(", " & Utility.ToSqlValue(biz.Create_date))
        strSQL.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
        strSQL.Append(", " & Utility.ToSqlValue(biz.Update_date))
        strSQL.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
        strSQL.Append(", " & Utility.ToSqlValue(biz.Data_state))
        strSQL.Append(")")

        DataHandler.Insert(strSQL.ToString())

    End Sub

    ''' <summary>
    ''' Updates a division_work_sumbusiness to the data store.
    ''' </summary>
    ''' <param name="biz">An instance of a division_work_sum to be updated in the data store.</param>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
    Public Shared Sub Update(ByVal biz As Models.Division_work_sum)

        If Not biz.IsValid Then
            Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
        End If

        Dim strSQL As StringBuilder

        strSQL = New StringBuilder()
        strSQL.Append("UPDATE division_work_sum SET ")
        ' AppendLine puts a line break after each assignment, which SQL treats as whitespace.
        ' Every column, including create_date and create_user_id, is overwritten from the object,
        ' so biz should carry the values loaded from the row, for example by GetByPrimaryKey, or
        ' the stored creation data is replaced.
        strSQL.AppendLine(String.Format("patient_id = {0}", Utility.ToSqlValue(biz.Patient_id)))
        strSQL.AppendLine(String.Format(", medicalrecord_id = {0}", Utility.ToSqlValue(biz.Medicalrecord_id)))
        strSQL.AppendLine(String.Format(", examination_date = {0}", Utility.ToSqlValue(biz.Examination_date)))
        strSQL.AppendLine(String.Format(", division_category = {0}", Utility.ToSqlValue(biz.Division_category)))
        strSQL.AppendLine(String.Format(", treatment_user_id = {0}", Utility.ToSqlValue(biz.Treatment_user_id)))
        strSQL.AppendLine(String.Format(", receipt_created_flag = {0}", Utility.ToSqlValue(biz.Receipt_created_flag)))
        strSQL.AppendLine(String.Format(", create_division_receipt_sum_id = {0}", Utility.ToSqlValue(biz.Create_division_receipt_sum_id)))
        strSQL.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
        strSQL.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
        strSQL.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
        strSQL.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
        strSQL.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
        strSQL.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
        ' The key only selects the row and is never updated. data_state is not checked here, so a
        ' soft-deleted row can still be updated.
        strSQL.Append(String.Format(" WHERE division_work_sum_id = {0}", Utility.ToSqlValue(biz.Division_work_sum_id)))

        DataHandler.Update(strSQL.ToString())

    End Sub

    ''' <summary>
    ''' Deletes some division_work_sumbusiness objects from the data store.
    ''' </summary>
    ''' <param name="division_work_sum_id">IN - The Primary Key of the division_work_sumbusiness to be removed from the data store.</param>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Delete, True)> _
    Public Shared Sub Delete(ByVal division_work_sum_id As Integer)
        Dim strSQL As StringBuilder

        strSQL = New StringBuilder()
        ' This removes the row physically, unlike SoftDeleteByWhere, and does not look at
        ' data_state, so soft-deleted rows are removed too.
        strSQL.Append("DELETE FROM division_work_sum WHERE ")
        strSQL.Append(String.Format("division_work_sum_id = {0}", Utility.ToSqlValue(division_work_sum_id)))

        DataHandler.Delete(strSQL.ToString)

    End Sub

    ''' <summary>
    ''' Deletes division_work_sumbusiness objects from the data store depending on the input.
    ''' </summary>
    ''' <param name="whereSQL">A WHERE clause to be used in the DELETE statement.</param>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Delete], True)> _
    Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
        Dim strSQL As StringBuilder

        strSQL = New StringBuilder
        strSQL.Append("DELETE FROM division_work_sum")
        ' whereSQL is inserted verbatim after WHERE, with no filtering on data_state added.
        strSQL.Append(String.Format(" WHERE {0}", whereSQL))

        DataHandler.Delete(strSQL.ToString)

    End Sub

#End Region

#Region "Miscellanous"

    ''' <summary>
    ''' Returns the number of rows that are not marked as deleted.
    ''' </summary>
    ''' <returns>The number of rows in the datastore that are not marked as deleted.</returns>
    Public Overloads Shared Function CountAll() As Integer
        ' This count leaves out soft-deleted rows, and passing an empty string to CountByWhere
        ' instead would count every row.
        Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
    End Function

    ''' <summary>
    ''' Returns the rowcount picked up by the input parameter.
    ''' </summary>
    ''' <param name="whereSQL">IN - the WHERE clause to be used in the input.</param>
    ''' <returns>The number of rows in the datastore filtered by the input parameter.</returns>
    Public Overloads Shared Function CountByWhere(ByVal whereSQL As String) As Integer
        Dim strSQL As StringBuilder
        strSQL = New StringBuilder()
        ' The count is the number of rows the SELECT returns, so every matching row is fetched
        ' into a DataTable just to be counted.
        strSQL.Append("SELECT * FROM division_work_sum ")

        If whereSQL.Length > 0 Then
            strSQL.Append(" WHERE ")
            strSQL.Append(whereSQL)
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(strSQL.ToString())

        Return dt.Rows.Count
    End Function

    ''' <summary>
    ''' Returns a new unique primary key value for the table.
    ''' </summary>
    Public Shared Function [GetNewID]() As Integer

        Dim strSQL As StringBuilder
        strSQL = New StringBuilder()
        ' NEXTVAL advances the sequence on each call, so every call returns a new value even if
        ' the caller never inserts a row with it.
        strSQL.Append("SELECT NEXTVAL('division_work_sum_division_work_sum_id_seq')")

        ' CInt throws an OverflowException if the sequence value is outside the Integer range.
        Return CInt(DataHandler.GetScalar(strSQL.ToString()))

    End Function

    ''' <summary>
    ''' Soft deletes division_work_sumbusiness objects to the data store.
    ''' </summary>
    ''' <param name="whereSQL">An WHERE clause to filter which biz are marked as deleted.</param>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Update, True)> _
    Public Shared Sub SoftDeleteByWhere(ByVal whereSQL As String, ByVal update_date As Date, ByVal update_user_id As Integer)
        Dim strSQL As StringBuilder
        strSQL = New StringBuilder()
        ' Only update_date, update_user_id and data_state change, and the row stays in the table.
        ' Readers that filter on data_state <> Deleted stop returning it.
        strSQL.Append("UPDATE division_work_sum")
        strSQL.AppendLine(String.Format(" SET update_date = {0}", Utility.ToSqlValue(update_date)))
        strSQL.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(update_user_id)))
        strSQL.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        ' With an empty whereSQL no WHERE is added, and every row in the table is marked deleted.
        If whereSQL.Length > 0 Then
            strSQL.Append(" WHERE ")
            strSQL.Append(whereSQL)
        End If

        DataHandler.Update(strSQL.ToString())
    End Sub

    ''' <summary>
    ''' Returns a List of Division_work_sumbusiness corresponding to the input parameters.
    ''' </summary>
    ''' <returns>A list of Division_work_sumbusiness corresponding to the input parameters.</returns>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetExaminationDateList(ByVal patient_id As Integer, ByVal medical_record_category_id As Integer, ByVal minorVersion As Integer) As List(Of Division_work_sum)
        Dim strSQL As StringBuilder

        strSQL = New StringBuilder()
        ' When minorVersion is below 2, examination dates are read only through medicalrecord. At
        ' 2 or more, dates reached through medicalrecord72 are added. For example, minorVersion 1
        ' runs the single query and minorVersion 2 runs the UNION.
        If minorVersion < 2 Then
            strSQL.Append("SELECT d.examination_date AS examination_date")
            strSQL.Append(" FROM division_work_sum d, medicalrecord m")
            strSQL.Append(String.Format(" WHERE d.patient_id = {0}", Utility.ToSqlValue(patient_id)))
            ' The join requires the work sum and the medical record to both belong to the patient,
            ' to match the category, and to be not soft-deleted.
            strSQL.Append(" AND d.medicalrecord_id = m.medicalrecord_id")
            strSQL.Append(String.Format(" AND m.patient_id = {0}", Utility.ToSqlValue(patient_id)))
            strSQL.Append(String.Format(" AND m.medicalrecord_category_id = {0}", Utility.ToSqlValue(medical_record_category_id)))
            strSQL.Append(String.Format(" AND m.data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
            strSQL.Append(String.Format(" AND d.data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
            ' GROUP BY returns each date once, and the ORDER BY lists them newest first.
            strSQL.Append(" GROUP BY d.examination_date")
            strSQL.Append(" ORDER BY d.examination_date DESC")
        Else
            strSQL.Append("SELECT d.examination_date AS examination_date")
            strSQL.Append(" FROM division_work_sum d, medicalrecord m")
            strSQL.Append(String.Format(" WHERE d.patient_id = {0}", Utility.ToSqlValue(patient_id)))
            strSQL.Append(" AND d.medicalrecord_id = m.medicalrecord_id")
            strSQL.Append(String.Format(" AND m.patient_id = {0}", Utility.ToSqlValue(patient_id)))
            strSQL.Append(String.Format(" AND m.medicalrecord_category_id = {0}", Utility.ToSqlValue(medical_record_category_id)))
            strSQL.Append(String.Format(" AND m.data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
            strSQL.Append(String.Format(" AND d.data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
            ' UNION removes duplicates across both halves, so a date reached through both record
            ' tables appears only once.
            strSQL.Append(" UNION ")
            strSQL.Append("SELECT d.examination_date AS examination_date")
            strSQL.Append(" FROM division_work_sum d, medicalrecord72 m")
            strSQL.Append(String.Format(" WHERE d.patient_id = {0}", Utility.ToSqlValue(patient_id)))
            ' In this half, division_work_sum.medicalrecord_id is matched against
            ' medicalrecord72_id instead of medicalrecord_id.
            strSQL.Append(" AND d.medicalrecord_id = m.medicalrecord72_id")
            strSQL.Append(String.Format(" AND m.patient_id = {0}", Utility.ToSqlValue(patient_id)))
            strSQL.Append(String.Format(" AND m.medicalrecord_category_id = {0}", Utility.ToSqlValue(medical_record_category_id)))
            strSQL.Append(String.Format(" AND m.data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
            strSQL.Append(String.Format(" AND d.data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
            ' This GROUP BY belongs to the second SELECT only, and duplicates from the first half
            ' are removed by the UNION itself.
            strSQL.Append(" GROUP BY d.examination_date")
            ' After a UNION, ORDER BY applies to the combined result, so it names the output
            ' column examination_date without the d. alias.
            strSQL.Append(" ORDER BY examination_date DESC")
        End If

        Dim dt As DataTable = DataHandler.GetDataTable(strSQL.ToString())
        Dim biz As List(Of Division_work_sum) = New List(Of Division_work_sum)()

        For Each dr As DataRow In dt.Rows
            Dim workSum As Division_work_sum = New Division_work_sum()
            ' Only Examination_date is filled, so the returned objects carry no key or other
            ' column data from the table.
            workSum.Examination_date = Utility.NullToDate(dr("Examination_date"))
            biz.Add(workSum)
        Next

        Return biz
    End Function

    ''' <summary>
    ''' Returns a generic List of division_work_sumbusiness objects filled with data taken from the
    ''' division_work_sum table and filtered using the input parameter.
    ''' </summary>
    ''' <param name="patient_id">IN -being patient_id.</param>
    ''' <param name="examination_date">IN -being examination_date.</param>
    ''' <returns>A List of filled division_work_sumbusiness objects</returns>
    <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
    Public Shared Function GetByPatientDate(ByVal patient_id As Integer _
                                            , ByVal medical_record_category_id As Integer _
                                            , ByVal examination_date As Date _
                                            , ByVal minorVersion As Integer) As List(Of Division_work_sum)

        ' Only the body of a WHERE clause is built here, and GetByWhere adds the SELECT and WHERE
        ' in front, so the trailing ORDER BY passes through inside that clause.
        Dim strSQL As StringBuilder = New StringBuilder()
        If minorVersion < 2 Then
            ' A work sum qualifies only when its medical record belongs to the patient, has the
            ' category and is in the Fixed state. GetExaminationDateList, by contrast, accepts any
            ' record state except Deleted.
            strSQL.Append(String.Format(" patient_id = {0}", Utility.ToSqlValue(patient_id)))
            strSQL.Append(" AND medicalrecord_id IN (SELECT medicalrecord_id")
            strSQL.Append(" FROM medicalrecord")
            strSQL.Append(String.Format(" WHERE patient_id = {0}", Utility.ToSqlValue(patient_id)))
            strSQL.Append(String.Format(" AND medicalrecord_category_id = {0}", Utility.ToSqlValue(medical_record_category_id)))
            ' The subquery's closing parenthesis is inside this format string, so the
            ' examination_date and data_state conditions that follow apply to division_work_sum
            ' rows.
            strSQL.Append(String.Format(" AND data_state = {0})", Utility.ToSqlValue(Enums.DataState.Fixed)))
            strSQL.Append(String.Format(" AND examination_date = {0}", Utility.ToSqlValue(examination_date)))
            strSQL.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
            strSQL.Append(" ORDER BY division_category, division_work_sum_id")
        Else
            strSQL.Append(String.Format(" patient_id = {0}", Utility.ToSqlValue(patient_id)))
            strSQL.Append(" AND medicalrecord_id IN (SELECT medicalrecord_id")
            strSQL.Append(" FROM medicalrecord")
            strSQL.Append(String.Format(" WHERE patient_id = {0}", Utility.ToSqlValue(patient_id)))
            strSQL.Append(String.Format(" AND medicalrecord_category_id = {0}", Utility.ToSqlValue(medical_record_category_id)))
            strSQL.Append(String.Format(" AND data_state = {0}", Utility.ToSqlValue(Enums.DataState.Fixed)))
            ' The UNION inside IN merges record ids from medicalrecord and medicalrecord72. It
            ' aliases medicalrecord72_id to medicalrecord_id so that both halves return one
            ' matching column.
            strSQL.Append(" UNION ")
            strSQL.Append(" SELECT medicalrecord72_id as medicalrecord_id")
            strSQL.Append(" FROM medicalrecord72")
            strSQL.Append(String.Format(" WHERE patient_id = {0}", Utility.ToSqlValue(patient_id)))
            strSQL.Append(String.Format(" AND medicalrecord_category_id = {0}", Utility.ToSqlValue(medical_record_category_id)))
            strSQL.Append(String.Format(" AND data_state = {0}", Utility.ToSqlValue(Enums.DataState.Fixed)))
            ' This closes the IN subquery, so, as in the other branch, the conditions after it
            ' filter division_work_sum rows.
            strSQL.Append(")")
            strSQL.Append(String.Format(" AND examination_date = {0}", Utility.ToSqlValue(examination_date)))
            strSQL.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
            ' Sorting by division_category and then division_work_sum_id gives a fixed order
            ' within one examination date. For example, rows with category 1 come before rows with
            ' category 2, and each group is in ascending id order.
            strSQL.Append(" ORDER BY division_category, division_work_sum_id")
        End If

        ' When no row matches, GetByWhere returns an empty list.
        Return GetByWhere(strSQL.ToString())
    End Function

#End Region

End Class
End Namespace
