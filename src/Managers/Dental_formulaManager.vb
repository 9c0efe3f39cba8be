' Maps rows of the dental_formula table to and from objects by building SQL text and passing it to
' DataHandler. The read methods share one pattern: compose a SELECT, fetch a DataTable, then copy
' each of the 51 columns through Utility helpers into either a Dental_formula object or a typed
' Dental_formulaRow. GetAll, GetTable, CountAll, GetByPatient and GetByPrimaryKey exclude rows
' whose data_state is Deleted. The *ByWhere methods and both delete methods apply only the
' condition they are given. Insert and Update validate the object first and write every column
' from it; Insert takes the primary key from the object, which GetNewID can supply from the
' database sequence beforehand.
Imports System
Imports System.Collections.Generic
Imports System.Text
Imports FENDAZA.Common
Imports FENDAZA.Business
Imports FENDAZA.Schema
Imports System.ComponentModel

Namespace Managers
    ''' <summary>
    ''' Sealed holder of Shared data-access routines with no fields, so it keeps no state between
    ''' calls; each method builds its SQL from scratch and calls DataHandler itself, and callers
    ''' never need an instance.
    ''' </summary>
    Public NotInheritable Class Dental_formulaManager


#Region "Get Methods"

        ''' <summary>
        ''' DataObjectMethod marks this as a Select method for designer data-source binding, and
        ''' False means it is not the default one. The method loads one record by key and returns
        ''' Nothing when the key is unknown or the row is marked Deleted.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)>
        Public Shared Function GetByPrimaryKey(ByVal dental_formula_id As Integer) As FENDAZA.Business.Dental_formula

            Dim v_return As Dental_formula
            Dim v_DataTable As System.Data.DataTable
            Dim v_DataRow As System.Data.DataRow
        
            Dim sb As StringBuilder = New StringBuilder()


            'Add Select Statement
            sb.Append("SELECT * FROM dental_formula ")

            'Add Where Clause
            sb.Append("WHERE ")
            ' The key goes through Utility.ToSqlValue and is spliced into the text, so the query
            ' is one plain string; the full condition reads dental_formula_id = <key> AND
            ' data_state <> <Deleted value>.
            sb.Append(String.Format("dental_formula_id = {0}", Utility.ToSqlValue(dental_formula_id)))
            ' Because soft-deleted rows are excluded here, a record marked Deleted looks to
            ' callers exactly like one that never existed: both produce Nothing.
            sb.Append(String.Format(" AND data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))


            ' Nothing in this file catches exceptions, so any failure raised while running the
            ' query reaches the caller unchanged.
            v_DataTable = DataHandler.GetDataTable(sb.ToString())

            ' An empty result returns Nothing instead of throwing, so callers must test for
            ' Nothing before reading any property.
            If v_DataTable.Rows.Count = 0 Then
                Return Nothing
            End If

            ' Only the first row is read; the key filter should match at most one row, and any
            ' further rows would simply be ignored.
            v_DataRow = v_DataTable.Rows(0)

            v_return = New Dental_formula()
            ' Each column is read by name from the SELECT * result and passed through a Utility
            ' conversion before assignment. If a named column is absent from the result, the
            ' DataRow indexer throws ArgumentException, so a renamed column must be changed here,
            ' in GetByWhere and in GetTableByWhere alike.
            v_return.Dental_formula_id = Utility.NullToZero(v_DataRow("Dental_formula_id"))
            v_return.Patient_id = Utility.NullToZero(v_DataRow("Patient_id"))
            v_return.Examination_date = Utility.NullToDate(v_DataRow("Examination_date"))
            ' The 32 tooth columns run quadrant by quadrant, 11 to 18, 21 to 28, 31 to 38 and 41
            ' to 48, the same order Insert and Update use for their column and value lists.
            v_return.Tooth_11 = Utility.NullToZero(v_DataRow("Tooth_11"))
            v_return.Tooth_12 = Utility.NullToZero(v_DataRow("Tooth_12"))
            v_return.Tooth_13 = Utility.NullToZero(v_DataRow("Tooth_13"))
            v_return.Tooth_14 = Utility.NullToZero(v_DataRow("Tooth_14"))
            v_return.Tooth_15 = Utility.NullToZero(v_DataRow("Tooth_15"))
            v_return.Tooth_16 = Utility.NullToZero(v_DataRow("Tooth_16"))
            v_return.Tooth_17 = Utility.NullToZero(v_DataRow("Tooth_17"))
            v_return.Tooth_18 = Utility.NullToZero(v_DataRow("Tooth_18"))
            v_return.Tooth_21 = Utility.NullToZero(v_DataRow("Tooth_21"))
            v_return.Tooth_22 = Utility.NullToZero(v_DataRow("Tooth_22"))
            v_return.Tooth_23 = Utility.NullToZero(v_DataRow("Tooth_23"))
            v_return.Tooth_24 = Utility.NullToZero(v_DataRow("Tooth_24"))
            v_return.Tooth_25 = Utility.NullToZero(v_DataRow("Tooth_25"))
            v_return.Tooth_26 = Utility.NullToZero(v_DataRow("Tooth_26"))
            v_return.Tooth_27 = Utility.NullToZero(v_DataRow("Tooth_27"))
            v_return.Tooth_28 = Utility.NullToZero(v_DataRow("Tooth_28"))
            v_return.Tooth_31 = Utility.NullToZero(v_DataRow("Tooth_31"))
            v_return.Tooth_32 = Utility.NullToZero(v_DataRow("Tooth_32"))
            v_return.Tooth_33 = Utility.NullToZero(v_DataRow("Tooth_33"))
            v_return.Tooth_34 = Utility.NullToZero(v_DataRow("Tooth_34"))
            v_return.Tooth_35 = Utility.NullToZero(v_DataRow("Tooth_35"))
            v_return.Tooth_36 = Utility.NullToZero(v_DataRow("Tooth_36"))
            v_return.Tooth_37 = Utility.NullToZero(v_DataRow("Tooth_37"))
            v_return.Tooth_38 = Utility.NullToZero(v_DataRow("Tooth_38"))
            v_return.Tooth_41 = Utility.NullToZero(v_DataRow("Tooth_41"))
            v_return.Tooth_42 = Utility.NullToZero(v_DataRow("Tooth_42"))
            v_return.Tooth_43 = Utility.NullToZero(v_DataRow("Tooth_43"))
            v_return.Tooth_44 = Utility.NullToZero(v_DataRow("Tooth_44"))
            v_return.Tooth_45 = Utility.NullToZero(v_DataRow("Tooth_45"))
            v_return.Tooth_46 = Utility.NullToZero(v_DataRow("Tooth_46"))
            v_return.Tooth_47 = Utility.NullToZero(v_DataRow("Tooth_47"))
            v_return.Tooth_48 = Utility.NullToZero(v_DataRow("Tooth_48"))
            v_return.Tooth_comment = Utility.NullToString(v_DataRow("Tooth_comment"))
            ' The six Gum columns follow the tooth block and its comment; their names are used as
            ' given and must match the identically named columns written by Insert and Update.
            v_return.Gum_17_16 = Utility.NullToZero(v_DataRow("Gum_17_16"))
            v_return.Gum_11 = Utility.NullToZero(v_DataRow("Gum_11"))
            v_return.Gum_26_27 = Utility.NullToZero(v_DataRow("Gum_26_27"))
            v_return.Gum_47_46 = Utility.NullToZero(v_DataRow("Gum_47_46"))
            v_return.Gum_31 = Utility.NullToZero(v_DataRow("Gum_31"))
            v_return.Gum_36_37 = Utility.NullToZero(v_DataRow("Gum_36_37"))
            v_return.Gum_comment = Utility.NullToString(v_DataRow("Gum_comment"))
            v_return.Doctor_id = Utility.NullToZero(v_DataRow("Doctor_id"))
            v_return.Hygienist_id = Utility.NullToZero(v_DataRow("Hygienist_id"))
            v_return.Base_id = Utility.NullToZero(v_DataRow("Base_id"))
            v_return.Create_date = Utility.NullToDate(v_DataRow("Create_date"))
            v_return.Create_user_id = Utility.NullToZero(v_DataRow("Create_user_id"))
            v_return.Update_date = Utility.NullToDate(v_DataRow("Update_date"))
            v_return.Update_user_id = Utility.NullToZero(v_DataRow("Update_user_id"))
            ' Data_state is stored as a number and cast to Enums.DataState with CType; a stored
            ' number with no matching enum member still casts without error and simply carries
            ' that number.
            v_return.Data_state = CType(Utility.NullToZero(v_DataRow("Data_state")), Enums.DataState)


            Return v_return

        End Function

        ''' <summary>
        ''' Returns every row not marked Deleted by delegating to GetByWhere with the data_state
        ''' filter; when nothing matches, the result is an empty list, not Nothing.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)>
        Public Shared Function GetAll() As List(Of Dental_formula)

            ' The filter text is built the same way as in GetByPrimaryKey, so both methods agree
            ' on which rows count as deleted.
            Return GetByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        End Function

        ''' <summary>
        ''' whereSQL is raw SQL appended after WHERE exactly as given, so it must be a complete
        ''' condition valid for this table. It may also carry trailing clauses such as ORDER BY,
        ''' which GetByPatient relies on. No data_state filter is added, so soft-deleted rows come
        ''' back unless the caller excludes them.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)>
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of Dental_formula)

            Dim v_return As List(Of Dental_formula)
            Dim v_biz As Dental_formula
            Dim v_DataTable As System.Data.DataTable
            Dim v_DataRow As System.Data.DataRow
        
            Dim sb As StringBuilder = New StringBuilder()


            'Add Select Statement
            sb.Append("SELECT * FROM dental_formula")

            'Add Where
            If whereSQL.Length > 0 Then
                ' An empty string skips the WHERE keyword and returns the whole table, deleted
                ' rows included; passing Nothing fails on the Length call with
                ' NullReferenceException before any query runs.
                sb.Append(" WHERE ")
                sb.Append(whereSQL)
            End If

            v_DataTable = DataHandler.GetDataTable(sb.ToString())

            ' The list is created before the loop, so an empty result still yields an empty list
            ' that callers can iterate.
            v_return = New List(Of Dental_formula)
            For Each v_DataRow In v_DataTable.Rows


                ' One new object per row; the column mapping below must stay identical to the one
                ' in GetByPrimaryKey and GetTableByWhere, or the same record would read
                ' differently depending on which method loaded it.
                v_biz = New Dental_formula()
                v_biz.Dental_formula_id = Utility.NullToZero(v_DataRow("Dental_formula_id"))
                v_biz.Patient_id = Utility.NullToZero(v_DataRow("Patient_id"))
                v_biz.Examination_date = Utility.NullToDate(v_DataRow("Examination_date"))
                v_biz.Tooth_11 = Utility.NullToZero(v_DataRow("Tooth_11"))
                v_biz.Tooth_12 = Utility.NullToZero(v_DataRow("Tooth_12"))
                v_biz.Tooth_13 = Utility.NullToZero(v_DataRow("Tooth_13"))
                v_biz.Tooth_14 = Utility.NullToZero(v_DataRow("Tooth_14"))
                v_biz.Tooth_15 = Utility.NullToZero(v_DataRow("Tooth_15"))
                v_biz.Tooth_16 = Utility.NullToZero(v_DataRow("Tooth_16"))
                v_biz.Tooth_17 = Utility.NullToZero(v_DataRow("Tooth_17"))
                v_biz.Tooth_18 = Utility.NullToZero(v_DataRow("Tooth_18"))
                v_biz.Tooth_21 = Utility.NullToZero(v_DataRow("Tooth_21"))
                v_biz.Tooth_22 = Utility.NullToZero(v_DataRow("Tooth_22"))
                v_biz.Tooth_23 = Utility.NullToZero(v_DataRow("Tooth_23"))
                v_biz.Tooth_24 = Utility.NullToZero(v_DataRow("Tooth_24"))
                v_biz.Tooth_25 = Utility.NullToZero(v_DataRow("Tooth_25"))
                v_biz.Tooth_26 = Utility.NullToZero(v_DataRow("Tooth_26"))
                v_biz.Tooth_27 = Utility.NullToZero(v_DataRow("Tooth_27"))
                v_biz.Tooth_28 = Utility.NullToZero(v_DataRow("Tooth_28"))
                v_biz.Tooth_31 = Utility.NullToZero(v_DataRow("Tooth_31"))
                v_biz.Tooth_32 = Utility.NullToZero(v_DataRow("Tooth_32"))
                v_biz.Tooth_33 = Utility.NullToZero(v_DataRow("Tooth_33"))
                v_biz.Tooth_34 = Utility.NullToZero(v_DataRow("Tooth_34"))
                v_biz.Tooth_35 = Utility.NullToZero(v_DataRow("Tooth_35"))
                v_biz.Tooth_36 = Utility.NullToZero(v_DataRow("Tooth_36"))
                v_biz.Tooth_37 = Utility.NullToZero(v_DataRow("Tooth_37"))
                v_biz.Tooth_38 = Utility.NullToZero(v_DataRow("Tooth_38"))
                v_biz.Tooth_41 = Utility.NullToZero(v_DataRow("Tooth_41"))
                v_biz.Tooth_42 = Utility.NullToZero(v_DataRow("Tooth_42"))
                v_biz.Tooth_43 = Utility.NullToZero(v_DataRow("Tooth_43"))
                v_biz.Tooth_44 = Utility.NullToZero(v_DataRow("Tooth_44"))
                v_biz.Tooth_45 = Utility.NullToZero(v_DataRow("Tooth_45"))
                v_biz.Tooth_46 = Utility.NullToZero(v_DataRow("Tooth_46"))
                v_biz.Tooth_47 = Utility.NullToZero(v_DataRow("Tooth_47"))
                v_biz.Tooth_48 = Utility.NullToZero(v_DataRow("Tooth_48"))
                v_biz.Tooth_comment = Utility.NullToString(v_DataRow("Tooth_comment"))
                v_biz.Gum_17_16 = Utility.NullToZero(v_DataRow("Gum_17_16"))
                v_biz.Gum_11 = Utility.NullToZero(v_DataRow("Gum_11"))
                v_biz.Gum_26_27 = Utility.NullToZero(v_DataRow("Gum_26_27"))
                v_biz.Gum_47_46 = Utility.NullToZero(v_DataRow("Gum_47_46"))
                v_biz.Gum_31 = Utility.NullToZero(v_DataRow("Gum_31"))
                v_biz.Gum_36_37 = Utility.NullToZero(v_DataRow("Gum_36_37"))
                v_biz.Gum_comment = Utility.NullToString(v_DataRow("Gum_comment"))
                v_biz.Doctor_id = Utility.NullToZero(v_DataRow("Doctor_id"))
                v_biz.Hygienist_id = Utility.NullToZero(v_DataRow("Hygienist_id"))
                v_biz.Base_id = Utility.NullToZero(v_DataRow("Base_id"))
                v_biz.Create_date = Utility.NullToDate(v_DataRow("Create_date"))
                v_biz.Create_user_id = Utility.NullToZero(v_DataRow("Create_user_id"))
                v_biz.Update_date = Utility.NullToDate(v_DataRow("Update_date"))
                v_biz.Update_user_id = Utility.NullToZero(v_DataRow("Update_user_id"))
                v_biz.Data_state = CType(Utility.NullToZero(v_DataRow("Data_state")), Enums.DataState)

                ' Objects are added in the order the database returns rows, so any ordering comes
                ' only from an ORDER BY inside whereSQL.
                v_return.Add(v_biz)

            Next

            Return v_return

        End Function

        ''' <summary>
        ''' Applies the same Deleted filter as GetAll but returns the rows as a typed
        ''' Dental_formulaTable instead of a list of objects.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)>
        Public Shared Function GetTable() As Dental_formulaTable

            Return GetTableByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        End Function

        ''' <summary>
        ''' Mirrors GetByWhere but fills a typed Dental_formulaTable; whereSQL follows the same
        ''' rules, and an empty string selects every row including deleted ones.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)>
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Dental_formulaTable

            Dim v_return As Dental_formulaTable
            Dim v_Row As Dental_formulaRow
            Dim v_DataTable As System.Data.DataTable
            Dim v_DataRow As System.Data.DataRow

            Dim sb As StringBuilder = New StringBuilder()

            'Add Select Statement
            sb.Append("SELECT * FROM dental_formula")

            'Add Where
            If whereSQL.Length > 0 Then
                sb.Append(" WHERE ")
                sb.Append(whereSQL)
            End If

            v_DataTable = DataHandler.GetDataTable(sb.ToString())

            ' A new, empty typed table is built for each call, so the result never shares rows
            ' with a table returned by an earlier call.
            v_return = New Dental_formulaTable()
            For Each v_DataRow In v_DataTable.Rows

                ' NewDental_formulaRow creates a row with this table's schema but does not attach
                ' it; the row joins the table only when AddDental_formulaRow runs after all of its
                ' fields are set.
                v_Row = v_return.NewDental_formulaRow()

                v_Row.Dental_formula_id = Utility.NullToZero(v_DataRow("Dental_formula_id"))
                v_Row.Patient_id = Utility.NullToZero(v_DataRow("Patient_id"))
                v_Row.Examination_date = Utility.NullToDate(v_DataRow("Examination_date"))
                v_Row.Tooth_11 = Utility.NullToZero(v_DataRow("Tooth_11"))
                v_Row.Tooth_12 = Utility.NullToZero(v_DataRow("Tooth_12"))
                v_Row.Tooth_13 = Utility.NullToZero(v_DataRow("Tooth_13"))
                v_Row.Tooth_14 = Utility.NullToZero(v_DataRow("Tooth_14"))
                v_Row.Tooth_15 = Utility.NullToZero(v_DataRow("Tooth_15"))
                v_Row.Tooth_16 = Utility.NullToZero(v_DataRow("Tooth_16"))
                v_Row.Tooth_17 = Utility.NullToZero(v_DataRow("Tooth_17"))
                v_Row.Tooth_18 = Utility.NullToZero(v_DataRow("Tooth_18"))
                v_Row.Tooth_21 = Utility.NullToZero(v_DataRow("Tooth_21"))
                v_Row.Tooth_22 = Utility.NullToZero(v_DataRow("Tooth_22"))
                v_Row.Tooth_23 = Utility.NullToZero(v_DataRow("Tooth_23"))
                v_Row.Tooth_24 = Utility.NullToZero(v_DataRow("Tooth_24"))
                v_Row.Tooth_25 = Utility.NullToZero(v_DataRow("Tooth_25"))
                v_Row.Tooth_26 = Utility.NullToZero(v_DataRow("Tooth_26"))
                v_Row.Tooth_27 = Utility.NullToZero(v_DataRow("Tooth_27"))
                v_Row.Tooth_28 = Utility.NullToZero(v_DataRow("Tooth_28"))
                v_Row.Tooth_31 = Utility.NullToZero(v_DataRow("Tooth_31"))
                v_Row.Tooth_32 = Utility.NullToZero(v_DataRow("Tooth_32"))
                v_Row.Tooth_33 = Utility.NullToZero(v_DataRow("Tooth_33"))
                v_Row.Tooth_34 = Utility.NullToZero(v_DataRow("Tooth_34"))
                v_Row.Tooth_35 = Utility.NullToZero(v_DataRow("Tooth_35"))
                v_Row.Tooth_36 = Utility.NullToZero(v_DataRow("Tooth_36"))
                v_Row.Tooth_37 = Utility.NullToZero(v_DataRow("Tooth_37"))
                v_Row.Tooth_38 = Utility.NullToZero(v_DataRow("Tooth_38"))
                v_Row.Tooth_41 = Utility.NullToZero(v_DataRow("Tooth_41"))
                v_Row.Tooth_42 = Utility.NullToZero(v_DataRow("Tooth_42"))
                v_Row.Tooth_43 = Utility.NullToZero(v_DataRow("Tooth_43"))
                v_Row.Tooth_44 = Utility.NullToZero(v_DataRow("Tooth_44"))
                v_Row.Tooth_45 = Utility.NullToZero(v_DataRow("Tooth_45"))
                v_Row.Tooth_46 = Utility.NullToZero(v_DataRow("Tooth_46"))
                v_Row.Tooth_47 = Utility.NullToZero(v_DataRow("Tooth_47"))
                v_Row.Tooth_48 = Utility.NullToZero(v_DataRow("Tooth_48"))
                v_Row.Tooth_comment = Utility.NullToString(v_DataRow("Tooth_comment"))
                v_Row.Gum_17_16 = Utility.NullToZero(v_DataRow("Gum_17_16"))
                v_Row.Gum_11 = Utility.NullToZero(v_DataRow("Gum_11"))
                v_Row.Gum_26_27 = Utility.NullToZero(v_DataRow("Gum_26_27"))
                v_Row.Gum_47_46 = Utility.NullToZero(v_DataRow("Gum_47_46"))
                v_Row.Gum_31 = Utility.NullToZero(v_DataRow("Gum_31"))
                v_Row.Gum_36_37 = Utility.NullToZero(v_DataRow("Gum_36_37"))
                v_Row.Gum_comment = Utility.NullToString(v_DataRow("Gum_comment"))
                v_Row.Doctor_id = Utility.NullToZero(v_DataRow("Doctor_id"))
                v_Row.Hygienist_id = Utility.NullToZero(v_DataRow("Hygienist_id"))
                v_Row.Base_id = Utility.NullToZero(v_DataRow("Base_id"))
                v_Row.Create_date = Utility.NullToDate(v_DataRow("Create_date"))
                v_Row.Create_user_id = Utility.NullToZero(v_DataRow("Create_user_id"))
                v_Row.Update_date = Utility.NullToDate(v_DataRow("Update_date"))
                v_Row.Update_user_id = Utility.NullToZero(v_DataRow("Update_user_id"))
                v_Row.Data_state = CType(Utility.NullToZero(v_DataRow("Data_state")), Enums.DataState)

                ' If a conversion throws partway through a row, the exception leaves the method
                ' and no table is returned at all.
                v_return.AddDental_formulaRow(v_Row)

            Next

            Return v_return

        End Function
#End Region

#Region "Insert Methods"

        ''' <summary>
        ''' The default Insert method for designer binding. Validation runs first: an invalid object
        ''' raises InvalidBusinessObjectException carrying the broken-rules text, and no SQL is
        ''' sent.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Insert, True)>
        Public Shared Sub Insert(ByVal biz As Models.Dental_formula)

            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If
        
            Dim sb As StringBuilder = New StringBuilder()

            'Add Insert
            sb.Append("INSERT INTO dental_formula (")
            ' The key column is written from biz.Dental_formula_id, so the caller must set it
            ' beforehand, for example from GetNewID; an explicit value is always sent, so a column
            ' default on the key is never used.
            sb.Append("dental_formula_id")
            sb.Append(",patient_id")
            sb.Append(",examination_date")
            sb.Append(",tooth_11")
            sb.Append(",tooth_12")
            sb.Append(",tooth_13")
            sb.Append(",tooth_14")
            sb.Append(",tooth_15")
            sb.Append(",tooth_16")
            sb.Append(",tooth_17")
            sb.Append(",tooth_18")
            sb.Append(",tooth_21")
            sb.Append(",tooth_22")
            sb.Append(",tooth_23")
            sb.Append(",tooth_24")
            sb.Append(",tooth_25")
            sb.Append(",tooth_26")
            sb.Append(",tooth_27")
            sb.Append(",tooth_28")
            sb.Append(",tooth_31")
            sb.Append(",tooth_32")
            sb.Append(",tooth_33")
            sb.Append(",tooth_34")
            sb.Append(",tooth_35")
            sb.Append(",tooth_36")
            sb.Append(",tooth_37")
            sb.Append(",tooth_38")
            sb.Append(",tooth_41")
            sb.Append(",tooth_42")
            sb.Append(",tooth_43")
            sb.Append(",tooth_44")
            sb.Append(",tooth_45")
            sb.Append(",tooth_46")
            sb.Append(",tooth_47")
            sb.Append(",tooth_48")
            sb.Append(",tooth_comment")
            sb.Append(",gum_17_16")
            sb.Append(",gum_11")
            sb.Append(",gum_26_27")
            sb.Append(",gum_47_46")
            sb.Append(",gum_31")
            sb.Append(",gum_36_37")
            sb.Append(",gum_comment")
            sb.Append(",doctor_id")
            sb.Append(",hygienist_id")
            sb.Append(",base_id")
            sb.Append(",create_date")
            sb.Append(",create_user_id")
            sb.Append(",update_date")
            sb.Append(",update_user_id")
            sb.Append(",data_state")
            sb.Append(")")

            'Add Values
            sb.Append(" VALUES (")
            ' The 51 values below must stay in the same order as the 51 column names above,
            ' because INSERT pairs them by position; adding a column means editing both lists at
            ' the same place.
            sb.Append(Utility.ToSqlValue(biz.Dental_formula_id))
            sb.Append(", " & Utility.ToSqlValue(biz.Patient_id))
            sb.Append(", " & Utility.ToSqlValue(biz.Examination_date))
            sb.Append(", " & Utility.ToSqlValue(biz.Tooth_11))
            sb.Append(", " & Utility.ToSqlValue(biz.Tooth_12))
            sb.Append(", " & Utility.ToSqlValue(biz.Tooth_13))
            sb.Append(", " & Utility.ToSqlValue(biz.Tooth_14))
            sb.Append(", " & Utility.ToSqlValue(biz.Tooth_15))
            sb.Append(", " & Utility.ToSqlValue(biz.Tooth_16))
            sb.Append(", " & Utility.ToSqlValue(biz.Tooth_17))
            sb.Append(", " & Utility.ToSqlValue(biz.Tooth_18))
            sb.Append(", " & Utility.ToSqlValue(biz.Tooth_21))
            sb.Append(", " & Utility.ToSqlValue(biz.Tooth_22))
            sb.Append(", " & Utility.ToSqlValue(biz.Tooth_23))
            sb.Append(", " & Utility.ToSqlValue(biz.Tooth_24))
            sb.Append(", " & Utility.ToSqlValue(biz.Tooth_25))
            sb.Append(", " & Utility.ToSqlValue(biz.Tooth_26))
            sb.Append(", " & Utility.ToSqlValue(biz.Tooth_27))
            sb.Append(", " & Utility.ToSqlValue(biz.Tooth_28))
            sb.Append(", " & Utility.ToSqlValue(biz.Tooth_31))
            sb.Append(", " & Utility.ToSqlValue(biz.Tooth_32))
            sb.Append(", " & Utility.ToSqlValue(biz.Tooth_33))
            sb.Append(", " & Utility.ToSqlValue(biz.Tooth_34))
            sb.Append(", " & Utility.ToSqlValue(biz.Tooth_35))
            sb.Append(", " & Utility.ToSqlValue(biz.Tooth_36))
            sb.Append(", " & Utility.ToSqlValue(biz.Tooth_37))
            sb.Append(", " & Utility.ToSqlValue(biz.Tooth_38))
            sb.Append(", " & Utility.ToSqlValue(biz.Tooth_41))
            sb.Append(", " & Utility.ToSqlValue(biz.Tooth_42))
            sb.Append(", " & Utility.ToSqlValue(biz.Tooth_43))
            sb.Append(", " & Utility.ToSqlValue(biz.Tooth_44))
            sb.Append(", " & Utility.ToSqlValue(biz.Tooth_45))
            sb.Append(", " & Utility.ToSqlValue(biz.Tooth_46))
            sb.Append(", " & Utility.ToSqlValue(biz.Tooth_47))
            sb.Append(", " & Utility.ToSqlValue(biz.Tooth_48))
            ' Text fields such as the comments are formatted by Utility.ToSqlValue just like the
            ' numbers and dates, and that call alone turns them into SQL literals.
            sb.Append(", " & Utility.ToSqlValue(biz.Tooth_comment))
            sb.Append(", " & Utility.ToSqlValue(biz.Gum_17_16))
            sb.Append(", " & Utility.ToSqlValue(biz.Gum_11))
            sb.Append(", " & Utility.ToSqlValue(biz.Gum_26_27))
            sb.Append(", " & Utility.ToSqlValue(biz.Gum_47_46))
            sb.Append(", " & Utility.ToSqlValue(biz.Gum_31))
            sb.Append(", " & Utility.ToSqlValue(biz.Gum_36_37))
            sb.Append(", " & Utility.ToSqlValue(biz.Gum_comment))
            sb.Append(", " & Utility.ToSqlValue(biz.Doctor_id))
            sb.Append(", " & Utility.ToSqlValue(biz.Hygienist_id))
            sb.Append(", " & Utility.ToSqlValue(biz.Base_id))
            ' The create and update audit fields are taken from biz as they stand; nothing here
            ' stamps the current time or user, so the caller must fill them in.
            sb.Append(", " & Utility.ToSqlValue(biz.Create_date))
            sb.Append(", " & Utility.ToSqlValue(biz.Create_user_id))
            sb.Append(", " & Utility.ToSqlValue(biz.Update_date))
            sb.Append(", " & Utility.ToSqlValue(biz.Update_user_id))
            sb.Append(", " & Utility.ToSqlValue(biz.Data_state))
            sb.Append(")")

            ' The finished statement reaches DataHandler.Insert as one string; this method returns
            ' nothing and does not read back the stored row.
            DataHandler.Insert(sb.ToString())

            
        End Sub

#End Region


#Region "Update Methods"

        ''' <summary>
        ''' The default Update method for designer binding; it validates exactly like Insert before
        ''' any SQL is built.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Update, True)>
        Public Shared Sub Update(ByVal biz As Models.Dental_formula)

            If Not biz.IsValid Then
                Throw New InvalidBusinessObjectException(biz.BrokenRulesList.ToString())
            End If

            Dim sb As StringBuilder = New StringBuilder()

            'Add Update
            sb.Append("UPDATE dental_formula SET ")
            ' Every column except the key is overwritten from biz, so a field left unset on the
            ' object replaces the stored value. Load the record first, for example with
            ' GetByPrimaryKey, and change only what is needed so that create_date and
            ' create_user_id survive. AppendLine puts each assignment on its own line, which SQL
            ' treats as whitespace.
            sb.AppendLine(String.Format("patient_id = {0}", Utility.ToSqlValue(biz.Patient_id)))
            sb.AppendLine(String.Format(", examination_date = {0}", Utility.ToSqlValue(biz.Examination_date)))
            sb.AppendLine(String.Format(", tooth_11 = {0}", Utility.ToSqlValue(biz.Tooth_11)))
            sb.AppendLine(String.Format(", tooth_12 = {0}", Utility.ToSqlValue(biz.Tooth_12)))
            sb.AppendLine(String.Format(", tooth_13 = {0}", Utility.ToSqlValue(biz.Tooth_13)))
            sb.AppendLine(String.Format(", tooth_14 = {0}", Utility.ToSqlValue(biz.Tooth_14)))
            sb.AppendLine(String.Format(", tooth_15 = {0}", Utility.ToSqlValue(biz.Tooth_15)))
            sb.AppendLine(String.Format(", tooth_16 = {0}", Utility.ToSqlValue(biz.Tooth_16)))
            sb.AppendLine(String.Format(", tooth_17 = {0}", Utility.ToSqlValue(biz.Tooth_17)))
            sb.AppendLine(String.Format(", tooth_18 = {0}", Utility.ToSqlValue(biz.Tooth_18)))
            sb.AppendLine(String.Format(", tooth_21 = {0}", Utility.ToSqlValue(biz.Tooth_21)))
            sb.AppendLine(String.Format(", tooth_22 = {0}", Utility.ToSqlValue(biz.Tooth_22)))
            sb.AppendLine(String.Format(", tooth_23 = {0}", Utility.ToSqlValue(biz.Tooth_23)))
            sb.AppendLine(String.Format(", tooth_24 = {0}", Utility.ToSqlValue(biz.Tooth_24)))
            sb.AppendLine(String.Format(", tooth_25 = {0}", Utility.ToSqlValue(biz.Tooth_25)))
            sb.AppendLine(String.Format(", tooth_26 = {0}", Utility.ToSqlValue(biz.Tooth_26)))
            sb.AppendLine(String.Format(", tooth_27 = {0}", Utility.ToSqlValue(biz.Tooth_27)))
            sb.AppendLine(String.Format(", tooth_28 = {0}", Utility.ToSqlValue(biz.Tooth_28)))
            sb.AppendLine(String.Format(", tooth_31 = {0}", Utility.ToSqlValue(biz.Tooth_31)))
            sb.AppendLine(String.Format(", tooth_32 = {0}", Utility.ToSqlValue(biz.Tooth_32)))
            sb.AppendLine(String.Format(", tooth_33 = {0}", Utility.ToSqlValue(biz.Tooth_33)))
            sb.AppendLine(String.Format(", tooth_34 = {0}", Utility.ToSqlValue(biz.Tooth_34)))
            sb.AppendLine(String.Format(", tooth_35 = {0}", Utility.ToSqlValue(biz.Tooth_35)))
            sb.AppendLine(String.Format(", tooth_36 = {0}", Utility.ToSqlValue(biz.Tooth_36)))
            sb.AppendLine(String.Format(", tooth_37 = {0}", Utility.ToSqlValue(biz.Tooth_37)))
            sb.AppendLine(String.Format(", tooth_38 = {0}", Utility.ToSqlValue(biz.Tooth_38)))
            sb.AppendLine(String.Format(", tooth_41 = {0}", Utility.ToSqlValue(biz.Tooth_41)))
            sb.AppendLine(String.Format(", tooth_42 = {0}", Utility.ToSqlValue(biz.Tooth_42)))
            sb.AppendLine(String.Format(", tooth_43 = {0}", Utility.ToSqlValue(biz.Tooth_43)))
            sb.AppendLine(String.Format(", tooth_44 = {0}", Utility.ToSqlValue(biz.Tooth_44)))
            sb.AppendLine(String.Format(", tooth_45 = {0}", Utility.ToSqlValue(biz.Tooth_45)))
            sb.AppendLine(String.Format(", tooth_46 = {0}", Utility.ToSqlValue(biz.Tooth_46)))
            sb.AppendLine(String.Format(", tooth_47 = {0}", Utility.ToSqlValue(biz.Tooth_47)))
            sb.AppendLine(String.Format(", tooth_48 = {0}", Utility.ToSqlValue(biz.Tooth_48)))
            sb.AppendLine(String.Format(", tooth_comment = {0}", Utility.ToSqlValue(biz.Tooth_comment)))
            sb.AppendLine(String.Format(", gum_17_16 = {0}", Utility.ToSqlValue(biz.Gum_17_16)))
            sb.AppendLine(String.Format(", gum_11 = {0}", Utility.ToSqlValue(biz.Gum_11)))
            sb.AppendLine(String.Format(", gum_26_27 = {0}", Utility.ToSqlValue(biz.Gum_26_27)))
            sb.AppendLine(String.Format(", gum_47_46 = {0}", Utility.ToSqlValue(biz.Gum_47_46)))
            sb.AppendLine(String.Format(", gum_31 = {0}", Utility.ToSqlValue(biz.Gum_31)))
            sb.AppendLine(String.Format(", gum_36_37 = {0}", Utility.ToSqlValue(biz.Gum_36_37)))
            sb.AppendLine(String.Format(", gum_comment = {0}", Utility.ToSqlValue(biz.Gum_comment)))
            sb.AppendLine(String.Format(", doctor_id = {0}", Utility.ToSqlValue(biz.Doctor_id)))
            sb.AppendLine(String.Format(", hygienist_id = {0}", Utility.ToSqlValue(biz.Hygienist_id)))
            sb.AppendLine(String.Format(", base_id = {0}", Utility.ToSqlValue(biz.Base_id)))
            sb.AppendLine(String.Format(", create_date = {0}", Utility.ToSqlValue(biz.Create_date)))
            sb.AppendLine(String.Format(", create_user_id = {0}", Utility.ToSqlValue(biz.Create_user_id)))
            sb.AppendLine(String.Format(", update_date = {0}", Utility.ToSqlValue(biz.Update_date)))
            sb.AppendLine(String.Format(", update_user_id = {0}", Utility.ToSqlValue(biz.Update_user_id)))
            ' Because data_state is written like any other column, Update is also the way to mark
            ' a row Deleted without removing it, or to return it to another state.
            sb.AppendLine(String.Format(", data_state = {0}", Utility.ToSqlValue(biz.Data_state)))
            ' The key appears only in the WHERE clause, so this statement can never change a
            ' record's id, and a biz whose id matches no row changes nothing.
            sb.Append(String.Format(" WHERE dental_formula_id = {0}", Utility.ToSqlValue(biz.Dental_formula_id)))

            DataHandler.Update(sb.ToString())


        End Sub

