' Reads and writes rows of the letter table by building SQL text and handing it to
' Common.DataHandler, then copying each result row field by field into Business.Letter objects or
' a typed LetterTable. GetAll, GetTable, CountAll and GetByPatient each add a data_state condition
' that excludes Deleted rows and delegate to the matching ByWhere method, which pastes the
' caller's condition verbatim after WHERE. Insert and Update check the model's validity first and
' throw before any SQL is sent. Insert writes letter_id explicitly, so the caller fills it
' beforehand, for example with a value from GetNewID.
Imports System.ComponentModel
Imports System.Text

Imports FENDAZA.Business
Imports FENDAZA.Common
Imports FENDAZA.Schema

Namespace Managers

    Public NotInheritable Class LetterManager

        ''' <summary>
        ''' Every member is Shared, so an instance holds no state and nothing needs to be
        ''' constructed before calling the methods.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Returns Nothing both when no row has this id and when the row exists but is marked
        ''' Deleted; if several rows matched, only the first would be mapped.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByPrimaryKey(ByVal letter_id As Integer) As Business.Letter
            Dim Results As Business.Letter

            Dim SQL As New StringBuilder()

            SQL.Append("SELECT * FROM letter WHERE ")
            SQL.Append(String.Format("letter_id = {0}", Utility.ToSqlValue(letter_id)))
            SQL.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

            Dim dt As DataTable = Common.DataHandler.GetDataTable(SQL.ToString())

            If dt.Rows.Count = 0 Then
                Return Nothing
            End If

            Dim row As DataRow = dt.Rows(0)

            Results = New Business.Letter()
            ' Each column passes through a Utility null-conversion helper before assignment, so
            ' the object's properties are filled even where the database column holds NULL.
            Results.Letter_id = Utility.NullToZero(row("Letter_id"))
            Results.Letter_category_id = Utility.NullToZero(row("Letter_category_id"))
            Results.Patient_id = Utility.NullToZero(row("Patient_id"))
            Results.File_id = Utility.NullToZero(row("File_id"))
            Results.File_name = Utility.NullToString(row("File_name"))
            Results.Extra_path = Utility.NullToString(row("Extra_path"))
            Results.Base_id = Utility.NullToZero(row("Base_id"))
            Results.Create_date = Utility.NullToDate(row("Create_date"))
            Results.Create_user_id = Utility.NullToZero(row("Create_user_id"))
            Results.Update_date = Utility.NullToDate(row("Update_date"))
            Results.Update_user_id = Utility.NullToZero(row("Update_user_id"))
            ' The column is converted with NullToZero and cast with CType to Enums.DataState;
            ' CType does not check that the number matches a defined member of the enum.
            Results.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)
            Return Results
        End Function

        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetAll() As List(Of Business.Letter)
            Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        ''' <summary>
        ''' Unlike GetAll, this applies no data_state filter of its own, so Deleted rows are
        ''' returned unless the caller's condition excludes them.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Business.Letter)
            Dim SQL As New StringBuilder()

            SQL.Append("SELECT * FROM letter")
            ' An empty whereSQL adds no WHERE clause and the whole table comes back; passing
            ' Nothing raises a NullReferenceException on Length before any query runs.
            If whereSQL.Length > 0 Then
                SQL.Append(" WHERE ")
                SQL.Append(whereSQL)
            End If

            Dim dt As DataTable = Common.DataHandler.GetDataTable(SQL.ToString())

            Dim rows As New List(Of Business.Letter)()

            For Each row As DataRow In dt.Rows
                Dim c As New Business.Letter()
                ' This mapping repeats the one in GetByPrimaryKey and GetTableByWhere column for
                ' column, so a new column has to be added in all three places.
                c.Letter_id = Utility.NullToZero(row("Letter_id"))
                c.Letter_category_id = Utility.NullToZero(row("Letter_category_id"))
                c.Patient_id = Utility.NullToZero(row("Patient_id"))
                c.File_id = Utility.NullToZero(row("File_id"))
                c.File_name = Utility.NullToString(row("File_name"))
                c.Extra_path = Utility.NullToString(row("Extra_path"))
                c.Base_id = Utility.NullToZero(row("Base_id"))
                c.Create_date = Utility.NullToDate(row("Create_date"))
                c.Create_user_id = Utility.NullToZero(row("Create_user_id"))
                c.Update_date = Utility.NullToDate(row("Update_date"))
                c.Update_user_id = Utility.NullToZero(row("Update_user_id"))
                c.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)
                rows.Add(c)
            Next row

            Return rows
        End Function

        ''' <summary>
        ''' Same Deleted filter as GetAll, but the result is a typed LetterTable instead of a list
        ''' of business objects.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTable() As LetterTable
            Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As LetterTable
            Dim SQL As New StringBuilder()

            SQL.Append("SELECT * FROM letter")
            If whereSQL.Length > 0 Then
                SQL.Append(" WHERE ")
                SQL.Append(whereSQL)
            End If

            Dim dt As DataTable = Common.DataHandler.GetDataTable(SQL.ToString())

            Dim table As New LetterTable()

            For Each row As DataRow In dt.Rows
                ' The row is created by the table's own NewLetterRow so it has the table's schema;
                ' it only becomes part of the table once AddLetterRow is called.
                Dim c As LetterRow = table.NewLetterRow()
                c.Letter_id = Utility.NullToZero(row("Letter_id"))
                c.Letter_category_id = Utility.NullToZero(row("Letter_category_id"))
                c.Patient_id = Utility.NullToZero(row("Patient_id"))
                c.File_id = Utility.NullToZero(row("File_id"))
                c.File_name = Utility.NullToString(row("File_name"))
                c.Extra_path = Utility.NullToString(row("Extra_path"))
                c.Base_id = Utility.NullToZero(row("Base_id"))
                c.Create_date = Utility.NullToDate(row("Create_date"))
                c.Create_user_id = Utility.NullToZero(row("Create_user_id"))
                c.Update_date = Utility.NullToDate(row("Update_date"))
                c.Update_user_id = Utility.NullToZero(row("Update_user_id"))
                c.Data_state = CType(Utility.NullToZero(row("Data_state")), Enums.DataState)
                table.AddLetterRow(c)
            Next

            Return table
        End Function

        <DataObjectMethod(DataObjectMethodType.Insert, True)> _
        Public Shared Sub Insert(ByVal biz As Models.Letter)
            ' Validation runs before any SQL is built, so an invalid model throws
            ' InvalidBusinessObjectException carrying the broken-rules text and nothing is
            ' written.
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            Dim SQL As New StringBuilder()

            SQL.Append("INSERT INTO letter (")

            ' letter_id is taken from the model rather than generated here, so it must already
            ' hold a unique id when Insert is called.
            SQL.Append("letter_id")
            SQL.Append(",letter_category_id")
            SQL.Append(",patient_id")
            SQL.Append(",file_id")
            SQL.Append(",file_name")
            SQL.Append(",extra_path")
            SQL.Append(",base_id")
            SQL.Append(",create_date")
            SQL.Append(",create_user_id")
            SQL.Append(",update_date")
            SQL.Append(",update_user_id")
            SQL.Append(",data_state")
            SQL.Append(")")
            ' The VALUES list has to line up position by position with the column list above; a
            ' new column must be appended to both in the same order.
            SQL.Append(" VALUES (")
            SQL.Append(Utility.ToSqlValue(biz.Letter_id))
            SQL.Append(", " & Utility.ToSqlValue(biz.Letter_category_id))
            SQL.Append(", " & Utility.ToSqlValue(biz.Patient_id))
            SQL.Append(", " & Utility.ToSqlValue(biz.File_id))
            SQL.Append(", " & Utility.ToSqlValue(biz.File_name))
            SQL.Append(", " & Utility.ToSqlValue(biz.Extra_path))
            SQL.Append(", " & Utility.ToSqlValue(biz.Base_id))
            SQL.Append(", " & Utility.ToSqlValue(biz.Create_date))
            SQL.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
            SQL.Append(", " & Utility.ToSqlValue(biz.Update_date))
            SQL.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
            SQL.Append(", " & Utility.ToSqlValue(biz.Data_state))
            SQL.Append(")")

            Common.DataHandler.Insert(SQL.ToString())
        End Sub

        <DataObjectMethod(DataObjectMethodType.Update, True)> _
        Public Shared Sub Update(ByVal biz As Models.Letter)
            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            Dim SQL As New StringBuilder()

            ' Each assignment is written with AppendLine, so the statement spans several lines;
            ' SQL treats the line breaks as whitespace.
            SQL.Append("UPDATE letter SET ")

            SQL.AppendLine(String.Format("letter_category_id = {0}", Utility.ToSqlValue(biz.Letter_category_id)))
            SQL.AppendLine(String.Format(", patient_id = {0}", Utility.ToSqlValue(biz.Patient_id)))
            SQL.AppendLine(String.Format(", file_id = {0}", Utility.ToSqlValue(biz.File_id)))
            SQL.AppendLine(String.Format(", file_name = {0}", Utility.ToSqlValue(biz.File_name)))
            SQL.AppendLine(String.Format(", extra_path = {0}", Utility.ToSqlValue(biz.Extra_path)))
            SQL.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
            SQL.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            SQL.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            SQL.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            SQL.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            SQL.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
            ' letter_id is absent from the SET list and is used only to pick the row, so an id
            ' that matches no row makes the statement change nothing.
            SQL.Append(String.Format(" WHERE letter_id = {0}", Utility.ToSqlValue(biz.Letter_id)))

            Common.DataHandler.Update(SQL.ToString())
        End Sub

        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub Delete(ByVal letter_id As Integer)
            Dim SQL As New StringBuilder()

            SQL.Append("DELETE FROM letter WHERE ")
            SQL.Append(String.Format("letter_id = {0}", Utility.ToSqlValue(letter_id)))

            Common.DataHandler.Delete(SQL.ToString())
        End Sub

        <DataObjectMethod(DataObjectMethodType.Delete, True)> _
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)
            Dim SQL As New StringBuilder()

            SQL.Append("DELETE FROM letter")
            ' whereSQL is inserted after WHERE exactly as given, so it decides which rows are
            ' removed.
            SQL.Append(String.Format(" WHERE {0}", whereSQL))

            Common.DataHandler.Delete(SQL.ToString())
        End Sub

        ''' <summary>
        ''' Uses the same condition as GetAll, so it counts the rows GetAll would return.
        ''' </summary>
        Public Shared Function CountAll() As Integer
            Return CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
        End Function

        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer
            Dim SQL As New StringBuilder()
            SQL.Append("SELECT COUNT(*) FROM letter ")
            If whereSQL.Length > 0 Then
                SQL.Append(" WHERE ")
                SQL.Append(whereSQL)
            End If
            ' COUNT(*) comes back as a single scalar, which CInt converts to the Integer result.
            Return CInt(Common.DataHandler.GetScalar(SQL.ToString()))
        End Function

        Public Shared Function GetNewID() As Integer
            Dim SQL As New StringBuilder()
            ' Each call advances the sequence, so two calls never return the same id and a value
            ' is used up even if the following Insert never runs.
            SQL.Append("SELECT NEXTVAL('letter_letter_id_seq')")
            Return CInt(Common.DataHandler.GetScalar(SQL.ToString()))
        End Function

        <DataObjectMethod(DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByPatient(ByVal patient_id As Integer) As List(Of Business.Letter)
            Dim SQL As New StringBuilder()

            ' ORDER BY is appended to the condition itself, which works because GetByWhere places
            ' the string verbatim after WHERE; for patient 42 the query ends with "WHERE
            ' patient_id = 42 AND data_state <> … ORDER BY create_date".
            SQL.Append(String.Format("patient_id = {0}", patient_id))
            SQL.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))
            SQL.Append(" ORDER BY create_date")

            Return GetByWhere(SQL.ToString())
        End Function

    End Class
End Namespace
