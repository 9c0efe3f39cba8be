Imports System.Text
Imports System.Data.SqlTypes

Imports FENDAZA.Common
Imports FENDAZA.Schema

Namespace Managers
    ''' <summary>
    ''' Read-only access to division_receipt_sum_view; the class has no write methods. All members
    ''' are Shared, so an instance carries no state. The fixed queries hide rows whose data_state is
    ''' Deleted, while the *ByWhere methods filter only by the condition they are given.
    ''' </summary>
    Public NotInheritable Class Division_receipt_sum_viewManager

        ''' <summary>
        ''' The constructor is empty. Nothing has to be set up before the Shared methods run, so
        ''' there is no required call order, and any method can be the first one used.
        ''' </summary>
        Public Sub New()
        End Sub

#Region " Select Methodes "
        ''' <summary>
        ''' DataObjectMethodAttribute with Select and False marks this as a select method for
        ''' design-time data binding, but not as the default one.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByPrimaryKey(ByVal division_receipt_sum_id As Integer) As FENDAZA.Business.Division_receipt_sum_view

            ' This variable stays unassigned on the not-found path, because the Return Nothing
            ' below comes before the object is created. A business object exists only when a row
            ' was actually read.
            Dim oDivision_receipt_sum_view As FENDAZA.Business.Division_receipt_sum_view
            ' The query is built in three appends: the base SELECT with WHERE, the key test and
            ' the data_state test. Each fragment relies on the spacing of the one before it, so
            ' changing a leading or trailing space can run two words together.
            Dim selectSQL As New StringBuilder

            ' The trailing space after WHERE separates it from the key condition appended next,
            ' which has no leading space of its own.
            selectSQL.Append("SELECT * FROM division_receipt_sum_view WHERE ")
            ' The key is turned into SQL text by Utility.ToSqlValue, the helper this class uses
            ' for every literal it writes. An id such as 42 therefore reaches the query only in
            ' the form that helper gives it.
            selectSQL.Append(String.Format("division_receipt_sum_id = {0}", FENDAZA.Common.Utility.ToSqlValue(division_receipt_sum_id)))
            ' Rows are soft-deleted by data_state. A key whose row is marked Deleted is treated as
            ' not found.
            selectSQL.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(DataState.Deleted)))

            ' DataHandler.GetDataTable runs the finished text and hands back the rows as a
            ' DataTable. The next line reads dt.Rows with no check, so this method expects a table
            ' object back even when the query matches nothing.
            Dim dt As DataTable = DataHandler.GetDataTable(selectSQL.ToString())
            ' Callers must check for Nothing; it covers both a missing key and a deleted row.
            If dt.Rows.Count = 0 Then
                Return Nothing
            End If

            ' Only the first row is read; the key plus the data_state filter is expected to match
            ' at most one row.
            Dim dr As DataRow = dt.Rows(0)

            ' A new object is created on each call. Two calls for the same key give two separate
            ' objects, and changing one does not change the other.
            oDivision_receipt_sum_view = New FENDAZA.Business.Division_receipt_sum_view
            ' This mapping is repeated in GetByWhere and GetTableByWhere, and the three copies
            ' must list the same columns and helpers. Total_score alone is read with NullToZeroD;
            ' the other numeric columns use NullToZero.
            oDivision_receipt_sum_view.Division_receipt_sum_id = Utility.NullToZero(dr("Division_receipt_sum_id"))
            ' Each value is read from the DataRow by column name. If the view dropped or renamed
            ' one of these columns, the DataRow indexer would throw at that line instead of
            ' leaving the property at a default, so the names here must match the view exactly.
            oDivision_receipt_sum_view.Patient_id = Utility.NullToZero(dr("Patient_id"))
            ' Medical_no is read with NullToString, like the two name columns after it, so it is
            ' kept as text and not as a number.
            oDivision_receipt_sum_view.Medical_no = Utility.NullToString(dr("Medical_no"))
            oDivision_receipt_sum_view.First_name = Utility.NullToString(dr("First_name"))
            oDivision_receipt_sum_view.Last_name = Utility.NullToString(dr("Last_name"))
            ' Examination_date is one of three columns read with NullToDate; Create_date and
            ' Update_date near the end are the other two. It is also the column that
            ' GetByPatientInsurance filters with BETWEEN.
            oDivision_receipt_sum_view.Examination_date = Utility.NullToDate(dr("Examination_date"))
            oDivision_receipt_sum_view.Treatment_user_id = Utility.NullToZero(dr("Treatment_user_id"))
            oDivision_receipt_sum_view.Treatment_user_name = Utility.NullToString(dr("Treatment_user_name"))
            oDivision_receipt_sum_view.Medical_seq = Utility.NullToZero(dr("Medical_seq"))
            ' Most columns from here down follow a unit, count and score pattern per category, but
            ' not every category has all three. Firstvisit has count and score only, while
            ' Secondvisit has unit, count and score, so a new field has to match what the view
            ' really provides.
            oDivision_receipt_sum_view.Firstvisit_count = Utility.NullToZero(dr("Firstvisit_count"))
            oDivision_receipt_sum_view.Firstvisit_score = Utility.NullToZero(dr("Firstvisit_score"))
            oDivision_receipt_sum_view.Secondvisit_unit = Utility.NullToZero(dr("Secondvisit_unit"))
            oDivision_receipt_sum_view.Secondvisit_count = Utility.NullToZero(dr("Secondvisit_count"))
            oDivision_receipt_sum_view.Secondvisit_score = Utility.NullToZero(dr("Secondvisit_score"))
            oDivision_receipt_sum_view.Out_management_unit = Utility.NullToZero(dr("Out_management_unit"))
            oDivision_receipt_sum_view.Out_management_count = Utility.NullToZero(dr("Out_management_count"))
            oDivision_receipt_sum_view.Out_management_score = Utility.NullToZero(dr("Out_management_score"))
            oDivision_receipt_sum_view.Overtime_unit = Utility.NullToZero(dr("Overtime_unit"))
            oDivision_receipt_sum_view.Overtime_count = Utility.NullToZero(dr("Overtime_count"))
            oDivision_receipt_sum_view.Overtime_score = Utility.NullToZero(dr("Overtime_score"))
            oDivision_receipt_sum_view.Holiday_unit = Utility.NullToZero(dr("Holiday_unit"))
            oDivision_receipt_sum_view.Holiday_count = Utility.NullToZero(dr("Holiday_count"))
            oDivision_receipt_sum_view.Holiday_score = Utility.NullToZero(dr("Holiday_score"))
            oDivision_receipt_sum_view.Midnight_unit = Utility.NullToZero(dr("Midnight_unit"))
            oDivision_receipt_sum_view.Midnight_count = Utility.NullToZero(dr("Midnight_count"))
            oDivision_receipt_sum_view.Midnight_score = Utility.NullToZero(dr("Midnight_score"))
            ' Medical_management has only a score, with no unit or count, which breaks the pattern
            ' of the lines around it.
            oDivision_receipt_sum_view.Medical_management_score = Utility.NullToZero(dr("Medical_management_score"))
            oDivision_receipt_sum_view.House_call_count = Utility.NullToZero(dr("House_call_count"))
            oDivision_receipt_sum_view.House_call_score = Utility.NullToZero(dr("House_call_score"))
            oDivision_receipt_sum_view.Nocturnal_count = Utility.NullToZero(dr("Nocturnal_count"))
            oDivision_receipt_sum_view.Nocturnal_score = Utility.NullToZero(dr("Nocturnal_score"))
            oDivision_receipt_sum_view.Midnight_and_emergency_count = Utility.NullToZero(dr("Midnight_and_emergency_count"))
            oDivision_receipt_sum_view.Midnight_and_emergency_score = Utility.NullToZero(dr("Midnight_and_emergency_score"))
            ' Home_medical has a count and a score, while Home_other and Home_medicine that follow
            ' have a score only.
            oDivision_receipt_sum_view.Home_medical_count = Utility.NullToZero(dr("Home_medical_count"))
            oDivision_receipt_sum_view.Home_medical_score = Utility.NullToZero(dr("Home_medical_score"))
            oDivision_receipt_sum_view.Home_other_score = Utility.NullToZero(dr("Home_other_score"))
            oDivision_receipt_sum_view.Home_medicine_score = Utility.NullToZero(dr("Home_medicine_score"))
            ' Internal_medicine has a unit and a score but no count, whereas Internal_dispensing
            ' on the next lines has unit, count and score. External_medicine and
            ' External_dispensing below repeat the same split.
            oDivision_receipt_sum_view.Internal_medicine_unit = Utility.NullToZero(dr("Internal_medicine_unit"))
            oDivision_receipt_sum_view.Internal_medicine_score = Utility.NullToZero(dr("Internal_medicine_score"))
            oDivision_receipt_sum_view.Internal_dispensing_unit = Utility.NullToZero(dr("Internal_dispensing_unit"))
            oDivision_receipt_sum_view.Internal_dispensing_count = Utility.NullToZero(dr("Internal_dispensing_count"))
            oDivision_receipt_sum_view.Internal_dispensing_score = Utility.NullToZero(dr("Internal_dispensing_score"))
            ' Potion is mapped as a unit and a score, with no count column.
            oDivision_receipt_sum_view.Potion_unit = Utility.NullToZero(dr("Potion_unit"))
            oDivision_receipt_sum_view.Potion_score = Utility.NullToZero(dr("Potion_score"))
            oDivision_receipt_sum_view.External_medicine_unit = Utility.NullToZero(dr("External_medicine_unit"))
            oDivision_receipt_sum_view.External_medicine_score = Utility.NullToZero(dr("External_medicine_score"))
            oDivision_receipt_sum_view.External_dispensing_unit = Utility.NullToZero(dr("External_dispensing_unit"))
            oDivision_receipt_sum_view.External_dispensing_count = Utility.NullToZero(dr("External_dispensing_count"))
            oDivision_receipt_sum_view.External_dispensing_score = Utility.NullToZero(dr("External_dispensing_score"))
            ' Prescription has the full unit, count and score set, like the two dispensing
            ' categories above it.
            oDivision_receipt_sum_view.Prescription_unit = Utility.NullToZero(dr("Prescription_unit"))
            oDivision_receipt_sum_view.Prescription_count = Utility.NullToZero(dr("Prescription_count"))
            oDivision_receipt_sum_view.Prescription_score = Utility.NullToZero(dr("Prescription_score"))
            oDivision_receipt_sum_view.Toxin_count = Utility.NullToZero(dr("Toxin_count"))
            oDivision_receipt_sum_view.Toxin_score = Utility.NullToZero(dr("Toxin_score"))
            oDivision_receipt_sum_view.Basic_dispensing_score = Utility.NullToZero(dr("Basic_dispensing_score"))
            ' Sc_im, Iv and Injection_other are each mapped as a count and score pair.
            oDivision_receipt_sum_view.Sc_im_count = Utility.NullToZero(dr("Sc_im_count"))
            oDivision_receipt_sum_view.Sc_im_score = Utility.NullToZero(dr("Sc_im_score"))
            oDivision_receipt_sum_view.Iv_count = Utility.NullToZero(dr("Iv_count"))
            oDivision_receipt_sum_view.Iv_score = Utility.NullToZero(dr("Iv_score"))
            oDivision_receipt_sum_view.Injection_other_count = Utility.NullToZero(dr("Injection_other_count"))
            oDivision_receipt_sum_view.Injection_other_score = Utility.NullToZero(dr("Injection_other_score"))
            ' From Treatment through Image_examination, each category has a count, a score and a
            ' separate medicine score. Treatment, Operation, Anesthesia, Inspection, Pathology and
            ' Image_examination all have that shape.
            oDivision_receipt_sum_view.Treatment_count = Utility.NullToZero(dr("Treatment_count"))
            oDivision_receipt_sum_view.Treatment_score = Utility.NullToZero(dr("Treatment_score"))
            oDivision_receipt_sum_view.Treatment_medicine_score = Utility.NullToZero(dr("Treatment_medicine_score"))
            oDivision_receipt_sum_view.Operation_count = Utility.NullToZero(dr("Operation_count"))
            oDivision_receipt_sum_view.Operation_score = Utility.NullToZero(dr("Operation_score"))
            oDivision_receipt_sum_view.Operation_medicine_score = Utility.NullToZero(dr("Operation_medicine_score"))
            oDivision_receipt_sum_view.Anesthesia_count = Utility.NullToZero(dr("Anesthesia_count"))
            oDivision_receipt_sum_view.Anesthesia_score = Utility.NullToZero(dr("Anesthesia_score"))
            oDivision_receipt_sum_view.Anesthesia_medicine_score = Utility.NullToZero(dr("Anesthesia_medicine_score"))
            oDivision_receipt_sum_view.Inspection_count = Utility.NullToZero(dr("Inspection_count"))
            oDivision_receipt_sum_view.Inspection_score = Utility.NullToZero(dr("Inspection_score"))
            oDivision_receipt_sum_view.Inspection_medicine_score = Utility.NullToZero(dr("Inspection_medicine_score"))
            oDivision_receipt_sum_view.Pathology_count = Utility.NullToZero(dr("Pathology_count"))
            oDivision_receipt_sum_view.Pathology_score = Utility.NullToZero(dr("Pathology_score"))
            oDivision_receipt_sum_view.Pathology_medicine_score = Utility.NullToZero(dr("Pathology_medicine_score"))
            oDivision_receipt_sum_view.Image_examination_count = Utility.NullToZero(dr("Image_examination_count"))
            oDivision_receipt_sum_view.Image_examination_score = Utility.NullToZero(dr("Image_examination_score"))
            oDivision_receipt_sum_view.Image_examination_medicine_score = Utility.NullToZero(dr("Image_examination_medicine_score"))
            ' Rehabilitation, Mental and Radiation have only a score and a medicine score, with no
            ' count column mapped.
            oDivision_receipt_sum_view.Rehabilitation_score = Utility.NullToZero(dr("Rehabilitation_score"))
            oDivision_receipt_sum_view.Rehabilitation_medicine_score = Utility.NullToZero(dr("Rehabilitation_medicine_score"))
            oDivision_receipt_sum_view.Mental_score = Utility.NullToZero(dr("Mental_score"))
            oDivision_receipt_sum_view.Mental_medicine_score = Utility.NullToZero(dr("Mental_medicine_score"))
            oDivision_receipt_sum_view.Radiation_score = Utility.NullToZero(dr("Radiation_score"))
            oDivision_receipt_sum_view.Radiation_medicine_score = Utility.NullToZero(dr("Radiation_medicine_score"))
            ' Prescription_note goes back to a count and score pair.
            oDivision_receipt_sum_view.Prescription_note_count = Utility.NullToZero(dr("Prescription_note_count"))
            oDivision_receipt_sum_view.Prescription_note_score = Utility.NullToZero(dr("Prescription_note_score"))
            oDivision_receipt_sum_view.Other_score = Utility.NullToZero(dr("Other_score"))
            oDivision_receipt_sum_view.Other_medicine_score = Utility.NullToZero(dr("Other_medicine_score"))
            ' Total_score is copied from the view as stored. It is not summed here from the
            ' category scores above.
            oDivision_receipt_sum_view.Total_score = Utility.NullToZeroD(dr("Total_score"))
            ' Fault_kbn is read as a number. It is the column that GetByPatientInsurance and
            ' GetByPatientInsurance2 compare with the EnumsReceipt.FaultKbn values.
            oDivision_receipt_sum_view.Fault_kbn = Utility.NullToZero(dr("Fault_kbn"))
            ' Fault_examination_month is read with NullToString, so it stays text and is not
            ' converted to a date like Examination_date.
            oDivision_receipt_sum_view.Fault_examination_month = Utility.NullToString(dr("Fault_examination_month"))
            oDivision_receipt_sum_view.Remarks = Utility.NullToString(dr("Remarks"))
            oDivision_receipt_sum_view.Doctor_id = Utility.NullToZero(dr("Doctor_id"))
            oDivision_receipt_sum_view.Insurance_kind = Utility.NullToZero(dr("Insurance_kind"))
            ' Primary_patient_insurance_id is the column that GetByPatientInsurance matches
            ' against its Primary_Patient_Insurance_id argument.
            oDivision_receipt_sum_view.Primary_patient_insurance_id = Utility.NullToZero(dr("Primary_patient_insurance_id"))
            oDivision_receipt_sum_view.Base_id = Utility.NullToZero(dr("Base_id"))
            ' Create_date, Create_user_id, Update_date and Update_user_id are read like any other
            ' column. Nothing in this class writes them.
            oDivision_receipt_sum_view.Create_date = Utility.NullToDate(dr("Create_date"))
            oDivision_receipt_sum_view.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
            oDivision_receipt_sum_view.Update_date = Utility.NullToDate(dr("Update_date"))
            oDivision_receipt_sum_view.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
            ' Data_state is mapped as well. Through this method it can never hold
            ' DataState.Deleted, because the query excludes it, but objects from GetByWhere can,
            ' when the caller's condition is empty or does not test data_state.
            oDivision_receipt_sum_view.Data_state = Utility.NullToZero(dr("Data_state"))

            ' Callers get either a fully filled object or Nothing, since every assignment runs
            ' before this return.
            Return oDivision_receipt_sum_view
        End Function

        ''' <summary>
        ''' GetAll has no query code of its own. It passes its filter to GetByWhere, so the list
        ''' mapping lives in one place.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetAll() As List(Of FENDAZA.Business.Division_receipt_sum_view)

            ' Deleted rows are excluded. Every other data_state value is returned.
            Return GetByWhere(String.Format("data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(DataState.Deleted)))

        End Function

        ''' <summary>
        ''' GetByWhere is the shared path for lists: GetAll, GetByPatientInsurance and
        ''' GetByPatientInsurance2 all end here, each passing a finished condition string.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByWhere(ByVal whereSQL As String) As List(Of FENDAZA.Business.Division_receipt_sum_view)

            ' Unlike GetByPrimaryKey, the builder starts without WHERE, and the keyword is added
            ' only when a condition is present.
            Dim selectSQL As New StringBuilder

            selectSQL.Append("SELECT * FROM division_receipt_sum_view")
            ' whereSQL is placed after WHERE exactly as given, so it must be a bare condition
            ' without the keyword. It must not be Nothing, because Length would throw. An empty
            ' string selects the whole view, deleted rows included.
            If whereSQL.Length > 0 Then
                ' The spaces on both sides of WHERE mean neither the base text nor whereSQL needs
                ' spacing of its own. The conditions built in GetByPatientInsurance begin with a
                ' space anyway, which only doubles it.
                selectSQL.Append(" WHERE ")
                selectSQL.Append(whereSQL)
            End If

            ' The query runs once per call, and all matching rows are loaded before any mapping
            ' starts.
            Dim dt As DataTable = DataHandler.GetDataTable(selectSQL.ToString())
            ' The list is created before the loop, so it is still returned when the loop body
            ' never runs.
            Dim list As New List(Of FENDAZA.Business.Division_receipt_sum_view)
            ' No match gives an empty list, never Nothing, unlike GetByPrimaryKey.
            For Each dr As DataRow In dt.Rows
                ' Each row gets its own object inside the loop. Creating one object outside the
                ' loop would make every list entry the same object, holding the last row's values.
                Dim oDivision_receipt_sum_view As New FENDAZA.Business.Division_receipt_sum_view()

                ' Keep this in step with the mapping in GetByPrimaryKey and GetTableByWhere; a
                ' column added to one must be added to all three.
                oDivision_receipt_sum_view.Division_receipt_sum_id = Utility.NullToZero(dr("Division_receipt_sum_id"))
                oDivision_receipt_sum_view.Patient_id = Utility.NullToZero(dr("Patient_id"))
                oDivision_receipt_sum_view.Medical_no = Utility.NullToString(dr("Medical_no"))
                oDivision_receipt_sum_view.First_name = Utility.NullToString(dr("First_name"))
                oDivision_receipt_sum_view.Last_name = Utility.NullToString(dr("Last_name"))
                ' For results of GetByPatientInsurance, Examination_date in each object lies
                ' between that call's from_date and to_date, both ends included.
                oDivision_receipt_sum_view.Examination_date = Utility.NullToDate(dr("Examination_date"))
                oDivision_receipt_sum_view.Treatment_user_id = Utility.NullToZero(dr("Treatment_user_id"))
                oDivision_receipt_sum_view.Treatment_user_name = Utility.NullToString(dr("Treatment_user_name"))
                oDivision_receipt_sum_view.Medical_seq = Utility.NullToZero(dr("Medical_seq"))
                oDivision_receipt_sum_view.Firstvisit_count = Utility.NullToZero(dr("Firstvisit_count"))
                oDivision_receipt_sum_view.Firstvisit_score = Utility.NullToZero(dr("Firstvisit_score"))
                oDivision_receipt_sum_view.Secondvisit_unit = Utility.NullToZero(dr("Secondvisit_unit"))
                oDivision_receipt_sum_view.Secondvisit_count = Utility.NullToZero(dr("Secondvisit_count"))
                oDivision_receipt_sum_view.Secondvisit_score = Utility.NullToZero(dr("Secondvisit_score"))
                oDivision_receipt_sum_view.Out_management_unit = Utility.NullToZero(dr("Out_management_unit"))
                oDivision_receipt_sum_view.Out_management_count = Utility.NullToZero(dr("Out_management_count"))
                oDivision_receipt_sum_view.Out_management_score = Utility.NullToZero(dr("Out_management_score"))
                oDivision_receipt_sum_view.Overtime_unit = Utility.NullToZero(dr("Overtime_unit"))
                oDivision_receipt_sum_view.Overtime_count = Utility.NullToZero(dr("Overtime_count"))
                oDivision_receipt_sum_view.Overtime_score = Utility.NullToZero(dr("Overtime_score"))
                oDivision_receipt_sum_view.Holiday_unit = Utility.NullToZero(dr("Holiday_unit"))
                oDivision_receipt_sum_view.Holiday_count = Utility.NullToZero(dr("Holiday_count"))
                oDivision_receipt_sum_view.Holiday_score = Utility.NullToZero(dr("Holiday_score"))
                oDivision_receipt_sum_view.Midnight_unit = Utility.NullToZero(dr("Midnight_unit"))
                oDivision_receipt_sum_view.Midnight_count = Utility.NullToZero(dr("Midnight_count"))
                oDivision_receipt_sum_view.Midnight_score = Utility.NullToZero(dr("Midnight_score"))
                oDivision_receipt_sum_view.Medical_management_score = Utility.NullToZero(dr("Medical_management_score"))
                oDivision_receipt_sum_view.House_call_count = Utility.NullToZero(dr("House_call_count"))
                oDivision_receipt_sum_view.House_call_score = Utility.NullToZero(dr("House_call_score"))
                oDivision_receipt_sum_view.Nocturnal_count = Utility.NullToZero(dr("Nocturnal_count"))
                oDivision_receipt_sum_view.Nocturnal_score = Utility.NullToZero(dr("Nocturnal_score"))
                oDivision_receipt_sum_view.Midnight_and_emergency_count = Utility.NullToZero(dr("Midnight_and_emergency_count"))
                oDivision_receipt_sum_view.Midnight_and_emergency_score = Utility.NullToZero(dr("Midnight_and_emergency_score"))
                oDivision_receipt_sum_view.Home_medical_count = Utility.NullToZero(dr("Home_medical_count"))
                oDivision_receipt_sum_view.Home_medical_score = Utility.NullToZero(dr("Home_medical_score"))
                oDivision_receipt_sum_view.Home_other_score = Utility.NullToZero(dr("Home_other_score"))
                oDivision_receipt_sum_view.Home_medicine_score = Utility.NullToZero(dr("Home_medicine_score"))
                oDivision_receipt_sum_view.Internal_medicine_unit = Utility.NullToZero(dr("Internal_medicine_unit"))
                oDivision_receipt_sum_view.Internal_medicine_score = Utility.NullToZero(dr("Internal_medicine_score"))
                oDivision_receipt_sum_view.Internal_dispensing_unit = Utility.NullToZero(dr("Internal_dispensing_unit"))
                oDivision_receipt_sum_view.Internal_dispensing_count = Utility.NullToZero(dr("Internal_dispensing_count"))
                oDivision_receipt_sum_view.Internal_dispensing_score = Utility.NullToZero(dr("Internal_dispensing_score"))
                oDivision_receipt_sum_view.Potion_unit = Utility.NullToZero(dr("Potion_unit"))
                oDivision_receipt_sum_view.Potion_score = Utility.NullToZero(dr("Potion_score"))
                oDivision_receipt_sum_view.External_medicine_unit = Utility.NullToZero(dr("External_medicine_unit"))
                oDivision_receipt_sum_view.External_medicine_score = Utility.NullToZero(dr("External_medicine_score"))
                oDivision_receipt_sum_view.External_dispensing_unit = Utility.NullToZero(dr("External_dispensing_unit"))
                oDivision_receipt_sum_view.External_dispensing_count = Utility.NullToZero(dr("External_dispensing_count"))
                oDivision_receipt_sum_view.External_dispensing_score = Utility.NullToZero(dr("External_dispensing_score"))
                oDivision_receipt_sum_view.Prescription_unit = Utility.NullToZero(dr("Prescription_unit"))
                oDivision_receipt_sum_view.Prescription_count = Utility.NullToZero(dr("Prescription_count"))
                oDivision_receipt_sum_view.Prescription_score = Utility.NullToZero(dr("Prescription_score"))
                oDivision_receipt_sum_view.Toxin_count = Utility.NullToZero(dr("Toxin_count"))
                oDivision_receipt_sum_view.Toxin_score = Utility.NullToZero(dr("Toxin_score"))
                oDivision_receipt_sum_view.Basic_dispensing_score = Utility.NullToZero(dr("Basic_dispensing_score"))
                oDivision_receipt_sum_view.Sc_im_count = Utility.NullToZero(dr("Sc_im_count"))
                oDivision_receipt_sum_view.Sc_im_score = Utility.NullToZero(dr("Sc_im_score"))
                oDivision_receipt_sum_view.Iv_count = Utility.NullToZero(dr("Iv_count"))
                oDivision_receipt_sum_view.Iv_score = Utility.NullToZero(dr("Iv_score"))
                oDivision_receipt_sum_view.Injection_other_count = Utility.NullToZero(dr("Injection_other_count"))
                oDivision_receipt_sum_view.Injection_other_score = Utility.NullToZero(dr("Injection_other_score"))
                oDivision_receipt_sum_view.Treatment_count = Utility.NullToZero(dr("Treatment_count"))
                oDivision_receipt_sum_view.Treatment_score = Utility.NullToZero(dr("Treatment_score"))
                oDivision_receipt_sum_view.Treatment_medicine_score = Utility.NullToZero(dr("Treatment_medicine_score"))
                oDivision_receipt_sum_view.Operation_count = Utility.NullToZero(dr("Operation_count"))
                oDivision_receipt_sum_view.Operation_score = Utility.NullToZero(dr("Operation_score"))
                oDivision_receipt_sum_view.Operation_medicine_score = Utility.NullToZero(dr("Operation_medicine_score"))
                oDivision_receipt_sum_view.Anesthesia_count = Utility.NullToZero(dr("Anesthesia_count"))
                oDivision_receipt_sum_view.Anesthesia_score = Utility.NullToZero(dr("Anesthesia_score"))
                oDivision_receipt_sum_view.Anesthesia_medicine_score = Utility.NullToZero(dr("Anesthesia_medicine_score"))
                oDivision_receipt_sum_view.Inspection_count = Utility.NullToZero(dr("Inspection_count"))
                oDivision_receipt_sum_view.Inspection_score = Utility.NullToZero(dr("Inspection_score"))
                oDivision_receipt_sum_view.Inspection_medicine_score = Utility.NullToZero(dr("Inspection_medicine_score"))
                oDivision_receipt_sum_view.Pathology_count = Utility.NullToZero(dr("Pathology_count"))
                oDivision_receipt_sum_view.Pathology_score = Utility.NullToZero(dr("Pathology_score"))
                oDivision_receipt_sum_view.Pathology_medicine_score = Utility.NullToZero(dr("Pathology_medicine_score"))
                oDivision_receipt_sum_view.Image_examination_count = Utility.NullToZero(dr("Image_examination_count"))
                oDivision_receipt_sum_view.Image_examination_score = Utility.NullToZero(dr("Image_examination_score"))
                oDivision_receipt_sum_view.Image_examination_medicine_score = Utility.NullToZero(dr("Image_examination_medicine_score"))
                oDivision_receipt_sum_view.Rehabilitation_score = Utility.NullToZero(dr("Rehabilitation_score"))
                oDivision_receipt_sum_view.Rehabilitation_medicine_score = Utility.NullToZero(dr("Rehabilitation_medicine_score"))
                oDivision_receipt_sum_view.Mental_score = Utility.NullToZero(dr("Mental_score"))
                oDivision_receipt_sum_view.Mental_medicine_score = Utility.NullToZero(dr("Mental_medicine_score"))
                oDivision_receipt_sum_view.Radiation_score = Utility.NullToZero(dr("Radiation_score"))
                oDivision_receipt_sum_view.Radiation_medicine_score = Utility.NullToZero(dr("Radiation_medicine_score"))
                oDivision_receipt_sum_view.Prescription_note_count = Utility.NullToZero(dr("Prescription_note_count"))
                oDivision_receipt_sum_view.Prescription_note_score = Utility.NullToZero(dr("Prescription_note_score"))
                oDivision_receipt_sum_view.Other_score = Utility.NullToZero(dr("Other_score"))
                oDivision_receipt_sum_view.Other_medicine_score = Utility.NullToZero(dr("Other_medicine_score"))
                oDivision_receipt_sum_view.Total_score = Utility.NullToZeroD(dr("Total_score"))
                ' Fault_kbn in these objects reflects the calling method's filter. With
                ' GetByPatientInsurance and blnFaultKbn False every object holds Default; with
                ' True each holds Claim or ReClaim.
                oDivision_receipt_sum_view.Fault_kbn = Utility.NullToZero(dr("Fault_kbn"))
                oDivision_receipt_sum_view.Fault_examination_month = Utility.NullToString(dr("Fault_examination_month"))
                oDivision_receipt_sum_view.Remarks = Utility.NullToString(dr("Remarks"))
                oDivision_receipt_sum_view.Doctor_id = Utility.NullToZero(dr("Doctor_id"))
                oDivision_receipt_sum_view.Insurance_kind = Utility.NullToZero(dr("Insurance_kind"))
                ' For results of GetByPatientInsurance, every object here holds the
                ' Primary_Patient_Insurance_id that method was given.
                oDivision_receipt_sum_view.Primary_patient_insurance_id = Utility.NullToZero(dr("Primary_patient_insurance_id"))
                oDivision_receipt_sum_view.Base_id = Utility.NullToZero(dr("Base_id"))
                oDivision_receipt_sum_view.Create_date = Utility.NullToDate(dr("Create_date"))
                oDivision_receipt_sum_view.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                oDivision_receipt_sum_view.Update_date = Utility.NullToDate(dr("Update_date"))
                oDivision_receipt_sum_view.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                ' Data_state is copied as stored. With an empty or custom whereSQL, a caller that
                ' cares about deleted rows must check this value itself.
                oDivision_receipt_sum_view.Data_state = Utility.NullToZero(dr("Data_state"))


                ' Rows are appended in the order dt.Rows holds them. None of the queries built in
                ' this class adds ORDER BY, so that order is whatever the database returns.
                list.Add(oDivision_receipt_sum_view)
            Next

            ' A new list is built on each call and nothing is cached. Changes a caller makes to
            ' the list or its items do not affect later calls.
            Return list

        End Function


        ''' <summary>
        ''' GetTable is the table-shaped counterpart of GetAll and, like it, only passes a filter on
        ''' to its ByWhere method.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTable() As Division_receipt_sum_viewTable

            ' The same filter as GetAll, so both return the same rows in different shapes.
            Return GetTableByWhere(String.Format("data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(DataState.Deleted)))

        End Function

        ''' <summary>
        ''' GetTableByWhere builds the same SQL as GetByWhere and differs only in where the rows go:
        ''' into a typed table from the Schema namespace instead of business objects.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetTableByWhere(ByVal whereSQL As String) As Division_receipt_sum_viewTable


            ' The base text and the optional WHERE are written the same way as in GetByWhere. A
            ' change to one builder should be made to the other, so that GetAll and GetTable keep
            ' returning the same rows.
            Dim selectSQL As New StringBuilder

            selectSQL.Append("SELECT * FROM division_receipt_sum_view")
            ' whereSQL follows the GetByWhere rules here too. A Nothing argument throws on Length,
            ' and an empty string leaves out WHERE and so returns deleted rows as well.
            If whereSQL.Length > 0 Then
                selectSQL.Append(" WHERE ")
                selectSQL.Append(whereSQL)
            End If

            ' This untyped result is only read from. Its values are copied out, and the DataTable
            ' itself is not returned.
            Dim dt As DataTable = DataHandler.GetDataTable(selectSQL.ToString())
            ' The typed table is built here and filled row by row from the untyped DataTable. No
            ' match returns an empty table, not Nothing.
            Dim list As New Division_receipt_sum_viewTable()
            ' One typed row is made and added for each source row, so the returned table has
            ' exactly as many rows as dt.
            For Each dr As DataRow In dt.Rows
                ' NewDivision_receipt_sum_viewRow only creates a row with the table's columns. The
                ' row is not part of the table until it is added below.
                Dim tblDivision_receipt_sum_view As Schema.Division_receipt_sum_viewRow = list.NewDivision_receipt_sum_viewRow()

                ' This is the third copy of the column mapping, written to the typed row instead
                ' of the business object. It uses the same helpers, including NullToZeroD for
                ' Total_score.
                tblDivision_receipt_sum_view.Division_receipt_sum_id = Utility.NullToZero(dr("Division_receipt_sum_id"))
                ' The typed row's properties receive the helpers' converted values, so the table's
                ' cells hold what the helpers returned, not the raw DataRow values.
                tblDivision_receipt_sum_view.Patient_id = Utility.NullToZero(dr("Patient_id"))
                tblDivision_receipt_sum_view.Medical_no = Utility.NullToString(dr("Medical_no"))
                tblDivision_receipt_sum_view.First_name = Utility.NullToString(dr("First_name"))
                tblDivision_receipt_sum_view.Last_name = Utility.NullToString(dr("Last_name"))
                tblDivision_receipt_sum_view.Examination_date = Utility.NullToDate(dr("Examination_date"))
                tblDivision_receipt_sum_view.Treatment_user_id = Utility.NullToZero(dr("Treatment_user_id"))
                tblDivision_receipt_sum_view.Treatment_user_name = Utility.NullToString(dr("Treatment_user_name"))
                tblDivision_receipt_sum_view.Medical_seq = Utility.NullToZero(dr("Medical_seq"))
                tblDivision_receipt_sum_view.Firstvisit_count = Utility.NullToZero(dr("Firstvisit_count"))
                tblDivision_receipt_sum_view.Firstvisit_score = Utility.NullToZero(dr("Firstvisit_score"))
                tblDivision_receipt_sum_view.Secondvisit_unit = Utility.NullToZero(dr("Secondvisit_unit"))
                tblDivision_receipt_sum_view.Secondvisit_count = Utility.NullToZero(dr("Secondvisit_count"))
                tblDivision_receipt_sum_view.Secondvisit_score = Utility.NullToZero(dr("Secondvisit_score"))
                tblDivision_receipt_sum_view.Out_management_unit = Utility.NullToZero(dr("Out_management_unit"))
                tblDivision_receipt_sum_view.Out_management_count = Utility.NullToZero(dr("Out_management_count"))
                tblDivision_receipt_sum_view.Out_management_score = Utility.NullToZero(dr("Out_management_score"))
                tblDivision_receipt_sum_view.Overtime_unit = Utility.NullToZero(dr("Overtime_unit"))
                tblDivision_receipt_sum_view.Overtime_count = Utility.NullToZero(dr("Overtime_count"))
                tblDivision_receipt_sum_view.Overtime_score = Utility.NullToZero(dr("Overtime_score"))
                tblDivision_receipt_sum_view.Holiday_unit = Utility.NullToZero(dr("Holiday_unit"))
                tblDivision_receipt_sum_view.Holiday_count = Utility.NullToZero(dr("Holiday_count"))
                tblDivision_receipt_sum_view.Holiday_score = Utility.NullToZero(dr("Holiday_score"))
                tblDivision_receipt_sum_view.Midnight_unit = Utility.NullToZero(dr("Midnight_unit"))
                tblDivision_receipt_sum_view.Midnight_count = Utility.NullToZero(dr("Midnight_count"))
                tblDivision_receipt_sum_view.Midnight_score = Utility.NullToZero(dr("Midnight_score"))
                tblDivision_receipt_sum_view.Medical_management_score = Utility.NullToZero(dr("Medical_management_score"))
                tblDivision_receipt_sum_view.House_call_count = Utility.NullToZero(dr("House_call_count"))
                tblDivision_receipt_sum_view.House_call_score = Utility.NullToZero(dr("House_call_score"))
                tblDivision_receipt_sum_view.Nocturnal_count = Utility.NullToZero(dr("Nocturnal_count"))
                tblDivision_receipt_sum_view.Nocturnal_score = Utility.NullToZero(dr("Nocturnal_score"))
                tblDivision_receipt_sum_view.Midnight_and_emergency_count = Utility.NullToZero(dr("Midnight_and_emergency_count"))
                tblDivision_receipt_sum_view.Midnight_and_emergency_score = Utility.NullToZero(dr("Midnight_and_emergency_score"))
                tblDivision_receipt_sum_view.Home_medical_count = Utility.NullToZero(dr("Home_medical_count"))
                tblDivision_receipt_sum_view.Home_medical_score = Utility.NullToZero(dr("Home_medical_score"))
                tblDivision_receipt_sum_view.Home_other_score = Utility.NullToZero(dr("Home_other_score"))
                tblDivision_receipt_sum_view.Home_medicine_score = Utility.NullToZero(dr("Home_medicine_score"))
                tblDivision_receipt_sum_view.Internal_medicine_unit = Utility.NullToZero(dr("Internal_medicine_unit"))
                tblDivision_receipt_sum_view.Internal_medicine_score = Utility.NullToZero(dr("Internal_medicine_score"))
                tblDivision_receipt_sum_view.Internal_dispensing_unit = Utility.NullToZero(dr("Internal_dispensing_unit"))
                tblDivision_receipt_sum_view.Internal_dispensing_count = Utility.NullToZero(dr("Internal_dispensing_count"))
                tblDivision_receipt_sum_view.Internal_dispensing_score = Utility.NullToZero(dr("Internal_dispensing_score"))
                tblDivision_receipt_sum_view.Potion_unit = Utility.NullToZero(dr("Potion_unit"))
                tblDivision_receipt_sum_view.Potion_score = Utility.NullToZero(dr("Potion_score"))
                tblDivision_receipt_sum_view.External_medicine_unit = Utility.NullToZero(dr("External_medicine_unit"))
                tblDivision_receipt_sum_view.External_medicine_score = Utility.NullToZero(dr("External_medicine_score"))
                tblDivision_receipt_sum_view.External_dispensing_unit = Utility.NullToZero(dr("External_dispensing_unit"))
                tblDivision_receipt_sum_view.External_dispensing_count = Utility.NullToZero(dr("External_dispensing_count"))
                tblDivision_receipt_sum_view.External_dispensing_score = Utility.NullToZero(dr("External_dispensing_score"))
                tblDivision_receipt_sum_view.Prescription_unit = Utility.NullToZero(dr("Prescription_unit"))
                tblDivision_receipt_sum_view.Prescription_count = Utility.NullToZero(dr("Prescription_count"))
                tblDivision_receipt_sum_view.Prescription_score = Utility.NullToZero(dr("Prescription_score"))
                tblDivision_receipt_sum_view.Toxin_count = Utility.NullToZero(dr("Toxin_count"))
                tblDivision_receipt_sum_view.Toxin_score = Utility.NullToZero(dr("Toxin_score"))
                tblDivision_receipt_sum_view.Basic_dispensing_score = Utility.NullToZero(dr("Basic_dispensing_score"))
                tblDivision_receipt_sum_view.Sc_im_count = Utility.NullToZero(dr("Sc_im_count"))
                tblDivision_receipt_sum_view.Sc_im_score = Utility.NullToZero(dr("Sc_im_score"))
                tblDivision_receipt_sum_view.Iv_count = Utility.NullToZero(dr("Iv_count"))
                tblDivision_receipt_sum_view.Iv_score = Utility.NullToZero(dr("Iv_score"))
                tblDivision_receipt_sum_view.Injection_other_count = Utility.NullToZero(dr("Injection_other_count"))
                tblDivision_receipt_sum_view.Injection_other_score = Utility.NullToZero(dr("Injection_other_score"))
                tblDivision_receipt_sum_view.Treatment_count = Utility.NullToZero(dr("Treatment_count"))
                tblDivision_receipt_sum_view.Treatment_score = Utility.NullToZero(dr("Treatment_score"))
                tblDivision_receipt_sum_view.Treatment_medicine_score = Utility.NullToZero(dr("Treatment_medicine_score"))
                tblDivision_receipt_sum_view.Operation_count = Utility.NullToZero(dr("Operation_count"))
                tblDivision_receipt_sum_view.Operation_score = Utility.NullToZero(dr("Operation_score"))
                tblDivision_receipt_sum_view.Operation_medicine_score = Utility.NullToZero(dr("Operation_medicine_score"))
                tblDivision_receipt_sum_view.Anesthesia_count = Utility.NullToZero(dr("Anesthesia_count"))
                tblDivision_receipt_sum_view.Anesthesia_score = Utility.NullToZero(dr("Anesthesia_score"))
                tblDivision_receipt_sum_view.Anesthesia_medicine_score = Utility.NullToZero(dr("Anesthesia_medicine_score"))
                tblDivision_receipt_sum_view.Inspection_count = Utility.NullToZero(dr("Inspection_count"))
                tblDivision_receipt_sum_view.Inspection_score = Utility.NullToZero(dr("Inspection_score"))
                tblDivision_receipt_sum_view.Inspection_medicine_score = Utility.NullToZero(dr("Inspection_medicine_score"))
                tblDivision_receipt_sum_view.Pathology_count = Utility.NullToZero(dr("Pathology_count"))
                tblDivision_receipt_sum_view.Pathology_score = Utility.NullToZero(dr("Pathology_score"))
                tblDivision_receipt_sum_view.Pathology_medicine_score = Utility.NullToZero(dr("Pathology_medicine_score"))
                tblDivision_receipt_sum_view.Image_examination_count = Utility.NullToZero(dr("Image_examination_count"))
                tblDivision_receipt_sum_view.Image_examination_score = Utility.NullToZero(dr("Image_examination_score"))
                tblDivision_receipt_sum_view.Image_examination_medicine_score = Utility.NullToZero(dr("Image_examination_medicine_score"))
                tblDivision_receipt_sum_view.Rehabilitation_score = Utility.NullToZero(dr("Rehabilitation_score"))
                tblDivision_receipt_sum_view.Rehabilitation_medicine_score = Utility.NullToZero(dr("Rehabilitation_medicine_score"))
                tblDivision_receipt_sum_view.Mental_score = Utility.NullToZero(dr("Mental_score"))
                tblDivision_receipt_sum_view.Mental_medicine_score = Utility.NullToZero(dr("Mental_medicine_score"))
                tblDivision_receipt_sum_view.Radiation_score = Utility.NullToZero(dr("Radiation_score"))
                tblDivision_receipt_sum_view.Radiation_medicine_score = Utility.NullToZero(dr("Radiation_medicine_score"))
                tblDivision_receipt_sum_view.Prescription_note_count = Utility.NullToZero(dr("Prescription_note_count"))
                tblDivision_receipt_sum_view.Prescription_note_score = Utility.NullToZero(dr("Prescription_note_score"))
                tblDivision_receipt_sum_view.Other_score = Utility.NullToZero(dr("Other_score"))
                tblDivision_receipt_sum_view.Other_medicine_score = Utility.NullToZero(dr("Other_medicine_score"))
                tblDivision_receipt_sum_view.Total_score = Utility.NullToZeroD(dr("Total_score"))
                tblDivision_receipt_sum_view.Fault_kbn = Utility.NullToZero(dr("Fault_kbn"))
                tblDivision_receipt_sum_view.Fault_examination_month = Utility.NullToString(dr("Fault_examination_month"))
                tblDivision_receipt_sum_view.Remarks = Utility.NullToString(dr("Remarks"))
                tblDivision_receipt_sum_view.Doctor_id = Utility.NullToZero(dr("Doctor_id"))
                tblDivision_receipt_sum_view.Insurance_kind = Utility.NullToZero(dr("Insurance_kind"))
                tblDivision_receipt_sum_view.Primary_patient_insurance_id = Utility.NullToZero(dr("Primary_patient_insurance_id"))
                tblDivision_receipt_sum_view.Base_id = Utility.NullToZero(dr("Base_id"))
                tblDivision_receipt_sum_view.Create_date = Utility.NullToDate(dr("Create_date"))
                tblDivision_receipt_sum_view.Create_user_id = Utility.NullToZero(dr("Create_user_id"))
                tblDivision_receipt_sum_view.Update_date = Utility.NullToDate(dr("Update_date"))
                tblDivision_receipt_sum_view.Update_user_id = Utility.NullToZero(dr("Update_user_id"))
                ' Data_state is copied into the table too, so a caller of GetTableByWhere can
                ' check it when its condition does not exclude deleted rows.
                tblDivision_receipt_sum_view.Data_state = Utility.NullToZero(dr("Data_state"))

                ' Without this call the filled row would be discarded and the returned table would
                ' stay empty.
                list.AddDivision_receipt_sum_viewRow(tblDivision_receipt_sum_view)
            Next

            ' The table is built new on each call and holds only the rows added in this loop.
            Return list

        End Function