#End Region

#Region "Delete Methods"

        ''' <summary>
        ''' Removes the row physically with DELETE and ignores data_state, unlike the readers; to
        ''' hide a record while keeping it, set Data_state to Deleted and call Update instead.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Delete, True)>
        Public Shared Sub Delete(ByVal dental_formula_id As Integer)
                    

            Dim sb As StringBuilder = New StringBuilder()

            'Add Delete Statement
            sb.Append("DELETE FROM dental_formula WHERE ")
            ' The key is formatted the same way as in GetByPrimaryKey, so a key that loads a
            ' record here also deletes that record.
            sb.Append(String.Format("dental_formula_id = {0}", Utility.ToSqlValue(dental_formula_id)))


            DataHandler.Delete(sb.ToString())

        End Sub


        ''' <summary>
        ''' whereSQL is appended after WHERE as given, so it must be a complete condition; every row
        ''' it matches is removed, soft-deleted ones included, and the removal cannot be undone
        ''' through this class.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Delete, True)>
        Public Shared Sub DeleteByWhere(ByVal whereSQL As String)

            Dim sb As StringBuilder = New StringBuilder()

            'Add Delete Statement
            sb.Append("DELETE FROM dental_formula")

            'Add Where
            sb.Append(String.Format(" WHERE {0}", whereSQL))


            DataHandler.Delete(sb.ToString())

        End Sub

#End Region

#Region "Other Methods"

        
        ''' <summary>
        ''' Counts rows not marked Deleted with the same filter as GetAll, so CountAll equals
        ''' GetAll().Count when the table does not change between the two calls.
        ''' </summary>
        Public Shared Function CountAll() As Integer

            Return FENDAZA.Managers.Dental_formulaManager.CountByWhere(String.Format("data_state <> {0}", Utility.ToSqlValue(Enums.DataState.Deleted)))

        End Function

        
        ''' <summary>
        ''' Counts with SELECT COUNT(*) instead of loading rows, which avoids building objects when
        ''' only the number is needed; an empty whereSQL counts every row, deleted ones included.
        ''' </summary>
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

            Dim sb As New StringBuilder()

            sb.Append("SELECT COUNT(*) FROM dental_formula ")

            If whereSQL.Length > 0 Then
                sb.Append(" WHERE ")
                sb.Append(whereSQL)
            End If

            ' The value returned by GetScalar comes back as Object and is converted to Integer
            ' with CType; a result that cannot be converted raises an exception here.
            Return CType(DataHandler.GetScalar(sb.ToString()), Integer)

        End Function

        
        ''' <summary>
        ''' Advances the PostgreSQL sequence for this table's key with NEXTVAL and returns the new
        ''' value. Each call consumes a number even if no insert follows, so stored ids can have
        ''' gaps, and two callers never receive the same value from the sequence.
        ''' </summary>
        Public Shared Function GetNewID() As Integer

            Dim sb As New StringBuilder()

            sb.Append("SELECT NEXTVAL('dental_formula_dental_formula_id_seq')")

            Return CType(DataHandler.GetScalar(sb.ToString()), Integer)

        End Function

        ''' <summary>
        ''' Lists one patient's records, excluding Deleted rows, by handing a condition to
        ''' GetByWhere; the ORDER BY rides inside the where text because GetByWhere appends it
        ''' directly after WHERE.
        ''' </summary>
        <DataObjectMethod(DataObjectMethodType.Select, False)>
        Public Shared Function GetByPatient(patient_id As Integer) As List(Of Dental_formula)

            Dim sb As New StringBuilder()

            ' For patient 42 the final query is SELECT * FROM dental_formula WHERE patient_id = 42
            ' AND data_state <> <Deleted value> ORDER BY examination_date, so the list comes back
            ' with the oldest examination first.
            sb.Append(String.Format("patient_id = {0}", patient_id))
            sb.Append(String.Format(" AND data_state <> {0} ORDER BY examination_date", Utility.ToSqlValue(Enums.DataState.Deleted)))


            ' The ordering clause must stay last in this string, since anything appended after it
            ' would land after ORDER BY in the finished query.
            Return FENDAZA.Managers.Dental_formulaManager.GetByWhere(sb.ToString())

        End Function

#End Region

    End Class
End Namespace
