Namespace Managers
    ''' <summary>
    ''' Shared-only gateway between the contraindication table and the rest of the program. Every
    ''' method builds a SQL string and hands it to Common.DataHandler. Rows come back either as
    ''' lists of Business.Contraindication or as a typed Schema.ContraindicationTable.
    ''' GetByPrimaryKey, GetAll, GetTable and CountAll hide rows whose data_state equals
    ''' DataState.Deleted, while the ByWhere variants apply only the caller's filter. The class
    ''' declares no fields, so calls share no state.
    ''' </summary>
    Public NotInheritable Class ContraindicationManager
        ''' <summary>
        ''' The DataObjectMethod attribute marks this method as a Select for data source tooling;
        ''' False means it is not the default select method for the type.
        ''' </summary>
        <ComponentModel.DataObjectMethod(ComponentModel.DataObjectMethodType.Select, False)>
        Public Shared Function GetByPrimaryKey(contraindication_id As Integer) As Business.Contraindication
            ' Declare SQL WHERE
            Dim sqlWhere As New Text.StringBuilder()
            ' Example trace: GetByPrimaryKey(7) yields SELECT * FROM contraindication WHERE
            ' contraindication_id = X AND data_state <> Y, where X and Y are whatever ToSqlValue
            ' renders for 7 and for DataState.Deleted.
            sqlWhere.Append("SELECT * FROM contraindication WHERE ")
            ' The id passes through ToSqlValue like every other literal in this class; only the
            ' ByWhere methods take caller text verbatim.
            sqlWhere.Append(String.Format("contraindication_id = {0}", Common.Utility.ToSqlValue(contraindication_id)))
            ' This filter makes a row that exists but is marked Deleted look absent, so the caller
            ' gets Nothing just as for an unknown id.
            sqlWhere.Append(String.Format(" AND data_state <> {0}", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))

            Dim dt As DataTable = Common.DataHandler.GetDataTable(sqlWhere.ToString())
            ' An empty result returns Nothing rather than throwing, so every caller must check for
            ' Nothing before using the result.
            If dt.Rows.Count = 0 Then
                Return Nothing
            End If
            ' Only the first row is read; if the query matched more than one row, the rest are
            ' ignored without notice.
            Dim dr As DataRow = dt.Rows(0)
            ' The object is built only after a row is known to exist, so Nothing is the single way
            ' this method reports a miss.
            Dim obj As New Business.Contraindication
            With obj
                ' Columns are looked up by name, so a column missing from the result set makes the
                ' DataRow indexer throw ArgumentException. This mapping is repeated in GetByWhere
                ' and GetTableByWhere, and all three must change together when the table gains or
                ' loses a column.
                .Contraindication_id = Common.Utility.NullToZero(dr("Contraindication_id"))
                .Staff_id = Common.Utility.NullToZero(dr("Staff_id"))
                ' Each flag family (incompatible drugs, contraindication, target age, food
                ' allergy) has six numbered levels, read independently; nothing here ties one
                ' level to another.
                .Incompatible_drugs_level_1_flag = Common.Utility.NullToBool(dr("Incompatible_drugs_level_1_flag"))
                .Incompatible_drugs_level_2_flag = Common.Utility.NullToBool(dr("Incompatible_drugs_level_2_flag"))
                .Incompatible_drugs_level_3_flag = Common.Utility.NullToBool(dr("Incompatible_drugs_level_3_flag"))
                .Incompatible_drugs_level_4_flag = Common.Utility.NullToBool(dr("Incompatible_drugs_level_4_flag"))
                .Incompatible_drugs_level_5_flag = Common.Utility.NullToBool(dr("Incompatible_drugs_level_5_flag"))
                .Incompatible_drugs_level_6_flag = Common.Utility.NullToBool(dr("Incompatible_drugs_level_6_flag"))
                .Contraindication_level_1_flag = Common.Utility.NullToBool(dr("Contraindication_level_1_flag"))
                .Contraindication_level_2_flag = Common.Utility.NullToBool(dr("Contraindication_level_2_flag"))
                .Contraindication_level_3_flag = Common.Utility.NullToBool(dr("Contraindication_level_3_flag"))
                .Contraindication_level_4_flag = Common.Utility.NullToBool(dr("Contraindication_level_4_flag"))
                .Contraindication_level_5_flag = Common.Utility.NullToBool(dr("Contraindication_level_5_flag"))
                .Contraindication_level_6_flag = Common.Utility.NullToBool(dr("Contraindication_level_6_flag"))
                .Target_age_level_1_flag = Common.Utility.NullToBool(dr("Target_age_level_1_flag"))
                .Target_age_level_2_flag = Common.Utility.NullToBool(dr("Target_age_level_2_flag"))
                .Target_age_level_3_flag = Common.Utility.NullToBool(dr("Target_age_level_3_flag"))
                .Target_age_level_4_flag = Common.Utility.NullToBool(dr("Target_age_level_4_flag"))
                .Target_age_level_5_flag = Common.Utility.NullToBool(dr("Target_age_level_5_flag"))
                .Target_age_level_6_flag = Common.Utility.NullToBool(dr("Target_age_level_6_flag"))
                .Food_allerg_level_1_flag = Common.Utility.NullToBool(dr("Food_allerg_level_1_flag"))
                .Food_allerg_level_2_flag = Common.Utility.NullToBool(dr("Food_allerg_level_2_flag"))
                .Food_allerg_level_3_flag = Common.Utility.NullToBool(dr("Food_allerg_level_3_flag"))
                .Food_allerg_level_4_flag = Common.Utility.NullToBool(dr("Food_allerg_level_4_flag"))
                .Food_allerg_level_5_flag = Common.Utility.NullToBool(dr("Food_allerg_level_5_flag"))
                .Food_allerg_level_6_flag = Common.Utility.NullToBool(dr("Food_allerg_level_6_flag"))
                ' Drug allergy and dosage are single flags with no levels, read the same way as
                ' the leveled ones.
                .Drug_allergy_flag = Common.Utility.NullToBool(dr("Drug_allergy_flag"))
                .Dosage_flag = Common.Utility.NullToBool(dr("Dosage_flag"))
                ' Id columns go through NullToZero and flag columns through NullToBool, so a
                ' converter mismatch here would change how a stored value reads back.
                .Base_id = Common.Utility.NullToZero(dr("Base_id"))
                ' The audit columns are copied as stored, so the object reports exactly what the
                ' last Insert or Update wrote.
                .Create_date = Common.Utility.NullToDate(dr("Create_date"))
                .Create_user_id = Common.Utility.NullToZero(dr("Create_user_id"))
                .Update_date = Common.Utility.NullToDate(dr("Update_date"))
                .Update_user_id = Common.Utility.NullToZero(dr("Update_user_id"))
                ' Data_state is read back as a number; it is the same value the read filters
                ' compare against DataState.Deleted.
                .Data_state = Common.Utility.NullToZero(dr("Data_state"))
            End With

            Return obj
        End Function

        <ComponentModel.DataObjectMethod(ComponentModel.DataObjectMethodType.Select, False)>
        Public Shared Function GetAll() As List(Of Business.Contraindication)
            ' GetAll passes only the not-deleted condition to GetByWhere. No ORDER BY is added, so
            ' rows arrive in whatever order the database yields.
            Return GetByWhere(String.Format("data_state <> {0}", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
        End Function

        <ComponentModel.DataObjectMethod(ComponentModel.DataObjectMethodType.Select, False)>
        Public Shared Function GetByWhere(whereSQL As String) As List(Of Business.Contraindication)
            ' Example: whereSQL "staff_id = 5" gives SELECT * FROM contraindication WHERE staff_id
            ' = 5. An empty string gives the bare SELECT, which returns every row, Deleted ones
            ' included.
            Dim sql As New Text.StringBuilder()
            sql.Append("SELECT * FROM contraindication")

            ' whereSQL goes in verbatim and its Length is read, so it must not be Nothing. A
            ' caller who wants Deleted rows hidden must add the data_state condition itself, as
            ' GetAll does.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = Common.DataHandler.GetDataTable(sql.ToString())
            ' An empty result yields an empty list, never Nothing, unlike GetByPrimaryKey.
            Dim list As List(Of Business.Contraindication) = New List(Of Business.Contraindication)()

            ' Each DataRow becomes a fresh object appended in row order, so the list keeps the
            ' database's ordering.
            For Each dr As DataRow In dt.Rows
                Dim obj As Business.Contraindication = New Business.Contraindication
                With obj
                    .Contraindication_id = Common.Utility.NullToZero(dr("Contraindication_id"))
                    .Staff_id = Common.Utility.NullToZero(dr("Staff_id"))
                    .Incompatible_drugs_level_1_flag = Common.Utility.NullToBool(dr("Incompatible_drugs_level_1_flag"))
                    .Incompatible_drugs_level_2_flag = Common.Utility.NullToBool(dr("Incompatible_drugs_level_2_flag"))
                    .Incompatible_drugs_level_3_flag = Common.Utility.NullToBool(dr("Incompatible_drugs_level_3_flag"))
                    .Incompatible_drugs_level_4_flag = Common.Utility.NullToBool(dr("Incompatible_drugs_level_4_flag"))
                    .Incompatible_drugs_level_5_flag = Common.Utility.NullToBool(dr("Incompatible_drugs_level_5_flag"))
                    .Incompatible_drugs_level_6_flag = Common.Utility.NullToBool(dr("Incompatible_drugs_level_6_flag"))
                    .Contraindication_level_1_flag = Common.Utility.NullToBool(dr("Contraindication_level_1_flag"))
                    .Contraindication_level_2_flag = Common.Utility.NullToBool(dr("Contraindication_level_2_flag"))
                    .Contraindication_level_3_flag = Common.Utility.NullToBool(dr("Contraindication_level_3_flag"))
                    .Contraindication_level_4_flag = Common.Utility.NullToBool(dr("Contraindication_level_4_flag"))
                    .Contraindication_level_5_flag = Common.Utility.NullToBool(dr("Contraindication_level_5_flag"))
                    .Contraindication_level_6_flag = Common.Utility.NullToBool(dr("Contraindication_level_6_flag"))
                    .Target_age_level_1_flag = Common.Utility.NullToBool(dr("Target_age_level_1_flag"))
                    .Target_age_level_2_flag = Common.Utility.NullToBool(dr("Target_age_level_2_flag"))
                    .Target_age_level_3_flag = Common.Utility.NullToBool(dr("Target_age_level_3_flag"))
                    .Target_age_level_4_flag = Common.Utility.NullToBool(dr("Target_age_level_4_flag"))
                    .Target_age_level_5_flag = Common.Utility.NullToBool(dr("Target_age_level_5_flag"))
                    .Target_age_level_6_flag = Common.Utility.NullToBool(dr("Target_age_level_6_flag"))
                    .Food_allerg_level_1_flag = Common.Utility.NullToBool(dr("Food_allerg_level_1_flag"))
                    .Food_allerg_level_2_flag = Common.Utility.NullToBool(dr("Food_allerg_level_2_flag"))
                    .Food_allerg_level_3_flag = Common.Utility.NullToBool(dr("Food_allerg_level_3_flag"))
                    .Food_allerg_level_4_flag = Common.Utility.NullToBool(dr("Food_allerg_level_4_flag"))
                    .Food_allerg_level_5_flag = Common.Utility.NullToBool(dr("Food_allerg_level_5_flag"))
                    .Food_allerg_level_6_flag = Common.Utility.NullToBool(dr("Food_allerg_level_6_flag"))
                    .Drug_allergy_flag = Common.Utility.NullToBool(dr("Drug_allergy_flag"))
                    .Dosage_flag = Common.Utility.NullToBool(dr("Dosage_flag"))
                    .Base_id = Common.Utility.NullToZero(dr("Base_id"))
                    .Create_date = Common.Utility.NullToDate(dr("Create_date"))
                    .Create_user_id = Common.Utility.NullToZero(dr("Create_user_id"))
                    .Update_date = Common.Utility.NullToDate(dr("Update_date"))
                    .Update_user_id = Common.Utility.NullToZero(dr("Update_user_id"))
                    .Data_state = Common.Utility.NullToZero(dr("Data_state"))
                End With
                ' Objects are added only after every column has been copied, so a column lookup
                ' failure aborts the call before a partly filled object reaches the list.
                list.Add(obj)
            Next

            Return list
        End Function

        <ComponentModel.DataObjectMethod(ComponentModel.DataObjectMethodType.Select, False)>
        Public Shared Function GetTable() As Schema.ContraindicationTable
            ' GetTable is the typed-table counterpart of GetAll and uses the same not-deleted
            ' filter.
            Return GetTableByWhere(String.Format("data_state <> {0}", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
        End Function

        <ComponentModel.DataObjectMethod(ComponentModel.DataObjectMethodType.Select, False)>
        Public Shared Function GetTableByWhere(whereSQL As String) As Schema.ContraindicationTable
            ' The WHERE assembly matches GetByWhere, with the same preconditions on whereSQL: it
            ' must not be Nothing, and an empty string means no filter at all.
            Dim sql As New Text.StringBuilder()
            sql.Append("SELECT * FROM contraindication")

            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            Dim dt As DataTable = Common.DataHandler.GetDataTable(sql.ToString())
            ' Result rows are copied into a new typed table rather than returning dt, so consumers
            ' read Schema.ContraindicationRow properties instead of untyped columns.
            Dim bizTable As New Schema.ContraindicationTable()

            For Each dr As DataRow In dt.Rows
                ' The row must come from the table's own NewContraindicationRow so it carries the
                ' table's schema. It is filled first and attached with AddContraindicationRow at
                ' the end of each pass.
                Dim row As Schema.ContraindicationRow = bizTable.NewContraindicationRow()
                With row
                    .Contraindication_id = Common.Utility.NullToZero(dr("Contraindication_id"))
                    .Staff_id = Common.Utility.NullToZero(dr("Staff_id"))
                    .Incompatible_drugs_level_1_flag = Common.Utility.NullToBool(dr("Incompatible_drugs_level_1_flag"))
                    .Incompatible_drugs_level_2_flag = Common.Utility.NullToBool(dr("Incompatible_drugs_level_2_flag"))
                    .Incompatible_drugs_level_3_flag = Common.Utility.NullToBool(dr("Incompatible_drugs_level_3_flag"))
                    .Incompatible_drugs_level_4_flag = Common.Utility.NullToBool(dr("Incompatible_drugs_level_4_flag"))
                    .Incompatible_drugs_level_5_flag = Common.Utility.NullToBool(dr("Incompatible_drugs_level_5_flag"))
                    .Incompatible_drugs_level_6_flag = Common.Utility.NullToBool(dr("Incompatible_drugs_level_6_flag"))
                    .Contraindication_level_1_flag = Common.Utility.NullToBool(dr("Contraindication_level_1_flag"))
                    .Contraindication_level_2_flag = Common.Utility.NullToBool(dr("Contraindication_level_2_flag"))
                    .Contraindication_level_3_flag = Common.Utility.NullToBool(dr("Contraindication_level_3_flag"))
                    .Contraindication_level_4_flag = Common.Utility.NullToBool(dr("Contraindication_level_4_flag"))
                    .Contraindication_level_5_flag = Common.Utility.NullToBool(dr("Contraindication_level_5_flag"))
                    .Contraindication_level_6_flag = Common.Utility.NullToBool(dr("Contraindication_level_6_flag"))
                    .Target_age_level_1_flag = Common.Utility.NullToBool(dr("Target_age_level_1_flag"))
                    .Target_age_level_2_flag = Common.Utility.NullToBool(dr("Target_age_level_2_flag"))
                    .Target_age_level_3_flag = Common.Utility.NullToBool(dr("Target_age_level_3_flag"))
                    .Target_age_level_4_flag = Common.Utility.NullToBool(dr("Target_age_level_4_flag"))
                    .Target_age_level_5_flag = Common.Utility.NullToBool(dr("Target_age_level_5_flag"))
                    .Target_age_level_6_flag = Common.Utility.NullToBool(dr("Target_age_level_6_flag"))
                    .Food_allerg_level_1_flag = Common.Utility.NullToBool(dr("Food_allerg_level_1_flag"))
                    .Food_allerg_level_2_flag = Common.Utility.NullToBool(dr("Food_allerg_level_2_flag"))
                    .Food_allerg_level_3_flag = Common.Utility.NullToBool(dr("Food_allerg_level_3_flag"))
                    .Food_allerg_level_4_flag = Common.Utility.NullToBool(dr("Food_allerg_level_4_flag"))
                    .Food_allerg_level_5_flag = Common.Utility.NullToBool(dr("Food_allerg_level_5_flag"))
                    .Food_allerg_level_6_flag = Common.Utility.NullToBool(dr("Food_allerg_level_6_flag"))
                    .Drug_allergy_flag = Common.Utility.NullToBool(dr("Drug_allergy_flag"))
                    .Dosage_flag = Common.Utility.NullToBool(dr("Dosage_flag"))
                    .Base_id = Common.Utility.NullToZero(dr("Base_id"))
                    .Create_date = Common.Utility.NullToDate(dr("Create_date"))
                    .Create_user_id = Common.Utility.NullToZero(dr("Create_user_id"))
                    .Update_date = Common.Utility.NullToDate(dr("Update_date"))
                    .Update_user_id = Common.Utility.NullToZero(dr("Update_user_id"))
                    .Data_state = Common.Utility.NullToZero(dr("Data_state"))
                End With
                bizTable.AddContraindicationRow(row)
            Next

            ' An empty result still returns a table, just one with no rows.
            Return bizTable
        End Function

        ''' <summary>
        ''' True marks Insert as the default insert method for data source tooling.
        ''' </summary>
        <ComponentModel.DataObjectMethod(ComponentModel.DataObjectMethodType.Insert, True)>
        Public Shared Sub Insert(biz As Models.Contraindication)
            ' Validation runs before any SQL is built, so an object failing IsValid never reaches
            ' the database. The exception carries the text of BrokenRulesList.
            If Not biz.IsValid Then
                Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            Dim sql As New Text.StringBuilder()
            ' The column list and the VALUES list below match by position only. A column added,
            ' removed or reordered here must be mirrored at the same position in the VALUES
            ' section.
            sql.Append("INSERT INTO contraindication (")
            ' contraindication_id is written from the object rather than generated by the insert,
            ' so the caller must fill it first, typically with GetNewID.
            sql.Append("contraindication_id")
            sql.Append(",staff_id")
            sql.Append(",incompatible_drugs_level_1_flag")
            sql.Append(",incompatible_drugs_level_2_flag")
            sql.Append(",incompatible_drugs_level_3_flag")
            sql.Append(",incompatible_drugs_level_4_flag")
            sql.Append(",incompatible_drugs_level_5_flag")
            sql.Append(",incompatible_drugs_level_6_flag")
            sql.Append(",contraindication_level_1_flag")
            sql.Append(",contraindication_level_2_flag")
            sql.Append(",contraindication_level_3_flag")
            sql.Append(",contraindication_level_4_flag")
            sql.Append(",contraindication_level_5_flag")
            sql.Append(",contraindication_level_6_flag")
            sql.Append(",target_age_level_1_flag")
            sql.Append(",target_age_level_2_flag")
            sql.Append(",target_age_level_3_flag")
            sql.Append(",target_age_level_4_flag")
            sql.Append(",target_age_level_5_flag")
            sql.Append(",target_age_level_6_flag")
            sql.Append(",food_allerg_level_1_flag")
            sql.Append(",food_allerg_level_2_flag")
            sql.Append(",food_allerg_level_3_flag")
            sql.Append(",food_allerg_level_4_flag")
            sql.Append(",food_allerg_level_5_flag")
            sql.Append(",food_allerg_level_6_flag")
            sql.Append(",drug_allergy_flag")
            sql.Append(",dosage_flag")
            sql.Append(",base_id")
            ' The audit columns are taken from the object as is; Insert does not stamp the date or
            ' user itself.
            sql.Append(",create_date")
            sql.Append(",create_user_id")
            sql.Append(",update_date")
            sql.Append(",update_user_id")
            sql.Append(",data_state")
            sql.Append(")")
            sql.Append(" VALUES (")
            ' Every value goes through ToSqlValue, the same renderer the read queries use for
            ' their literals.
            sql.Append(Common.Utility.ToSqlValue(biz.Contraindication_id))
            sql.Append(", " + Common.Utility.ToSqlValue(biz.Staff_id))
            sql.Append(", " + Common.Utility.ToSqlValue(biz.Incompatible_drugs_level_1_flag))
            sql.Append(", " + Common.Utility.ToSqlValue(biz.Incompatible_drugs_level_2_flag))
            sql.Append(", " + Common.Utility.ToSqlValue(biz.Incompatible_drugs_level_3_flag))
            sql.Append(", " + Common.Utility.ToSqlValue(biz.Incompatible_drugs_level_4_flag))
            sql.Append(", " + Common.Utility.ToSqlValue(biz.Incompatible_drugs_level_5_flag))
            sql.Append(", " + Common.Utility.ToSqlValue(biz.Incompatible_drugs_level_6_flag))
            sql.Append(", " + Common.Utility.ToSqlValue(biz.Contraindication_level_1_flag))
            sql.Append(", " + Common.Utility.ToSqlValue(biz.Contraindication_level_2_flag))
            sql.Append(", " + Common.Utility.ToSqlValue(biz.Contraindication_level_3_flag))
            sql.Append(", " + Common.Utility.ToSqlValue(biz.Contraindication_level_4_flag))
            sql.Append(", " + Common.Utility.ToSqlValue(biz.Contraindication_level_5_flag))
            sql.Append(", " + Common.Utility.ToSqlValue(biz.Contraindication_level_6_flag))
            sql.Append(", " + Common.Utility.ToSqlValue(biz.Target_age_level_1_flag))
            sql.Append(", " + Common.Utility.ToSqlValue(biz.Target_age_level_2_flag))
            sql.Append(", " + Common.Utility.ToSqlValue(biz.Target_age_level_3_flag))
            sql.Append(", " + Common.Utility.ToSqlValue(biz.Target_age_level_4_flag))
            sql.Append(", " + Common.Utility.ToSqlValue(biz.Target_age_level_5_flag))
            sql.Append(", " + Common.Utility.ToSqlValue(biz.Target_age_level_6_flag))
            sql.Append(", " + Common.Utility.ToSqlValue(biz.Food_allerg_level_1_flag))
            sql.Append(", " + Common.Utility.ToSqlValue(biz.Food_allerg_level_2_flag))
            sql.Append(", " + Common.Utility.ToSqlValue(biz.Food_allerg_level_3_flag))
            sql.Append(", " + Common.Utility.ToSqlValue(biz.Food_allerg_level_4_flag))
            sql.Append(", " + Common.Utility.ToSqlValue(biz.Food_allerg_level_5_flag))
            sql.Append(", " + Common.Utility.ToSqlValue(biz.Food_allerg_level_6_flag))
            sql.Append(", " + Common.Utility.ToSqlValue(biz.Drug_allergy_flag))
            sql.Append(", " + Common.Utility.ToSqlValue(biz.Dosage_flag))
            sql.Append(", " + Common.Utility.ToSqlValue(biz.Base_id))
            sql.Append(", " + Common.Utility.ToSqlValue(biz.Create_date))
            sql.Append(", " + Common.Utility.ToSqlValue(biz.Create_user_id))
            sql.Append(", " + Common.Utility.ToSqlValue(biz.Update_date))
            sql.Append(", " + Common.Utility.ToSqlValue(biz.Update_user_id))
            sql.Append(", " + Common.Utility.ToSqlValue(biz.Data_state))
            sql.Append(")")

            ' The statement is complete only after the closing parenthesis above;
            ' DataHandler.Insert receives it as one string.
            Common.DataHandler.Insert(sql.ToString())
        End Sub

        ''' <summary>
        ''' True marks Update as the default update method for data source tooling.
        ''' </summary>
        <ComponentModel.DataObjectMethod(ComponentModel.DataObjectMethodType.Update, True)>
        Public Shared Sub Update(biz As Models.Contraindication)
            ' The same IsValid gate as Insert applies, so an invalid object leaves the row
            ' untouched and raises InvalidBusinessObjectException.
            If Not biz.IsValid Then
                Throw New Common.InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            ' Every column except the key is rewritten, including create_date and create_user_id.
            ' The object passed in must therefore carry all current values, usually by being
            ' loaded first, or those columns take whatever the object holds.
            Dim sql As New Text.StringBuilder()
            sql.Append("UPDATE contraindication SET ")
            ' AppendLine puts each assignment on its own line; the line breaks are whitespace to
            ' SQL and only change the statement's layout.
            sql.AppendLine(String.Format("staff_id = {0}", Common.Utility.ToSqlValue(biz.Staff_id)))
            sql.AppendLine(String.Format(", incompatible_drugs_level_1_flag = {0}", Common.Utility.ToSqlValue(biz.Incompatible_drugs_level_1_flag)))
            sql.AppendLine(String.Format(", incompatible_drugs_level_2_flag = {0}", Common.Utility.ToSqlValue(biz.Incompatible_drugs_level_2_flag)))
            sql.AppendLine(String.Format(", incompatible_drugs_level_3_flag = {0}", Common.Utility.ToSqlValue(biz.Incompatible_drugs_level_3_flag)))
            sql.AppendLine(String.Format(", incompatible_drugs_level_4_flag = {0}", Common.Utility.ToSqlValue(biz.Incompatible_drugs_level_4_flag)))
            sql.AppendLine(String.Format(", incompatible_drugs_level_5_flag = {0}", Common.Utility.ToSqlValue(biz.Incompatible_drugs_level_5_flag)))
            sql.AppendLine(String.Format(", incompatible_drugs_level_6_flag = {0}", Common.Utility.ToSqlValue(biz.Incompatible_drugs_level_6_flag)))
            sql.AppendLine(String.Format(", contraindication_level_1_flag = {0}", Common.Utility.ToSqlValue(biz.Contraindication_level_1_flag)))
            sql.AppendLine(String.Format(", contraindication_level_2_flag = {0}", Common.Utility.ToSqlValue(biz.Contraindication_level_2_flag)))
            sql.AppendLine(String.Format(", contraindication_level_3_flag = {0}", Common.Utility.ToSqlValue(biz.Contraindication_level_3_flag)))
            sql.AppendLine(String.Format(", contraindication_level_4_flag = {0}", Common.Utility.ToSqlValue(biz.Contraindication_level_4_flag)))
            sql.AppendLine(String.Format(", contraindication_level_5_flag = {0}", Common.Utility.ToSqlValue(biz.Contraindication_level_5_flag)))
            sql.AppendLine(String.Format(", contraindication_level_6_flag = {0}", Common.Utility.ToSqlValue(biz.Contraindication_level_6_flag)))
            sql.AppendLine(String.Format(", target_age_level_1_flag = {0}", Common.Utility.ToSqlValue(biz.Target_age_level_1_flag)))
            sql.AppendLine(String.Format(", target_age_level_2_flag = {0}", Common.Utility.ToSqlValue(biz.Target_age_level_2_flag)))
            sql.AppendLine(String.Format(", target_age_level_3_flag = {0}", Common.Utility.ToSqlValue(biz.Target_age_level_3_flag)))
            sql.AppendLine(String.Format(", target_age_level_4_flag = {0}", Common.Utility.ToSqlValue(biz.Target_age_level_4_flag)))
            sql.AppendLine(String.Format(", target_age_level_5_flag = {0}", Common.Utility.ToSqlValue(biz.Target_age_level_5_flag)))
            sql.AppendLine(String.Format(", target_age_level_6_flag = {0}", Common.Utility.ToSqlValue(biz.Target_age_level_6_flag)))
            sql.AppendLine(String.Format(", food_allerg_level_1_flag = {0}", Common.Utility.ToSqlValue(biz.Food_allerg_level_1_flag)))
            sql.AppendLine(String.Format(", food_allerg_level_2_flag = {0}", Common.Utility.ToSqlValue(biz.Food_allerg_level_2_flag)))
            sql.AppendLine(String.Format(", food_allerg_level_3_flag = {0}", Common.Utility.ToSqlValue(biz.Food_allerg_level_3_flag)))
            sql.AppendLine(String.Format(", food_allerg_level_4_flag = {0}", Common.Utility.ToSqlValue(biz.Food_allerg_level_4_flag)))
            sql.AppendLine(String.Format(", food_allerg_level_5_flag = {0}", Common.Utility.ToSqlValue(biz.Food_allerg_level_5_flag)))
            sql.AppendLine(String.Format(", food_allerg_level_6_flag = {0}", Common.Utility.ToSqlValue(biz.Food_allerg_level_6_flag)))
            sql.AppendLine(String.Format(", drug_allergy_flag = {0}", Common.Utility.ToSqlValue(biz.Drug_allergy_flag)))
            sql.AppendLine(String.Format(", dosage_flag = {0}", Common.Utility.ToSqlValue(biz.Dosage_flag)))
            sql.AppendLine(String.Format(", base_id = {0}", Common.Utility.ToSqlValue(biz.Base_id)))
            sql.AppendLine(String.Format(", create_date = {0}", Common.Utility.ToSqlValue(biz.Create_date)))
            sql.AppendLine(String.Format(", create_user_id = {0}", Common.Utility.ToSqlValue(biz.Create_user_id)))
            ' update_date and update_user_id come from the object, so the caller must set them
            ' before calling Update.
            sql.AppendLine(String.Format(", update_date = {0}", Common.Utility.ToSqlValue(biz.Update_date)))
            sql.AppendLine(String.Format(", update_user_id = {0}", Common.Utility.ToSqlValue(biz.Update_user_id)))
            ' Because data_state is written here, setting the object's Data_state to
            ' DataState.Deleted and calling Update hides the row from GetByPrimaryKey, GetAll,
            ' GetTable and CountAll while leaving it in the table.
            sql.AppendLine(String.Format(", data_state = {0}", Common.Utility.ToSqlValue(biz.Data_state)))
            ' The WHERE matches on the key only, with no data_state filter, so a row already
            ' marked Deleted is updated too.
            sql.Append(String.Format(" WHERE contraindication_id = {0}", Common.Utility.ToSqlValue(biz.Contraindication_id)))

            Common.DataHandler.Update(sql.ToString())
        End Sub

        <ComponentModel.DataObjectMethod(ComponentModel.DataObjectMethodType.Delete, True)>
        Public Shared Sub Delete(contraindication_id As Integer)
            ' Delete removes the row physically, unlike the data_state marking the reads filter
            ' on. Afterwards no method here can see the row, the ByWhere ones included.
            Dim sql As New Text.StringBuilder()
            sql.Append("DELETE FROM contraindication WHERE ")
            sql.Append(String.Format("contraindication_id = {0}", Common.Utility.ToSqlValue(contraindication_id)))
            Common.DataHandler.Delete(sql.ToString())
        End Sub

        <ComponentModel.DataObjectMethod(ComponentModel.DataObjectMethodType.Delete, True)>
        Public Shared Sub DeleteByWhere(whereSQL As String)
            ' Unlike the select and count builders, this always appends the WHERE keyword, so
            ' whereSQL has to hold a non-empty condition. It goes in verbatim: "staff_id = 5"
            ' removes every row with staff_id 5, whatever its data_state.
            Dim sql As New Text.StringBuilder()
            sql.Append("DELETE FROM contraindication")
            sql.Append(String.Format(" WHERE {0}", whereSQL))
            Common.DataHandler.Delete(sql.ToString())
        End Sub

        ''' <summary>
        ''' CountAll uses the same not-deleted filter as GetAll, so it equals GetAll().Count when no
        ''' rows change between the two calls.
        ''' </summary>
        Public Shared Function CountAll() As Integer
            Return CountByWhere(String.Format("data_state <> {0}", Common.Utility.ToSqlValue(Common.Enums.DataState.Deleted)))
        End Function

        Public Shared Function CountByWhere(whereSQL As String) As Integer
            Dim sql As New Text.StringBuilder()
            ' The trailing space here plus the leading space of " WHERE " leave a double space,
            ' which SQL ignores.
            sql.Append("SELECT COUNT(*) FROM contraindication ")

            ' As in GetByWhere, an empty whereSQL counts every row, Deleted ones included, and
            ' Nothing would fail on Length.
            If whereSQL.Length > 0 Then
                sql.Append(" WHERE ")
                sql.Append(whereSQL)
            End If

            ' COUNT(*) always returns one row, so GetScalar yields a number here even when nothing
            ' matches; zero matches give 0.
            Return CInt(Common.DataHandler.GetScalar(sql.ToString()))
        End Function

        ''' <summary>
        ''' Ids come from a database sequence, so two callers asking at the same time receive
        ''' different values.
        ''' </summary>
        Public Shared Function GetNewID() As Integer
            Dim sql As New Text.StringBuilder()
            ' NEXTVAL advances the PostgreSQL sequence and consumes the number even if the caller
            ' never inserts it, so gaps in contraindication_id do not mean rows were lost. The id
            ' must still be copied onto the object before Insert, which does not read the sequence
            ' itself.
            sql.Append("SELECT NEXTVAL('contraindication_contraindication_id_seq')")

            ' CInt narrows the sequence value to Integer, the type used for contraindication_id
            ' throughout this class.
            Return CInt(Common.DataHandler.GetScalar(sql.ToString()))
        End Function
    End Class
End Namespace