#End Region

#Region " Other Functions "

        ''' <summary>
        ''' CountAll builds its filter with the same String.Format and ToSqlValue call as GetAll and
        ''' GetTable. If that filter changes in one place, it must change in all three for the count
        ''' to keep matching.
        ''' </summary>
        Public Shared Function CountAll() As Integer

            ' Deleted rows are excluded, so this matches the number of items GetAll returns.
            Return CountByWhere(String.Format("data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(DataState.Deleted)))

        End Function

        ''' <summary>
        ''' CountByWhere takes a bare condition string, as GetByWhere does, and returns how many
        ''' rows of the view satisfy it; 0 means no match.
        ''' </summary>
        Public Shared Function CountByWhere(ByVal whereSQL As String) As Integer

            Dim selectSQL As New StringBuilder

            ' The count is the Rows.Count of the fetched table, so every matching row is loaded to
            ' count it. whereSQL follows the same rules as in GetByWhere.
            selectSQL.Append("SELECT * FROM division_receipt_sum_view ")
            ' Together with the trailing space on the base text, the query gets two spaces before
            ' WHERE, which SQL treats as one.
            If whereSQL.Length > 0 Then
                selectSQL.Append(" WHERE ")
                selectSQL.Append(whereSQL)
            End If

            ' The whole result set is fetched here, all columns included, only for its row count.
            ' With 500 matching rows, 500 full rows are loaded and then dropped.
            Dim dt As DataTable = DataHandler.GetDataTable(selectSQL.ToString())

            ' An empty result gives 0 rather than an error. CountAll therefore returns 0 when the
            ' view is empty or every row is deleted.
            Return dt.Rows.Count
        End Function

#End Region

#Region "Co Add"
        ''' <summary>
        ''' The result narrows by patient, examination date range and primary insurance, skips
        ''' deleted rows, and then applies the fault_kbn choice. No match gives an empty list.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByPatientInsurance(ByVal patient_id As Integer, ByVal from_date As Date, ByVal to_date As Date _
                                                     , ByVal Primary_Patient_Insurance_id As Integer, Optional ByVal blnFaultKbn As Boolean = False) As List(Of FENDAZA.Business.Division_receipt_sum_view)
            ' The conditions are collected without the WHERE keyword, because GetByWhere adds it
            ' itself.
            Dim whereSQL As New StringBuilder
            ' patient_id is written first with no AND before it. Every fragment after it starts
            ' with " AND", so it must stay the first condition.
            whereSQL.Append(String.Format(" patient_id = {0}", FENDAZA.Common.Utility.ToSqlValue(patient_id)))
            ' BETWEEN includes both ends, so rows dated exactly from_date or to_date are returned.
            whereSQL.Append(String.Format(" AND examination_date BETWEEN {0} AND {1}", FENDAZA.Common.Utility.ToSqlValue(from_date), FENDAZA.Common.Utility.ToSqlValue(to_date)))
            ' The deleted-row filter is written inline here rather than by calling GetAll, because
            ' GetByWhere applies only the condition it is given.
            whereSQL.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(DataState.Deleted)))
            ' Only rows booked under this one primary insurance are returned. Rows of the same
            ' patient and period under another insurance are left out.
            whereSQL.Append(String.Format(" AND primary_patient_insurance_id = {0}", FENDAZA.Common.Utility.ToSqlValue(Primary_Patient_Insurance_id)))
            ' blnFaultKbn switches between two sets that do not overlap. False, the default,
            ' returns only FaultKbn.Default rows. True returns only Claim or ReClaim rows and
            ' never Default ones.
            If Not blnFaultKbn Then
                ' Default is compared with a single equals sign, so when blnFaultKbn is False
                ' every other fault_kbn value is left out, Claim and ReClaim included.
                whereSQL.Append(String.Format(" AND fault_kbn = {0}", FENDAZA.Common.Utility.ToSqlValue(EnumsReceipt.FaultKbn.Default)))
            Else
                ' The parentheses keep the OR inside the fault_kbn test. Without them, "... AND
                ' fault_kbn = Claim OR fault_kbn = ReClaim" would return ReClaim rows of any
                ' patient, date or insurance.
                whereSQL.Append(String.Format(" AND (fault_kbn = {0}", FENDAZA.Common.Utility.ToSqlValue(EnumsReceipt.FaultKbn.Claim)))
                ' The closing parenthesis in this fragment pairs with the one opened on the line
                ' above, so the two Appends must stay together; removing either one leaves
                ' unbalanced SQL.
                whereSQL.Append(String.Format(" OR fault_kbn = {0})", FENDAZA.Common.Utility.ToSqlValue(EnumsReceipt.FaultKbn.ReClaim)))
            End If
            ' All filtering happens in SQL; GetByWhere only maps the rows that come back.
            Return GetByWhere(whereSQL.ToString())
        End Function

        ''' <summary>
        ''' The result narrows by patient and by the receipt sum that the given division_receipt ids
        ''' belong to. Deleted rows are skipped, and the fault_kbn choice applies as in
        ''' GetByPatientInsurance.
        ''' </summary>
        <System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Shared Function GetByPatientInsurance2(ByVal patient_id As Integer, ByVal from_date As Date, ByVal to_date As Date _
                                                     , ByVal division_receipt_id As String, Optional ByVal blnFaultKbn As Boolean = False) As List(Of FENDAZA.Business.Division_receipt_sum_view)
            ' The condition built here narrows by patient_id, data_state, the receipt sum found
            ' through division_receipt, and fault_kbn, in that order.
            Dim whereSQL As New StringBuilder
            ' As in GetByPatientInsurance, the patient test comes first with no AND, and the later
            ' fragments all begin with " AND".
            whereSQL.Append(String.Format(" patient_id = {0}", FENDAZA.Common.Utility.ToSqlValue(patient_id)))
            whereSQL.Append(String.Format(" AND data_state <> {0}", FENDAZA.Common.Utility.ToSqlValue(DataState.Deleted)))
            ' receiptIds collects the cleaned ids as text for the IN list further down. If the ids
            ' parse but match no division_receipt row, the subquery gives no value, the equals
            ' comparison is unknown, and the result is an empty list, the same outcome as IN
            ' (NULL).
            Dim receiptIds As New List(Of String)
            ' A Nothing argument skips the loop and leaves receiptIds empty. It then ends in the
            ' IN (NULL) case below instead of throwing on Split.
            If division_receipt_id IsNot Nothing Then
                ' division_receipt_id is read as a comma-separated list. Each part is trimmed of
                ' spaces and then of single quotes, and is kept only if it parses as a Long. For
                ' example "12, '34', x" yields 12,34 and the x is dropped.
                For Each part As String In division_receipt_id.Split(","c)
                    ' TryParse rejects parts that are empty or too large for a Long, so "12,,34"
                    ' yields 12 and 34, and a 20-digit number is dropped. Repeated ids such as
                    ' "5,5" are both kept, and IN treats them as one value.
                    Dim receiptId As Long
                    ' The SQL gets the parsed number's ToString, not the original text, so only
                    ' digits and a sign reach the IN list. " '007'" becomes 7.
                    If Long.TryParse(part.Trim().Trim("'"c), receiptId) Then receiptIds.Add(receiptId.ToString())
                Next
            End If
            ' With no id left the list becomes IN (NULL), which is never true in SQL, so the call
            ' returns an empty list rather than every receipt sum of the patient.
            If receiptIds.Count = 0 Then receiptIds.Add("NULL")
            ' The ids are mapped to their sum through division_receipt, and the result is compared
            ' with "=". So all ids passed in must belong to a single division_receipt_sum_id for
            ' the comparison to have one value.
            whereSQL.Append(" AND division_receipt_sum_id = (select distinct division_receipt_sum_id from division_receipt where division_receipt_id in (" & String.Join(",", receiptIds) & "))")
            ' As in GetByPatientInsurance, False keeps only Default rows and True keeps only Claim
            ' or ReClaim rows.
            If Not blnFaultKbn Then
                ' Default is the only fault_kbn value kept when blnFaultKbn is False; Claim and
                ' ReClaim rows are excluded.
                whereSQL.Append(String.Format(" AND fault_kbn = {0}", FENDAZA.Common.Utility.ToSqlValue(EnumsReceipt.FaultKbn.Default)))
            Else
                ' The grouping parentheses are needed here for the same reason as in
                ' GetByPatientInsurance, so the OR does not escape the patient and receipt
                ' filters.
                whereSQL.Append(String.Format(" AND (fault_kbn = {0}", FENDAZA.Common.Utility.ToSqlValue(EnumsReceipt.FaultKbn.Claim)))
                ' This fragment closes the parenthesis opened on the line above, so the two
                ' Appends must stay together.
                whereSQL.Append(String.Format(" OR fault_kbn = {0})", FENDAZA.Common.Utility.ToSqlValue(EnumsReceipt.FaultKbn.ReClaim)))
            End If
            ' The result is an empty list when nothing matches, including when no receipt id could
            ' be parsed.
            Return GetByWhere(whereSQL.ToString())
        End Function
#End Region

    End Class
End Namespace
