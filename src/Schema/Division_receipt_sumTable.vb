Imports System
Imports System.Data
Imports System.ComponentModel
Imports System.Collections

Namespace Schema
    ''' <summary>
    ''' Typed table of per-patient, per-visit billing totals with 99 columns, all built in
    ''' InitClass. Rows the table creates itself come out as Division_receipt_sumRow through
    ''' NewRowFromBuilder, which is what lets the indexer and the Add/Find members cast without
    ''' checks. DebuggerStepThrough makes the debugger step over these members.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Division_receipt_sumTable
        Inherits DataTable
        Implements IEnumerable
        ''' <summary>
        ''' One field per column. InitClass fills them for a new table, and InitVars fills them
        ''' again by name after Clone. Every field here must have a matching name in both of those
        ''' methods.
        ''' </summary>
        Private m_Division_receipt_sum_idColumn As DataColumn
        ''' <summary>
        ''' With the id field above it, this field and the next two back the first four columns
        ''' InitClass adds. Those four are the only required columns at the head of the list. The
        ''' fields are declared in the same order as the Add calls, so ordinals 0 to 3 belong to the
        ''' id, Patient_id, Examination_date and Treatment_user_id.
        ''' </summary>
        Private m_Patient_idColumn As DataColumn
        Private m_Examination_dateColumn As DataColumn
        Private m_Treatment_user_idColumn As DataColumn
        ''' <summary>
        ''' Medical_seq is the first column that InitClass lets hold DBNull. Like the ids before it,
        ''' it is an Integer, and nothing in this table gives it a default or a range, so any Int32
        ''' value or DBNull is accepted.
        ''' </summary>
        Private m_Medical_seqColumn As DataColumn
        ''' <summary>
        ''' From here to Other_medicine_score the fields come in groups that share a prefix, each
        ''' with some mix of the unit, count, score and medicine_score suffixes. Firstvisit has
        ''' count and score but no unit. Secondvisit, Out_management, Overtime, Holiday and Midnight
        ''' each have unit, count and score.
        ''' </summary>
        Private m_Firstvisit_countColumn As DataColumn
        Private m_Firstvisit_scoreColumn As DataColumn
        Private m_Secondvisit_unitColumn As DataColumn
        Private m_Secondvisit_countColumn As DataColumn
        Private m_Secondvisit_scoreColumn As DataColumn
        Private m_Out_management_unitColumn As DataColumn
        Private m_Out_management_countColumn As DataColumn
        Private m_Out_management_scoreColumn As DataColumn
        Private m_Overtime_unitColumn As DataColumn
        Private m_Overtime_countColumn As DataColumn
        Private m_Overtime_scoreColumn As DataColumn
        Private m_Holiday_unitColumn As DataColumn
        Private m_Holiday_countColumn As DataColumn
        Private m_Holiday_scoreColumn As DataColumn
        Private m_Midnight_unitColumn As DataColumn
        Private m_Midnight_countColumn As DataColumn
        Private m_Midnight_scoreColumn As DataColumn
        ''' <summary>
        ''' Medical_management has a score column only. The table keeps no rule that ties a score to
        ''' its count or unit, so a row can hold a score while the matching count is DBNull.
        ''' </summary>
        Private m_Medical_management_scoreColumn As DataColumn
        Private m_House_call_countColumn As DataColumn
        Private m_House_call_scoreColumn As DataColumn
        Private m_Nocturnal_countColumn As DataColumn
        Private m_Nocturnal_scoreColumn As DataColumn
        Private m_Midnight_and_emergency_countColumn As DataColumn
        Private m_Midnight_and_emergency_scoreColumn As DataColumn
        Private m_Home_medical_countColumn As DataColumn
        Private m_Home_medical_scoreColumn As DataColumn
        Private m_Home_other_scoreColumn As DataColumn
        Private m_Home_medicine_scoreColumn As DataColumn
        ''' <summary>
        ''' The medicine and dispensing groups from here to Prescription_score mix the suffixes.
        ''' Internal_medicine, Potion and External_medicine have unit and score only.
        ''' Internal_dispensing, External_dispensing and Prescription have unit, count and score.
        ''' </summary>
        Private m_Internal_medicine_unitColumn As DataColumn
        Private m_Internal_medicine_scoreColumn As DataColumn
        Private m_Internal_dispensing_unitColumn As DataColumn
        Private m_Internal_dispensing_countColumn As DataColumn
        Private m_Internal_dispensing_scoreColumn As DataColumn
        Private m_Potion_unitColumn As DataColumn
        Private m_Potion_scoreColumn As DataColumn
        Private m_External_medicine_unitColumn As DataColumn
        Private m_External_medicine_scoreColumn As DataColumn
        Private m_External_dispensing_unitColumn As DataColumn
        Private m_External_dispensing_countColumn As DataColumn
        Private m_External_dispensing_scoreColumn As DataColumn
        Private m_Prescription_unitColumn As DataColumn
        Private m_Prescription_countColumn As DataColumn
        Private m_Prescription_scoreColumn As DataColumn
        Private m_Toxin_countColumn As DataColumn
        Private m_Toxin_scoreColumn As DataColumn
        Private m_Basic_dispensing_scoreColumn As DataColumn
        Private m_Sc_im_countColumn As DataColumn
        Private m_Sc_im_scoreColumn As DataColumn
        Private m_Iv_countColumn As DataColumn
        Private m_Iv_scoreColumn As DataColumn
        Private m_Injection_other_countColumn As DataColumn
        Private m_Injection_other_scoreColumn As DataColumn
        ''' <summary>
        ''' Six groups, from Treatment to Image_examination, each have count, score and
        ''' medicine_score fields. The Rehabilitation, Mental and Radiation groups that follow have
        ''' score and medicine_score but no count.
        ''' </summary>
        Private m_Treatment_countColumn As DataColumn
        Private m_Treatment_scoreColumn As DataColumn
        Private m_Treatment_medicine_scoreColumn As DataColumn
        Private m_Operation_countColumn As DataColumn
        Private m_Operation_scoreColumn As DataColumn
        Private m_Operation_medicine_scoreColumn As DataColumn
        Private m_Anesthesia_countColumn As DataColumn
        Private m_Anesthesia_scoreColumn As DataColumn
        Private m_Anesthesia_medicine_scoreColumn As DataColumn
        Private m_Inspection_countColumn As DataColumn
        Private m_Inspection_scoreColumn As DataColumn
        Private m_Inspection_medicine_scoreColumn As DataColumn
        Private m_Pathology_countColumn As DataColumn
        Private m_Pathology_scoreColumn As DataColumn
        Private m_Pathology_medicine_scoreColumn As DataColumn
        Private m_Image_examination_countColumn As DataColumn
        Private m_Image_examination_scoreColumn As DataColumn
        Private m_Image_examination_medicine_scoreColumn As DataColumn
        Private m_Rehabilitation_scoreColumn As DataColumn
        Private m_Rehabilitation_medicine_scoreColumn As DataColumn
        Private m_Mental_scoreColumn As DataColumn
        Private m_Mental_medicine_scoreColumn As DataColumn
        Private m_Radiation_scoreColumn As DataColumn
        Private m_Radiation_medicine_scoreColumn As DataColumn
        ''' <summary>
        ''' Prescription_note is a count and score pair, and Other is a score and medicine_score
        ''' pair. They are the last Integer part columns before Total_score.
        ''' </summary>
        Private m_Prescription_note_countColumn As DataColumn
        Private m_Prescription_note_scoreColumn As DataColumn
        Private m_Other_scoreColumn As DataColumn
        Private m_Other_medicine_scoreColumn As DataColumn
        ''' <summary>
        ''' Total_score is the only Decimal column; every other numeric column here is Integer.
        ''' InitClass gives it no expression, so it is not computed from the part scores. Its value
        ''' is whatever the caller stores, and nothing here keeps it equal to their sum.
        ''' </summary>
        Private m_Total_scoreColumn As DataColumn
        ''' <summary>
        ''' Fault_kbn, Nissu_count_flg and Data_state are the three enum-typed columns. Their fields
        ''' are declared as plain DataColumn like the rest, so the enum type shows only in
        ''' DataColumn.DataType.
        ''' </summary>
        Private m_Fault_kbnColumn As DataColumn
        Private m_Fault_examination_monthColumn As DataColumn
        Private m_RemarksColumn As DataColumn
        Private m_Doctor_idColumn As DataColumn
        Private m_Insurance_combi_idColumn As DataColumn
        Private m_Time_kbnColumn As DataColumn
        Private m_Nissu_count_flgColumn As DataColumn
        Private m_Base_idColumn As DataColumn
        ''' <summary>
        ''' The last five fields back the columns that InitClass marks required again after the long
        ''' nullable run: two dates, two user ids and Data_state.
        ''' </summary>
        Private m_Create_dateColumn As DataColumn
        Private m_Create_user_idColumn As DataColumn
        Private m_Update_dateColumn As DataColumn
        Private m_Update_user_idColumn As DataColumn
        Private m_Data_stateColumn As DataColumn

        ''' <summary>
        ''' Builds the complete column set. CreateInstance uses this constructor, so Clone and Copy
        ''' also start from it.
        ''' </summary>
        Friend Sub New()
            ' The base constructor sets TableName to this string, so a DataSet that holds the
            ' table finds it under Division_receipt_sumTable. The column collection is still empty
            ' at this point.
            MyBase.New("Division_receipt_sumTable")
            ' InitClass has to run after the base constructor because it adds to MyBase.Columns.
            ' Until it returns, every column field is Nothing, so no member that reads those
            ' fields may run earlier.
            InitClass()
        End Sub

        ''' <summary>
        ''' Takes its settings from an existing table. The table must belong to a DataSet, because
        ''' table.DataSet is read without a check. This constructor copies settings only and does
        ''' not build any columns.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            ' Only the name passes through the base constructor. Unlike the parameterless
            ' constructor, this one calls neither InitClass nor InitVars, so every column accessor
            ' returns Nothing until one of them runs.
            MyBase.New(table.TableName)
            ' Each setting is copied only when it differs from the DataSet's own value. A value
            ' left unset keeps following the DataSet, so a later change there still reaches this
            ' table.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                CaseSensitive = table.CaseSensitive
            End If
            ' Cultures are compared by their string name. Two equal cultures held as different
            ' objects therefore count as the same.
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Locale = table.Locale
            End If
            If table.Namespace <> table.DataSet.Namespace Then
                ' Namespace is in brackets because it is a Visual Basic keyword. Without them the
                ' line would not compile as a property assignment.
                [Namespace] = table.Namespace
            End If
            ' Unlike the three settings above, these are copied every time, whatever the DataSet
            ' holds.
            Prefix = table.Prefix
            ' MinimumCapacity only sizes the initial row storage. Copying it has no effect on
            ' which rows or columns this table holds.
            MinimumCapacity = table.MinimumCapacity
            ' DisplayExpression is copied as the raw expression string. It names columns of the
            ' source table, and this constructor adds none of them.
            DisplayExpression = table.DisplayExpression
        End Sub

        ''' <summary>
        ''' Hidden from designers and property grids. The count includes rows marked Deleted until
        ''' AcceptChanges runs, so it can be higher than the number of live rows.
        ''' </summary>
        <Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                ' Rows.Count is read on each call, so the value follows Add and Remove at once. A
                ' detached row from NewDivision_receipt_sumRow is not counted until it is added.
                Return Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Valid indexes run from 0 to Count - 1; any other index throws. A row returned here may
        ''' be in the Deleted state, and reading its fields then throws.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As Division_receipt_sumRow
            Get
                ' CType throws InvalidCastException only for a row whose class is not
                ' Division_receipt_sumRow. Rows that this table builds pass through
                ' NewRowFromBuilder, so they match.
                Return CType(Rows(index), Division_receipt_sumRow)
            End Get
        End Property

        ''' <summary>
        ''' The column accessors are Friend, so only code in this assembly can reach the DataColumn
        ''' objects. Each one returns Nothing until InitClass or InitVars has run.
        ''' </summary>
        Friend ReadOnly Property Division_receipt_sum_idColumn() As DataColumn
            Get
                ' FindByPrimaryKey takes one Integer, which matches this column's Integer type.
                ' Rows.Find only accepts that single argument when the PrimaryKey holds exactly
                ' this one column.
                Return m_Division_receipt_sum_idColumn
            End Get
        End Property

        Friend ReadOnly Property Patient_idColumn() As DataColumn
            Get
                ' Accessors return the DataColumn object itself, not a value. Passing it to a
                ' row's indexer, as in row(table.Patient_idColumn), skips the name lookup that
                ' row("Patient_id") makes on every call.
                Return m_Patient_idColumn
            End Get
        End Property

        Friend ReadOnly Property Examination_dateColumn() As DataColumn
            Get
                ' Examination_date holds a Date, and its column has no DefaultValue. A new row
                ' read through this accessor before a value is set therefore shows DBNull, even
                ' though DBNull is refused when the row is added.
                Return m_Examination_dateColumn
            End Get
        End Property

        Friend ReadOnly Property Treatment_user_idColumn() As DataColumn
            Get
                Return m_Treatment_user_idColumn
            End Get
        End Property

        Friend ReadOnly Property Medical_seqColumn() As DataColumn
            Get
                Return m_Medical_seqColumn
            End Get
        End Property

        ''' <summary>
        ''' For the nullable count and score columns, row(column) returns DBNull.Value, not 0, when
        ''' nothing is stored. Test with row.IsNull(column) before converting, because
        ''' CInt(DBNull.Value) throws InvalidCastException.
        ''' </summary>
        Friend ReadOnly Property Firstvisit_countColumn() As DataColumn
            Get
                Return m_Firstvisit_countColumn
            End Get
        End Property

        Friend ReadOnly Property Firstvisit_scoreColumn() As DataColumn
            Get
                Return m_Firstvisit_scoreColumn
            End Get
        End Property

        Friend ReadOnly Property Secondvisit_unitColumn() As DataColumn
            Get
                Return m_Secondvisit_unitColumn
            End Get
        End Property

        Friend ReadOnly Property Secondvisit_countColumn() As DataColumn
            Get
                Return m_Secondvisit_countColumn
            End Get
        End Property

        Friend ReadOnly Property Secondvisit_scoreColumn() As DataColumn
            Get
                Return m_Secondvisit_scoreColumn
            End Get
        End Property

        Friend ReadOnly Property Out_management_unitColumn() As DataColumn
            Get
                Return m_Out_management_unitColumn
            End Get
        End Property

        Friend ReadOnly Property Out_management_countColumn() As DataColumn
            Get
                Return m_Out_management_countColumn
            End Get
        End Property

        Friend ReadOnly Property Out_management_scoreColumn() As DataColumn
            Get
                Return m_Out_management_scoreColumn
            End Get
        End Property

        Friend ReadOnly Property Overtime_unitColumn() As DataColumn
            Get
                Return m_Overtime_unitColumn
            End Get
        End Property

        Friend ReadOnly Property Overtime_countColumn() As DataColumn
            Get
                Return m_Overtime_countColumn
            End Get
        End Property

        Friend ReadOnly Property Overtime_scoreColumn() As DataColumn
            Get
                Return m_Overtime_scoreColumn
            End Get
        End Property

        Friend ReadOnly Property Holiday_unitColumn() As DataColumn
            Get
                Return m_Holiday_unitColumn
            End Get
        End Property

        Friend ReadOnly Property Holiday_countColumn() As DataColumn
            Get
                Return m_Holiday_countColumn
            End Get
        End Property

        Friend ReadOnly Property Holiday_scoreColumn() As DataColumn
            Get
                Return m_Holiday_scoreColumn
            End Get
        End Property

        Friend ReadOnly Property Midnight_unitColumn() As DataColumn
            Get
                Return m_Midnight_unitColumn
            End Get
        End Property

        Friend ReadOnly Property Midnight_countColumn() As DataColumn
            Get
                Return m_Midnight_countColumn
            End Get
        End Property

        Friend ReadOnly Property Midnight_scoreColumn() As DataColumn
            Get
                Return m_Midnight_scoreColumn
            End Get
        End Property

        Friend ReadOnly Property Medical_management_scoreColumn() As DataColumn
            Get
                Return m_Medical_management_scoreColumn
            End Get
        End Property

        Friend ReadOnly Property House_call_countColumn() As DataColumn
            Get
                Return m_House_call_countColumn
            End Get
        End Property

        Friend ReadOnly Property House_call_scoreColumn() As DataColumn
            Get
                Return m_House_call_scoreColumn
            End Get
        End Property

        Friend ReadOnly Property Nocturnal_countColumn() As DataColumn
            Get
                Return m_Nocturnal_countColumn
            End Get
        End Property

        Friend ReadOnly Property Nocturnal_scoreColumn() As DataColumn
            Get
                Return m_Nocturnal_scoreColumn
            End Get
        End Property

        Friend ReadOnly Property Midnight_and_emergency_countColumn() As DataColumn
            Get
                Return m_Midnight_and_emergency_countColumn
            End Get
        End Property

        Friend ReadOnly Property Midnight_and_emergency_scoreColumn() As DataColumn
            Get
                Return m_Midnight_and_emergency_scoreColumn
            End Get
        End Property

        Friend ReadOnly Property Home_medical_countColumn() As DataColumn
            Get
                Return m_Home_medical_countColumn
            End Get
        End Property

        Friend ReadOnly Property Home_medical_scoreColumn() As DataColumn
            Get
                Return m_Home_medical_scoreColumn
            End Get
        End Property

        Friend ReadOnly Property Home_other_scoreColumn() As DataColumn
            Get
                Return m_Home_other_scoreColumn
            End Get
        End Property

        Friend ReadOnly Property Home_medicine_scoreColumn() As DataColumn
            Get
                Return m_Home_medicine_scoreColumn
            End Get
        End Property

        Friend ReadOnly Property Internal_medicine_unitColumn() As DataColumn
            Get
                Return m_Internal_medicine_unitColumn
            End Get
        End Property

        Friend ReadOnly Property Internal_medicine_scoreColumn() As DataColumn
            Get
                Return m_Internal_medicine_scoreColumn
            End Get
        End Property

        Friend ReadOnly Property Internal_dispensing_unitColumn() As DataColumn
            Get
                Return m_Internal_dispensing_unitColumn
            End Get
        End Property

        Friend ReadOnly Property Internal_dispensing_countColumn() As DataColumn
            Get
                Return m_Internal_dispensing_countColumn
            End Get
        End Property

        Friend ReadOnly Property Internal_dispensing_scoreColumn() As DataColumn
            Get
                Return m_Internal_dispensing_scoreColumn
            End Get
        End Property

        Friend ReadOnly Property Potion_unitColumn() As DataColumn
            Get
                Return m_Potion_unitColumn
            End Get
        End Property

        Friend ReadOnly Property Potion_scoreColumn() As DataColumn
            Get
                Return m_Potion_scoreColumn
            End Get
        End Property

        Friend ReadOnly Property External_medicine_unitColumn() As DataColumn
            Get
                Return m_External_medicine_unitColumn
            End Get
        End Property

        Friend ReadOnly Property External_medicine_scoreColumn() As DataColumn
            Get
                Return m_External_medicine_scoreColumn
            End Get
        End Property

        Friend ReadOnly Property External_dispensing_unitColumn() As DataColumn
            Get
                Return m_External_dispensing_unitColumn
            End Get
        End Property

        Friend ReadOnly Property External_dispensing_countColumn() As DataColumn
            Get
                Return m_External_dispensing_countColumn
            End Get
        End Property

        Friend ReadOnly Property External_dispensing_scoreColumn() As DataColumn
            Get
                Return m_External_dispensing_scoreColumn
            End Get
        End Property

        Friend ReadOnly Property Prescription_unitColumn() As DataColumn
            Get
                Return m_Prescription_unitColumn
            End Get
        End Property

        Friend ReadOnly Property Prescription_countColumn() As DataColumn
            Get
                Return m_Prescription_countColumn
            End Get
        End Property

        Friend ReadOnly Property Prescription_scoreColumn() As DataColumn
            Get
                Return m_Prescription_scoreColumn
            End Get
        End Property

        Friend ReadOnly Property Toxin_countColumn() As DataColumn
            Get
                Return m_Toxin_countColumn
            End Get
        End Property

        Friend ReadOnly Property Toxin_scoreColumn() As DataColumn
            Get
                Return m_Toxin_scoreColumn
            End Get
        End Property

        Friend ReadOnly Property Basic_dispensing_scoreColumn() As DataColumn
            Get
                Return m_Basic_dispensing_scoreColumn
            End Get
        End Property

        Friend ReadOnly Property Sc_im_countColumn() As DataColumn
            Get
                Return m_Sc_im_countColumn
            End Get
        End Property

        Friend ReadOnly Property Sc_im_scoreColumn() As DataColumn
            Get
                Return m_Sc_im_scoreColumn
            End Get
        End Property

        Friend ReadOnly Property Iv_countColumn() As DataColumn
            Get
                Return m_Iv_countColumn
            End Get
        End Property

        Friend ReadOnly Property Iv_scoreColumn() As DataColumn
            Get
                Return m_Iv_scoreColumn
            End Get
        End Property

        Friend ReadOnly Property Injection_other_countColumn() As DataColumn
            Get
                Return m_Injection_other_countColumn
            End Get
        End Property

        Friend ReadOnly Property Injection_other_scoreColumn() As DataColumn
            Get
                Return m_Injection_other_scoreColumn
            End Get
        End Property

        Friend ReadOnly Property Treatment_countColumn() As DataColumn
            Get
                Return m_Treatment_countColumn
            End Get
        End Property

        Friend ReadOnly Property Treatment_scoreColumn() As DataColumn
            Get
                Return m_Treatment_scoreColumn
            End Get
        End Property

        Friend ReadOnly Property Treatment_medicine_scoreColumn() As DataColumn
            Get
                Return m_Treatment_medicine_scoreColumn
            End Get
        End Property

        Friend ReadOnly Property Operation_countColumn() As DataColumn
            Get
                Return m_Operation_countColumn
            End Get
        End Property

        Friend ReadOnly Property Operation_scoreColumn() As DataColumn
            Get
                Return m_Operation_scoreColumn
            End Get
        End Property

        Friend ReadOnly Property Operation_medicine_scoreColumn() As DataColumn
            Get
                Return m_Operation_medicine_scoreColumn
            End Get
        End Property

        Friend ReadOnly Property Anesthesia_countColumn() As DataColumn
            Get
                Return m_Anesthesia_countColumn
            End Get
        End Property

        Friend ReadOnly Property Anesthesia_scoreColumn() As DataColumn
            Get
                Return m_Anesthesia_scoreColumn
            End Get
        End Property

        Friend ReadOnly Property Anesthesia_medicine_scoreColumn() As DataColumn
            Get
                Return m_Anesthesia_medicine_scoreColumn
            End Get
        End Property

        Friend ReadOnly Property Inspection_countColumn() As DataColumn
            Get
                Return m_Inspection_countColumn
            End Get
        End Property

        Friend ReadOnly Property Inspection_scoreColumn() As DataColumn
            Get
                Return m_Inspection_scoreColumn
            End Get
        End Property

        Friend ReadOnly Property Inspection_medicine_scoreColumn() As DataColumn
            Get
                Return m_Inspection_medicine_scoreColumn
            End Get
        End Property

        Friend ReadOnly Property Pathology_countColumn() As DataColumn
            Get
                Return m_Pathology_countColumn
            End Get
        End Property

        Friend ReadOnly Property Pathology_scoreColumn() As DataColumn
            Get
                Return m_Pathology_scoreColumn
            End Get
        End Property

        Friend ReadOnly Property Pathology_medicine_scoreColumn() As DataColumn
            Get
                Return m_Pathology_medicine_scoreColumn
            End Get
        End Property

        Friend ReadOnly Property Image_examination_countColumn() As DataColumn
            Get
                Return m_Image_examination_countColumn
            End Get
        End Property

        Friend ReadOnly Property Image_examination_scoreColumn() As DataColumn
            Get
                Return m_Image_examination_scoreColumn
            End Get
        End Property

        Friend ReadOnly Property Image_examination_medicine_scoreColumn() As DataColumn
            Get
                Return m_Image_examination_medicine_scoreColumn
            End Get
        End Property

        Friend ReadOnly Property Rehabilitation_scoreColumn() As DataColumn
            Get
                Return m_Rehabilitation_scoreColumn
            End Get
        End Property

        Friend ReadOnly Property Rehabilitation_medicine_scoreColumn() As DataColumn
            Get
                Return m_Rehabilitation_medicine_scoreColumn
            End Get
        End Property

        Friend ReadOnly Property Mental_scoreColumn() As DataColumn
            Get
                Return m_Mental_scoreColumn
            End Get
        End Property

        Friend ReadOnly Property Mental_medicine_scoreColumn() As DataColumn
            Get
                Return m_Mental_medicine_scoreColumn
            End Get
        End Property

        Friend ReadOnly Property Radiation_scoreColumn() As DataColumn
            Get
                Return m_Radiation_scoreColumn
            End Get
        End Property

        Friend ReadOnly Property Radiation_medicine_scoreColumn() As DataColumn
            Get
                Return m_Radiation_medicine_scoreColumn
            End Get
        End Property

        Friend ReadOnly Property Prescription_note_countColumn() As DataColumn
            Get
                Return m_Prescription_note_countColumn
            End Get
        End Property

        Friend ReadOnly Property Prescription_note_scoreColumn() As DataColumn
            Get
                Return m_Prescription_note_scoreColumn
            End Get
        End Property

        Friend ReadOnly Property Other_scoreColumn() As DataColumn
            Get
                Return m_Other_scoreColumn
            End Get
        End Property

        Friend ReadOnly Property Other_medicine_scoreColumn() As DataColumn
            Get
                Return m_Other_medicine_scoreColumn
            End Get
        End Property

        ''' <summary>
        ''' Values read through this column come back boxed as Decimal. With 120 stored,
        ''' CInt(row(table.Total_scoreColumn)) gives 120, but
        ''' DirectCast(row(table.Total_scoreColumn), Integer) throws because the box holds a
        ''' Decimal, not an Integer.
        ''' </summary>
        Friend ReadOnly Property Total_scoreColumn() As DataColumn
            Get
                Return m_Total_scoreColumn
            End Get
        End Property

        ''' <summary>
        ''' Values read through this column come back boxed as the FaultKbn enum type, so DirectCast
        ''' to that enum works on a stored value. An empty field returns DBNull.Value instead.
        ''' </summary>
        Friend ReadOnly Property Fault_kbnColumn() As DataColumn
            Get
                Return m_Fault_kbnColumn
            End Get
        End Property

        Friend ReadOnly Property Fault_examination_monthColumn() As DataColumn
            Get
                Return m_Fault_examination_monthColumn
            End Get
        End Property

        Friend ReadOnly Property RemarksColumn() As DataColumn
            Get
                Return m_RemarksColumn
            End Get
        End Property

        Friend ReadOnly Property Doctor_idColumn() As DataColumn
            Get
                Return m_Doctor_idColumn
            End Get
        End Property

        Friend ReadOnly Property Insurance_combi_idColumn() As DataColumn
            Get
                Return m_Insurance_combi_idColumn
            End Get
        End Property

        Friend ReadOnly Property Time_kbnColumn() As DataColumn
            Get
                Return m_Time_kbnColumn
            End Get
        End Property

        ''' <summary>
        ''' Like Fault_kbn, values here come back boxed as an enum, NissuCountflg. Reading them with
        ''' DirectCast to Integer would throw, because the box holds the enum type.
        ''' </summary>
        Friend ReadOnly Property Nissu_count_flgColumn() As DataColumn
            Get
                Return m_Nissu_count_flgColumn
            End Get
        End Property

        Friend ReadOnly Property Base_idColumn() As DataColumn
            Get
                Return m_Base_idColumn
            End Get
        End Property

        ''' <summary>
        ''' The four audit accessors and Data_stateColumn give the columns that must be set before a
        ''' row is added. Filling them through these DataColumn objects avoids a misspelled name
        ''' string at each call site.
        ''' </summary>
        Friend ReadOnly Property Create_dateColumn() As DataColumn
            Get
                Return m_Create_dateColumn
            End Get
        End Property

        Friend ReadOnly Property Create_user_idColumn() As DataColumn
            Get
                Return m_Create_user_idColumn
            End Get
        End Property

        Friend ReadOnly Property Update_dateColumn() As DataColumn
            Get
                Return m_Update_dateColumn
            End Get
        End Property

        Friend ReadOnly Property Update_user_idColumn() As DataColumn
            Get
                Return m_Update_user_idColumn
            End Get
        End Property

        ''' <summary>
        ''' Data_state values come back boxed as the DataState enum. Because the column is required,
        ''' a row that reaches the table always holds a value here, never DBNull.
        ''' </summary>
        Friend ReadOnly Property Data_stateColumn() As DataColumn
            Get
                Return m_Data_stateColumn
            End Get
        End Property

        ''' <summary>
        ''' The row must come from this table's NewDivision_receipt_sumRow or NewRow and must not be
        ''' attached yet. A row that already belongs to a table makes Rows.Add throw. The not-null
        ''' columns must hold values before this call.
        ''' </summary>
        Public Sub AddDivision_receipt_sumRow(ByVal row As Division_receipt_sumRow)
            ' Rows.Add raises RowChanging and RowChanged with DataRowAction.Add and sets RowState
            ' to Added. From then on the row shows in Count, the indexer and the enumerator, and
            ' AcceptChanges later turns its state into Unchanged.
            Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Rows.Find only works when the table's PrimaryKey is set. Without one it throws
        ''' MissingPrimaryKeyException. When a key is set, a missing id returns Nothing, so callers
        ''' must check the result.
        ''' </summary>
        Public Function FindByPrimaryKey(ByVal division_receipt_sum_id As Integer) As Division_receipt_sumRow
            ' Rows.Find expects one value per PrimaryKey column, in key order. The one-element
            ' array fits a single-column key, with the Integer boxed into it; a key of two columns
            ' makes the call throw ArgumentException. A Nothing result passes through CType
            ' unchanged, as Nothing.
            Return CType(Rows.Find(New Object() {division_receipt_sum_id}), Division_receipt_sumRow)
        End Function

        ''' <summary>
        ''' Lets For Each run over the table directly. Items arrive as Object and need a cast to
        ''' Division_receipt_sumRow. Rows marked Deleted are included until AcceptChanges runs.
        ''' </summary>
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            ' The enumerator walks the same rows in the same order as the indexer does from 0 to
            ' Count - 1. A For Each loop and an index loop therefore see identical rows.
            Return Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' Copies the schema only; no rows are copied.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            ' MyBase.Clone builds the new table through CreateInstance, which is why this cast to
            ' the typed table holds.
            Dim cln As Division_receipt_sumTable = CType(MyBase.Clone, Division_receipt_sumTable)
            ' The clone's columns are looked up again by name so the column fields point at
            ' columns the clone actually holds.
            cln.InitVars()
            ' The returned clone holds no rows and belongs to no DataSet. Its TableName and column
            ' set come from this table.
            Return cln
        End Function

        ''' <summary>
        ''' Without this override, Clone and Copy would create a plain DataTable, and the cast in
        ''' Clone would fail.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            ' The new instance runs the parameterless constructor, so InitClass fills it with the
            ' 99 columns. MyBase.Clone then uses this instance as the target for the copied
            ' schema.
            Return New Division_receipt_sumTable
        End Function

        ''' <summary>
        ''' Rebinds every column field by name. The indexer returns Nothing for a name it cannot
        ''' find instead of throwing. A column renamed in InitClass but not here would leave its
        ''' field as Nothing and only fail later, at the point of use.
        ''' </summary>
        Friend Sub InitVars()
            ' Given a string, MyBase.Columns looks the column up by ColumnName, and the lookup is
            ' not case-sensitive. Each field's binding therefore depends only on the names the
            ' table holds, not on column ordinals.
            m_Division_receipt_sum_idColumn = MyBase.Columns("Division_receipt_sum_id")
            m_Patient_idColumn = MyBase.Columns("Patient_id")
            m_Examination_dateColumn = MyBase.Columns("Examination_date")
            m_Treatment_user_idColumn = MyBase.Columns("Treatment_user_id")
            m_Medical_seqColumn = MyBase.Columns("Medical_seq")
            m_Firstvisit_countColumn = MyBase.Columns("Firstvisit_count")
            m_Firstvisit_scoreColumn = MyBase.Columns("Firstvisit_score")
            m_Secondvisit_unitColumn = MyBase.Columns("Secondvisit_unit")
            m_Secondvisit_countColumn = MyBase.Columns("Secondvisit_count")
            m_Secondvisit_scoreColumn = MyBase.Columns("Secondvisit_score")
            m_Out_management_unitColumn = MyBase.Columns("Out_management_unit")
            m_Out_management_countColumn = MyBase.Columns("Out_management_count")
            m_Out_management_scoreColumn = MyBase.Columns("Out_management_score")
            m_Overtime_unitColumn = MyBase.Columns("Overtime_unit")
            m_Overtime_countColumn = MyBase.Columns("Overtime_count")
            m_Overtime_scoreColumn = MyBase.Columns("Overtime_score")
            m_Holiday_unitColumn = MyBase.Columns("Holiday_unit")
            m_Holiday_countColumn = MyBase.Columns("Holiday_count")
            m_Holiday_scoreColumn = MyBase.Columns("Holiday_score")
            m_Midnight_unitColumn = MyBase.Columns("Midnight_unit")
            m_Midnight_countColumn = MyBase.Columns("Midnight_count")
            m_Midnight_scoreColumn = MyBase.Columns("Midnight_score")
            m_Medical_management_scoreColumn = MyBase.Columns("Medical_management_score")
            m_House_call_countColumn = MyBase.Columns("House_call_count")
            m_House_call_scoreColumn = MyBase.Columns("House_call_score")
            m_Nocturnal_countColumn = MyBase.Columns("Nocturnal_count")
            m_Nocturnal_scoreColumn = MyBase.Columns("Nocturnal_score")
            m_Midnight_and_emergency_countColumn = MyBase.Columns("Midnight_and_emergency_count")
            m_Midnight_and_emergency_scoreColumn = MyBase.Columns("Midnight_and_emergency_score")
            m_Home_medical_countColumn = MyBase.Columns("Home_medical_count")
            m_Home_medical_scoreColumn = MyBase.Columns("Home_medical_score")
            m_Home_other_scoreColumn = MyBase.Columns("Home_other_score")
            m_Home_medicine_scoreColumn = MyBase.Columns("Home_medicine_score")
            m_Internal_medicine_unitColumn = MyBase.Columns("Internal_medicine_unit")
            m_Internal_medicine_scoreColumn = MyBase.Columns("Internal_medicine_score")
            m_Internal_dispensing_unitColumn = MyBase.Columns("Internal_dispensing_unit")
            m_Internal_dispensing_countColumn = MyBase.Columns("Internal_dispensing_count")
            m_Internal_dispensing_scoreColumn = MyBase.Columns("Internal_dispensing_score")
            m_Potion_unitColumn = MyBase.Columns("Potion_unit")
            m_Potion_scoreColumn = MyBase.Columns("Potion_score")
            m_External_medicine_unitColumn = MyBase.Columns("External_medicine_unit")
            m_External_medicine_scoreColumn = MyBase.Columns("External_medicine_score")
            m_External_dispensing_unitColumn = MyBase.Columns("External_dispensing_unit")
            m_External_dispensing_countColumn = MyBase.Columns("External_dispensing_count")
            m_External_dispensing_scoreColumn = MyBase.Columns("External_dispensing_score")
            m_Prescription_unitColumn = MyBase.Columns("Prescription_unit")
            m_Prescription_countColumn = MyBase.Columns("Prescription_count")
            m_Prescription_scoreColumn = MyBase.Columns("Prescription_score")
            m_Toxin_countColumn = MyBase.Columns("Toxin_count")
            m_Toxin_scoreColumn = MyBase.Columns("Toxin_score")
            m_Basic_dispensing_scoreColumn = MyBase.Columns("Basic_dispensing_score")
            m_Sc_im_countColumn = MyBase.Columns("Sc_im_count")
            m_Sc_im_scoreColumn = MyBase.Columns("Sc_im_score")
            m_Iv_countColumn = MyBase.Columns("Iv_count")
            m_Iv_scoreColumn = MyBase.Columns("Iv_score")
            m_Injection_other_countColumn = MyBase.Columns("Injection_other_count")
            m_Injection_other_scoreColumn = MyBase.Columns("Injection_other_score")
            m_Treatment_countColumn = MyBase.Columns("Treatment_count")
            m_Treatment_scoreColumn = MyBase.Columns("Treatment_score")
            m_Treatment_medicine_scoreColumn = MyBase.Columns("Treatment_medicine_score")
            m_Operation_countColumn = MyBase.Columns("Operation_count")
            m_Operation_scoreColumn = MyBase.Columns("Operation_score")
            m_Operation_medicine_scoreColumn = MyBase.Columns("Operation_medicine_score")
            m_Anesthesia_countColumn = MyBase.Columns("Anesthesia_count")
            m_Anesthesia_scoreColumn = MyBase.Columns("Anesthesia_score")
            m_Anesthesia_medicine_scoreColumn = MyBase.Columns("Anesthesia_medicine_score")
            m_Inspection_countColumn = MyBase.Columns("Inspection_count")
            m_Inspection_scoreColumn = MyBase.Columns("Inspection_score")
            m_Inspection_medicine_scoreColumn = MyBase.Columns("Inspection_medicine_score")
            m_Pathology_countColumn = MyBase.Columns("Pathology_count")
            m_Pathology_scoreColumn = MyBase.Columns("Pathology_score")
            m_Pathology_medicine_scoreColumn = MyBase.Columns("Pathology_medicine_score")
            m_Image_examination_countColumn = MyBase.Columns("Image_examination_count")
            m_Image_examination_scoreColumn = MyBase.Columns("Image_examination_score")
            m_Image_examination_medicine_scoreColumn = MyBase.Columns("Image_examination_medicine_score")
            m_Rehabilitation_scoreColumn = MyBase.Columns("Rehabilitation_score")
            m_Rehabilitation_medicine_scoreColumn = MyBase.Columns("Rehabilitation_medicine_score")
            m_Mental_scoreColumn = MyBase.Columns("Mental_score")
            m_Mental_medicine_scoreColumn = MyBase.Columns("Mental_medicine_score")
            m_Radiation_scoreColumn = MyBase.Columns("Radiation_score")
            m_Radiation_medicine_scoreColumn = MyBase.Columns("Radiation_medicine_score")
            m_Prescription_note_countColumn = MyBase.Columns("Prescription_note_count")
            m_Prescription_note_scoreColumn = MyBase.Columns("Prescription_note_score")
            m_Other_scoreColumn = MyBase.Columns("Other_score")
            m_Other_medicine_scoreColumn = MyBase.Columns("Other_medicine_score")
            ' Total_score, Fault_kbn and Nissu_count_flg get no special handling here. Each lookup
            ' returns the column with whatever DataType the table already carries, so the Decimal
            ' and enum types come from the source schema.
            m_Total_scoreColumn = MyBase.Columns("Total_score")
            m_Fault_kbnColumn = MyBase.Columns("Fault_kbn")
            m_Fault_examination_monthColumn = MyBase.Columns("Fault_examination_month")
            m_RemarksColumn = MyBase.Columns("Remarks")
            m_Doctor_idColumn = MyBase.Columns("Doctor_id")
            m_Insurance_combi_idColumn = MyBase.Columns("Insurance_combi_id")
            m_Time_kbnColumn = MyBase.Columns("Time_kbn")
            m_Nissu_count_flgColumn = MyBase.Columns("Nissu_count_flg")
            m_Base_idColumn = MyBase.Columns("Base_id")
            m_Create_dateColumn = MyBase.Columns("Create_date")
            m_Create_user_idColumn = MyBase.Columns("Create_user_id")
            m_Update_dateColumn = MyBase.Columns("Update_date")
            m_Update_user_idColumn = MyBase.Columns("Update_user_id")
            ' Data_state is the last of the 99 lookups. InitVars has no return value and no error
            ' path, so nothing reports a field that came back Nothing.
            m_Data_stateColumn = MyBase.Columns("Data_state")
        End Sub

        ''' <summary>
        ''' The order of the Add calls sets each column's ordinal. AddDivision_receipt_sumRow()
        ''' relies on Division_receipt_sum_id being first, because its ItemArray fills column 0
        ''' only.
        ''' </summary>
        Friend Sub InitClass()
            ' Required Integer id. This method sets no AutoIncrement, Unique or PrimaryKey on it.
            m_Division_receipt_sum_idColumn = New DataColumn("Division_receipt_sum_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
            ' Adding the column before setting AllowDBNull works here only because the table has
            ' no rows yet. Setting AllowDBNull to False on a column whose existing rows hold
            ' DBNull throws.
            MyBase.Columns.Add(m_Division_receipt_sum_idColumn)
            m_Division_receipt_sum_idColumn.AllowDBNull = False
            ' Caption would default to ColumnName anyway. The explicit copy keeps the two equal,
            ' so a grid that shows captions displays the raw column name.
            m_Division_receipt_sum_idColumn.Caption = "Division_receipt_sum_id"
            ' Patient_id, Examination_date and Treatment_user_id are required as well. With no
            ' default value set, a row left without them fails when it is added.
            m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
            ' Patient_id is a plain Integer, and this table defines no relation for it. Nothing
            ' here checks that the id refers to an existing row anywhere else.
            MyBase.Columns.Add(m_Patient_idColumn)
            m_Patient_idColumn.AllowDBNull = False
            m_Patient_idColumn.Caption = "Patient_id"
            ' Examination_date is stored as a Date, which also keeps the time of day. Two values
            ' on the same day but at different times are different values to Select and Find.
            m_Examination_dateColumn = New DataColumn("Examination_date", GetType(Date), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Examination_dateColumn)
            m_Examination_dateColumn.AllowDBNull = False
            m_Examination_dateColumn.Caption = "Examination_date"
            ' Treatment_user_id is required, while Doctor_id further down may be DBNull. A row
            ' must name a treating user even when it has no doctor.
            m_Treatment_user_idColumn = New DataColumn("Treatment_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Treatment_user_idColumn)
            m_Treatment_user_idColumn.AllowDBNull = False
            m_Treatment_user_idColumn.Caption = "Treatment_user_id"
            ' From here through Base_id every column allows DBNull. A null count or score is
            ' DBNull, which is a different value from 0.
            m_Medical_seqColumn = New DataColumn("Medical_seq", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Medical_seqColumn)
            ' AllowDBNull is already True by default on a new DataColumn. This line and the
            ' matching lines below only state it outright, and removing them would not change the
            ' column.
            m_Medical_seqColumn.AllowDBNull = True
            m_Medical_seqColumn.Caption = "Medical_seq"
            ' The count, score and unit columns are Integer and follow a fixed pattern. A category
            ' may have unit, count and score columns, or only some of them; for example
            ' Home_other_score has no count column.
            m_Firstvisit_countColumn = New DataColumn("Firstvisit_count", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Firstvisit_countColumn)
            m_Firstvisit_countColumn.AllowDBNull = True
            m_Firstvisit_countColumn.Caption = "Firstvisit_count"
            m_Firstvisit_scoreColumn = New DataColumn("Firstvisit_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Firstvisit_scoreColumn)
            m_Firstvisit_scoreColumn.AllowDBNull = True
            m_Firstvisit_scoreColumn.Caption = "Firstvisit_score"
            m_Secondvisit_unitColumn = New DataColumn("Secondvisit_unit", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Secondvisit_unitColumn)
            m_Secondvisit_unitColumn.AllowDBNull = True
            m_Secondvisit_unitColumn.Caption = "Secondvisit_unit"
            m_Secondvisit_countColumn = New DataColumn("Secondvisit_count", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Secondvisit_countColumn)
            m_Secondvisit_countColumn.AllowDBNull = True
            m_Secondvisit_countColumn.Caption = "Secondvisit_count"
            m_Secondvisit_scoreColumn = New DataColumn("Secondvisit_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Secondvisit_scoreColumn)
            m_Secondvisit_scoreColumn.AllowDBNull = True
            m_Secondvisit_scoreColumn.Caption = "Secondvisit_score"
            m_Out_management_unitColumn = New DataColumn("Out_management_unit", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Out_management_unitColumn)
            m_Out_management_unitColumn.AllowDBNull = True
            m_Out_management_unitColumn.Caption = "Out_management_unit"
            m_Out_management_countColumn = New DataColumn("Out_management_count", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Out_management_countColumn)
            m_Out_management_countColumn.AllowDBNull = True
            m_Out_management_countColumn.Caption = "Out_management_count"
            m_Out_management_scoreColumn = New DataColumn("Out_management_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Out_management_scoreColumn)
            m_Out_management_scoreColumn.AllowDBNull = True
            m_Out_management_scoreColumn.Caption = "Out_management_score"
            m_Overtime_unitColumn = New DataColumn("Overtime_unit", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Overtime_unitColumn)
            m_Overtime_unitColumn.AllowDBNull = True
            m_Overtime_unitColumn.Caption = "Overtime_unit"
            m_Overtime_countColumn = New DataColumn("Overtime_count", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Overtime_countColumn)
            m_Overtime_countColumn.AllowDBNull = True
            m_Overtime_countColumn.Caption = "Overtime_count"
            m_Overtime_scoreColumn = New DataColumn("Overtime_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Overtime_scoreColumn)
            m_Overtime_scoreColumn.AllowDBNull = True
            m_Overtime_scoreColumn.Caption = "Overtime_score"
            m_Holiday_unitColumn = New DataColumn("Holiday_unit", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Holiday_unitColumn)
            m_Holiday_unitColumn.AllowDBNull = True
            m_Holiday_unitColumn.Caption = "Holiday_unit"
            m_Holiday_countColumn = New DataColumn("Holiday_count", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Holiday_countColumn)
            m_Holiday_countColumn.AllowDBNull = True
            m_Holiday_countColumn.Caption = "Holiday_count"
            m_Holiday_scoreColumn = New DataColumn("Holiday_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Holiday_scoreColumn)
            m_Holiday_scoreColumn.AllowDBNull = True
            m_Holiday_scoreColumn.Caption = "Holiday_score"
            m_Midnight_unitColumn = New DataColumn("Midnight_unit", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Midnight_unitColumn)
            m_Midnight_unitColumn.AllowDBNull = True
            m_Midnight_unitColumn.Caption = "Midnight_unit"
            m_Midnight_countColumn = New DataColumn("Midnight_count", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Midnight_countColumn)
            m_Midnight_countColumn.AllowDBNull = True
            m_Midnight_countColumn.Caption = "Midnight_count"
            m_Midnight_scoreColumn = New DataColumn("Midnight_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Midnight_scoreColumn)
            m_Midnight_scoreColumn.AllowDBNull = True
            m_Midnight_scoreColumn.Caption = "Midnight_score"
            ' Medical_management_score, at ordinal 22, sits alone between the Midnight triple and
            ' the House_call pair. Every column from Medical_seq through Other_medicine_score
            ' follows the same Integer, nullable, Element pattern.
            m_Medical_management_scoreColumn = New DataColumn("Medical_management_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Medical_management_scoreColumn)
            m_Medical_management_scoreColumn.AllowDBNull = True
            m_Medical_management_scoreColumn.Caption = "Medical_management_score"
            m_House_call_countColumn = New DataColumn("House_call_count", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_House_call_countColumn)
            m_House_call_countColumn.AllowDBNull = True
            m_House_call_countColumn.Caption = "House_call_count"
            m_House_call_scoreColumn = New DataColumn("House_call_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_House_call_scoreColumn)
            m_House_call_scoreColumn.AllowDBNull = True
            m_House_call_scoreColumn.Caption = "House_call_score"
            m_Nocturnal_countColumn = New DataColumn("Nocturnal_count", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Nocturnal_countColumn)
            m_Nocturnal_countColumn.AllowDBNull = True
            m_Nocturnal_countColumn.Caption = "Nocturnal_count"
            m_Nocturnal_scoreColumn = New DataColumn("Nocturnal_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Nocturnal_scoreColumn)
            m_Nocturnal_scoreColumn.AllowDBNull = True
            m_Nocturnal_scoreColumn.Caption = "Nocturnal_score"
            m_Midnight_and_emergency_countColumn = New DataColumn("Midnight_and_emergency_count", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Midnight_and_emergency_countColumn)
            m_Midnight_and_emergency_countColumn.AllowDBNull = True
            m_Midnight_and_emergency_countColumn.Caption = "Midnight_and_emergency_count"
            m_Midnight_and_emergency_scoreColumn = New DataColumn("Midnight_and_emergency_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Midnight_and_emergency_scoreColumn)
            m_Midnight_and_emergency_scoreColumn.AllowDBNull = True
            m_Midnight_and_emergency_scoreColumn.Caption = "Midnight_and_emergency_score"
            m_Home_medical_countColumn = New DataColumn("Home_medical_count", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Home_medical_countColumn)
            m_Home_medical_countColumn.AllowDBNull = True
            m_Home_medical_countColumn.Caption = "Home_medical_count"
            m_Home_medical_scoreColumn = New DataColumn("Home_medical_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Home_medical_scoreColumn)
            m_Home_medical_scoreColumn.AllowDBNull = True
            m_Home_medical_scoreColumn.Caption = "Home_medical_score"
            m_Home_other_scoreColumn = New DataColumn("Home_other_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Home_other_scoreColumn)
            m_Home_other_scoreColumn.AllowDBNull = True
            m_Home_other_scoreColumn.Caption = "Home_other_score"
            m_Home_medicine_scoreColumn = New DataColumn("Home_medicine_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Home_medicine_scoreColumn)
            m_Home_medicine_scoreColumn.AllowDBNull = True
            m_Home_medicine_scoreColumn.Caption = "Home_medicine_score"
            ' Internal_medicine has a unit and a score but no count column. Code that treats unit,
            ' count and score as one fixed triple has to handle this pair, Potion and
            ' External_medicine separately.
            m_Internal_medicine_unitColumn = New DataColumn("Internal_medicine_unit", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Internal_medicine_unitColumn)
            m_Internal_medicine_unitColumn.AllowDBNull = True
            m_Internal_medicine_unitColumn.Caption = "Internal_medicine_unit"
            m_Internal_medicine_scoreColumn = New DataColumn("Internal_medicine_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Internal_medicine_scoreColumn)
            m_Internal_medicine_scoreColumn.AllowDBNull = True
            m_Internal_medicine_scoreColumn.Caption = "Internal_medicine_score"
            m_Internal_dispensing_unitColumn = New DataColumn("Internal_dispensing_unit", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Internal_dispensing_unitColumn)
            m_Internal_dispensing_unitColumn.AllowDBNull = True
            m_Internal_dispensing_unitColumn.Caption = "Internal_dispensing_unit"
            m_Internal_dispensing_countColumn = New DataColumn("Internal_dispensing_count", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Internal_dispensing_countColumn)
            m_Internal_dispensing_countColumn.AllowDBNull = True
            m_Internal_dispensing_countColumn.Caption = "Internal_dispensing_count"
            m_Internal_dispensing_scoreColumn = New DataColumn("Internal_dispensing_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Internal_dispensing_scoreColumn)
            m_Internal_dispensing_scoreColumn.AllowDBNull = True
            m_Internal_dispensing_scoreColumn.Caption = "Internal_dispensing_score"
            m_Potion_unitColumn = New DataColumn("Potion_unit", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Potion_unitColumn)
            m_Potion_unitColumn.AllowDBNull = True
            m_Potion_unitColumn.Caption = "Potion_unit"
            m_Potion_scoreColumn = New DataColumn("Potion_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Potion_scoreColumn)
            m_Potion_scoreColumn.AllowDBNull = True
            m_Potion_scoreColumn.Caption = "Potion_score"
            m_External_medicine_unitColumn = New DataColumn("External_medicine_unit", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_External_medicine_unitColumn)
            m_External_medicine_unitColumn.AllowDBNull = True
            m_External_medicine_unitColumn.Caption = "External_medicine_unit"
            m_External_medicine_scoreColumn = New DataColumn("External_medicine_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_External_medicine_scoreColumn)
            m_External_medicine_scoreColumn.AllowDBNull = True
            m_External_medicine_scoreColumn.Caption = "External_medicine_score"
            m_External_dispensing_unitColumn = New DataColumn("External_dispensing_unit", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_External_dispensing_unitColumn)
            m_External_dispensing_unitColumn.AllowDBNull = True
            m_External_dispensing_unitColumn.Caption = "External_dispensing_unit"
            m_External_dispensing_countColumn = New DataColumn("External_dispensing_count", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_External_dispensing_countColumn)
            m_External_dispensing_countColumn.AllowDBNull = True
            m_External_dispensing_countColumn.Caption = "External_dispensing_count"
            m_External_dispensing_scoreColumn = New DataColumn("External_dispensing_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_External_dispensing_scoreColumn)
            m_External_dispensing_scoreColumn.AllowDBNull = True
            m_External_dispensing_scoreColumn.Caption = "External_dispensing_score"
            m_Prescription_unitColumn = New DataColumn("Prescription_unit", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Prescription_unitColumn)
            m_Prescription_unitColumn.AllowDBNull = True
            m_Prescription_unitColumn.Caption = "Prescription_unit"
            m_Prescription_countColumn = New DataColumn("Prescription_count", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Prescription_countColumn)
            m_Prescription_countColumn.AllowDBNull = True
            m_Prescription_countColumn.Caption = "Prescription_count"
            m_Prescription_scoreColumn = New DataColumn("Prescription_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Prescription_scoreColumn)
            m_Prescription_scoreColumn.AllowDBNull = True
            m_Prescription_scoreColumn.Caption = "Prescription_score"
            m_Toxin_countColumn = New DataColumn("Toxin_count", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Toxin_countColumn)
            m_Toxin_countColumn.AllowDBNull = True
            m_Toxin_countColumn.Caption = "Toxin_count"
            m_Toxin_scoreColumn = New DataColumn("Toxin_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Toxin_scoreColumn)
            m_Toxin_scoreColumn.AllowDBNull = True
            m_Toxin_scoreColumn.Caption = "Toxin_score"
            ' Basic_dispensing_score, at ordinal 50, is a lone score column between the Toxin pair
            ' and the Sc_im pair. Its ordinal comes from this position, so moving any Add call
            ' above it renumbers every later column.
            m_Basic_dispensing_scoreColumn = New DataColumn("Basic_dispensing_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Basic_dispensing_scoreColumn)
            m_Basic_dispensing_scoreColumn.AllowDBNull = True
            m_Basic_dispensing_scoreColumn.Caption = "Basic_dispensing_score"
            m_Sc_im_countColumn = New DataColumn("Sc_im_count", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Sc_im_countColumn)
            m_Sc_im_countColumn.AllowDBNull = True
            m_Sc_im_countColumn.Caption = "Sc_im_count"
            m_Sc_im_scoreColumn = New DataColumn("Sc_im_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Sc_im_scoreColumn)
            m_Sc_im_scoreColumn.AllowDBNull = True
            m_Sc_im_scoreColumn.Caption = "Sc_im_score"
            m_Iv_countColumn = New DataColumn("Iv_count", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Iv_countColumn)
            m_Iv_countColumn.AllowDBNull = True
            m_Iv_countColumn.Caption = "Iv_count"
            m_Iv_scoreColumn = New DataColumn("Iv_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Iv_scoreColumn)
            m_Iv_scoreColumn.AllowDBNull = True
            m_Iv_scoreColumn.Caption = "Iv_score"
            m_Injection_other_countColumn = New DataColumn("Injection_other_count", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Injection_other_countColumn)
            m_Injection_other_countColumn.AllowDBNull = True
            m_Injection_other_countColumn.Caption = "Injection_other_count"
            m_Injection_other_scoreColumn = New DataColumn("Injection_other_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Injection_other_scoreColumn)
            m_Injection_other_scoreColumn.AllowDBNull = True
            m_Injection_other_scoreColumn.Caption = "Injection_other_score"
            ' From Treatment on, each group adds a medicine_score column after its score.
            ' Treatment takes ordinals 57 to 59, and the six such triples end with
            ' Image_examination at 72 to 74.
            m_Treatment_countColumn = New DataColumn("Treatment_count", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Treatment_countColumn)
            m_Treatment_countColumn.AllowDBNull = True
            m_Treatment_countColumn.Caption = "Treatment_count"
            m_Treatment_scoreColumn = New DataColumn("Treatment_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Treatment_scoreColumn)
            m_Treatment_scoreColumn.AllowDBNull = True
            m_Treatment_scoreColumn.Caption = "Treatment_score"
            m_Treatment_medicine_scoreColumn = New DataColumn("Treatment_medicine_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Treatment_medicine_scoreColumn)
            m_Treatment_medicine_scoreColumn.AllowDBNull = True
            m_Treatment_medicine_scoreColumn.Caption = "Treatment_medicine_score"
            m_Operation_countColumn = New DataColumn("Operation_count", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Operation_countColumn)
            m_Operation_countColumn.AllowDBNull = True
            m_Operation_countColumn.Caption = "Operation_count"
            m_Operation_scoreColumn = New DataColumn("Operation_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Operation_scoreColumn)
            m_Operation_scoreColumn.AllowDBNull = True
            m_Operation_scoreColumn.Caption = "Operation_score"
            m_Operation_medicine_scoreColumn = New DataColumn("Operation_medicine_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Operation_medicine_scoreColumn)
            m_Operation_medicine_scoreColumn.AllowDBNull = True
            m_Operation_medicine_scoreColumn.Caption = "Operation_medicine_score"
            m_Anesthesia_countColumn = New DataColumn("Anesthesia_count", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Anesthesia_countColumn)
            m_Anesthesia_countColumn.AllowDBNull = True
            m_Anesthesia_countColumn.Caption = "Anesthesia_count"
            m_Anesthesia_scoreColumn = New DataColumn("Anesthesia_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Anesthesia_scoreColumn)
            m_Anesthesia_scoreColumn.AllowDBNull = True
            m_Anesthesia_scoreColumn.Caption = "Anesthesia_score"
            m_Anesthesia_medicine_scoreColumn = New DataColumn("Anesthesia_medicine_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Anesthesia_medicine_scoreColumn)
            m_Anesthesia_medicine_scoreColumn.AllowDBNull = True
            m_Anesthesia_medicine_scoreColumn.Caption = "Anesthesia_medicine_score"
            m_Inspection_countColumn = New DataColumn("Inspection_count", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Inspection_countColumn)
            m_Inspection_countColumn.AllowDBNull = True
            m_Inspection_countColumn.Caption = "Inspection_count"
            m_Inspection_scoreColumn = New DataColumn("Inspection_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Inspection_scoreColumn)
            m_Inspection_scoreColumn.AllowDBNull = True
            m_Inspection_scoreColumn.Caption = "Inspection_score"
            m_Inspection_medicine_scoreColumn = New DataColumn("Inspection_medicine_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Inspection_medicine_scoreColumn)
            m_Inspection_medicine_scoreColumn.AllowDBNull = True
            m_Inspection_medicine_scoreColumn.Caption = "Inspection_medicine_score"
            m_Pathology_countColumn = New DataColumn("Pathology_count", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Pathology_countColumn)
            m_Pathology_countColumn.AllowDBNull = True
            m_Pathology_countColumn.Caption = "Pathology_count"
            m_Pathology_scoreColumn = New DataColumn("Pathology_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Pathology_scoreColumn)
            m_Pathology_scoreColumn.AllowDBNull = True
            m_Pathology_scoreColumn.Caption = "Pathology_score"
            m_Pathology_medicine_scoreColumn = New DataColumn("Pathology_medicine_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Pathology_medicine_scoreColumn)
            m_Pathology_medicine_scoreColumn.AllowDBNull = True
            m_Pathology_medicine_scoreColumn.Caption = "Pathology_medicine_score"
            m_Image_examination_countColumn = New DataColumn("Image_examination_count", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Image_examination_countColumn)
            m_Image_examination_countColumn.AllowDBNull = True
            m_Image_examination_countColumn.Caption = "Image_examination_count"
            m_Image_examination_scoreColumn = New DataColumn("Image_examination_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Image_examination_scoreColumn)
            m_Image_examination_scoreColumn.AllowDBNull = True
            m_Image_examination_scoreColumn.Caption = "Image_examination_score"
            m_Image_examination_medicine_scoreColumn = New DataColumn("Image_examination_medicine_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Image_examination_medicine_scoreColumn)
            m_Image_examination_medicine_scoreColumn.AllowDBNull = True
            m_Image_examination_medicine_scoreColumn.Caption = "Image_examination_medicine_score"
            ' Rehabilitation, Mental and Radiation drop the count column. Their score and
            ' medicine_score pairs take ordinals 75 to 80.
            m_Rehabilitation_scoreColumn = New DataColumn("Rehabilitation_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Rehabilitation_scoreColumn)
            m_Rehabilitation_scoreColumn.AllowDBNull = True
            m_Rehabilitation_scoreColumn.Caption = "Rehabilitation_score"
            m_Rehabilitation_medicine_scoreColumn = New DataColumn("Rehabilitation_medicine_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Rehabilitation_medicine_scoreColumn)
            m_Rehabilitation_medicine_scoreColumn.AllowDBNull = True
            m_Rehabilitation_medicine_scoreColumn.Caption = "Rehabilitation_medicine_score"
            m_Mental_scoreColumn = New DataColumn("Mental_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Mental_scoreColumn)
            m_Mental_scoreColumn.AllowDBNull = True
            m_Mental_scoreColumn.Caption = "Mental_score"
            m_Mental_medicine_scoreColumn = New DataColumn("Mental_medicine_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Mental_medicine_scoreColumn)
            m_Mental_medicine_scoreColumn.AllowDBNull = True
            m_Mental_medicine_scoreColumn.Caption = "Mental_medicine_score"
            m_Radiation_scoreColumn = New DataColumn("Radiation_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Radiation_scoreColumn)
            m_Radiation_scoreColumn.AllowDBNull = True
            m_Radiation_scoreColumn.Caption = "Radiation_score"
            m_Radiation_medicine_scoreColumn = New DataColumn("Radiation_medicine_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Radiation_medicine_scoreColumn)
            m_Radiation_medicine_scoreColumn.AllowDBNull = True
            m_Radiation_medicine_scoreColumn.Caption = "Radiation_medicine_score"
            ' Prescription_note takes ordinals 81 and 82, and Other takes 83 and 84.
            ' Other_medicine_score, at 84, is the last Integer part column.
            m_Prescription_note_countColumn = New DataColumn("Prescription_note_count", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Prescription_note_countColumn)
            m_Prescription_note_countColumn.AllowDBNull = True
            m_Prescription_note_countColumn.Caption = "Prescription_note_count"
            m_Prescription_note_scoreColumn = New DataColumn("Prescription_note_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Prescription_note_scoreColumn)
            m_Prescription_note_scoreColumn.AllowDBNull = True
            m_Prescription_note_scoreColumn.Caption = "Prescription_note_score"
            m_Other_scoreColumn = New DataColumn("Other_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Other_scoreColumn)
            m_Other_scoreColumn.AllowDBNull = True
            m_Other_scoreColumn.Caption = "Other_score"
            m_Other_medicine_scoreColumn = New DataColumn("Other_medicine_score", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Other_medicine_scoreColumn)
            m_Other_medicine_scoreColumn.AllowDBNull = True
            m_Other_medicine_scoreColumn.Caption = "Other_medicine_score"
            ' Total_score is Decimal even though every part score above is Integer. Code that sums
            ' the parts into it, or compares against it, needs a conversion.
            m_Total_scoreColumn = New DataColumn("Total_score", GetType(Decimal), Nothing, System.Data.MappingType.Element)
            ' Total_score takes ordinal 85 because 85 columns, ordinals 0 to 84, were added before
            ' it.
            MyBase.Columns.Add(m_Total_scoreColumn)
            m_Total_scoreColumn.AllowDBNull = True
            m_Total_scoreColumn.Caption = "Total_score"
            ' The DataType is the Fault_kbn enum, not Integer, so the stored value is of that enum
            ' type.
            m_Fault_kbnColumn = New DataColumn("Fault_kbn", GetType(FENDAZA.Common.EnumsReceipt.FaultKbn), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Fault_kbnColumn)
            m_Fault_kbnColumn.AllowDBNull = True
            m_Fault_kbnColumn.Caption = "Fault_kbn"
            ' Kept as a String. Nothing in this table checks its length or format.
            m_Fault_examination_monthColumn = New DataColumn("Fault_examination_month", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Fault_examination_monthColumn)
            m_Fault_examination_monthColumn.AllowDBNull = True
            m_Fault_examination_monthColumn.Caption = "Fault_examination_month"
            ' Remarks, like Fault_examination_month, keeps the default MaxLength of -1, so strings
            ' of any length are stored as given.
            m_RemarksColumn = New DataColumn("Remarks", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_RemarksColumn)
            m_RemarksColumn.AllowDBNull = True
            m_RemarksColumn.Caption = "Remarks"
            ' Doctor_id is nullable Integer. Unlike Treatment_user_id, a row may be added with no
            ' value here.
            m_Doctor_idColumn = New DataColumn("Doctor_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Doctor_idColumn)
            m_Doctor_idColumn.AllowDBNull = True
            m_Doctor_idColumn.Caption = "Doctor_id"
            ' Insurance_combi_id is a nullable Integer. As with Patient_id, nothing in this table
            ' links it to another table.
            m_Insurance_combi_idColumn = New DataColumn("Insurance_combi_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Insurance_combi_idColumn)
            m_Insurance_combi_idColumn.AllowDBNull = True
            m_Insurance_combi_idColumn.Caption = "Insurance_combi_id"
            ' Time_kbn is a plain Integer, unlike the enum-typed Fault_kbn and Nissu_count_flg.
            m_Time_kbnColumn = New DataColumn("Time_kbn", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Time_kbnColumn)
            m_Time_kbnColumn.AllowDBNull = True
            m_Time_kbnColumn.Caption = "Time_kbn"
            ' The DataType is the NissuCountflg enum.
            m_Nissu_count_flgColumn = New DataColumn("Nissu_count_flg", GetType(FENDAZA.Common.EnumsReceipt.NissuCountflg), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Nissu_count_flgColumn)
            m_Nissu_count_flgColumn.AllowDBNull = True
            m_Nissu_count_flgColumn.Caption = "Nissu_count_flg"
            ' Base_id, at ordinal 93, closes the nullable run that began with Medical_seq at
            ' ordinal 4, 90 columns in all. Together with the 9 required columns that makes the 99
            ' the table holds.
            m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Base_idColumn)
            m_Base_idColumn.AllowDBNull = True
            m_Base_idColumn.Caption = "Base_id"
            ' The four audit columns are required. Creator, updater and both dates must all be set
            ' before Rows.Add.
            m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Create_dateColumn)
            m_Create_dateColumn.AllowDBNull = False
            m_Create_dateColumn.Caption = "Create_date"
            m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Create_user_idColumn)
            m_Create_user_idColumn.AllowDBNull = False
            m_Create_user_idColumn.Caption = "Create_user_id"
            m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Update_dateColumn)
            m_Update_dateColumn.AllowDBNull = False
            m_Update_dateColumn.Caption = "Update_date"
            m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Update_user_idColumn)
            m_Update_user_idColumn.AllowDBNull = False
            m_Update_user_idColumn.Caption = "Update_user_id"
            ' Required, and typed as the DataState enum.
            m_Data_stateColumn = New DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Data_stateColumn)
            ' Data_state, at ordinal 98, is the last column, so Columns.Count after InitClass is
            ' 99, one for each field. A new Add call placed after this one would get ordinal 99.
            m_Data_stateColumn.AllowDBNull = False
            m_Data_stateColumn.Caption = "Data_state"
        End Sub

        ''' <summary>
        ''' Returns a detached row. Every column starts as DBNull because no column here sets a
        ''' DefaultValue. The row joins the table only when it is added.
        ''' </summary>
        Public Function NewDivision_receipt_sumRow() As Division_receipt_sumRow
            ' A row created here but never added is simply dropped when it is no longer
            ' referenced. It never shows up in Count, the indexer or the enumerator.
            Return CType(NewRow, Division_receipt_sumRow)
        End Function

        ''' <summary>
        ''' DataTable calls this whenever it builds a row. It is the single place that decides the
        ''' row class.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' The builder is handed on unchanged. The row class has to pass it to the DataRow base
            ' constructor, because DataRow offers no other constructor to derive from.
            Return New Division_receipt_sumRow(builder)
        End Function

        ''' <summary>
        ''' DataTable uses this type when it allocates row arrays, so arrays it returns can be cast
        ''' to Division_receipt_sumRow().
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            ' The array that Select returns on this table, for example, has
            ' Division_receipt_sumRow as its runtime element type, so a CType of that array to
            ' Division_receipt_sumRow() succeeds.
            Return GetType(Division_receipt_sumRow)
        End Function

        ''' <summary>
        ''' The base call is what raises the RowChanged event. Dropping it would silence every
        ''' handler attached to this table.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            ' RowChanged fires after the change is in place, so handlers read the new values.
            ' e.Action tells which change happened, for example Add after
            ' AddDivision_receipt_sumRow(row).
            MyBase.OnRowChanged(e)
        End Sub

        ''' <summary>
        ''' The base call raises RowChanging before the value is committed, so handlers can still
        ''' reject the change.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            ' e.Action tells which kind of change is pending. For example it is Add while
            ' AddDivision_receipt_sumRow(row) is running.
            MyBase.OnRowChanging(e)
        End Sub

        ''' <summary>
        ''' The base call raises RowDeleted.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            ' RowDeleted fires after Delete has marked the row. Reading its current field values
            ' in a handler then throws DeletedRowInaccessibleException, but
            ' DataRowVersion.Original still works for a row that was accepted before.
            MyBase.OnRowDeleted(e)
        End Sub

        ''' <summary>
        ''' The base call raises RowDeleting.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            ' RowDeleting fires before the row is marked, so handlers can still read its current
            ' values. An exception thrown from a handler ends the call before the row changes
            ' state.
            MyBase.OnRowDeleting(e)
        End Sub

        ''' <summary>
        ''' Rows.Remove works like Delete followed by AcceptChanges. The row leaves the table
        ''' without passing through the Deleted state, so an adapter update will not see a deletion.
        ''' The row must belong to this table, otherwise the call throws.
        ''' </summary>
        Public Sub RemoveDivision_receipt_sumRow(ByVal row As Division_receipt_sumRow)
            ' After Remove, the row's RowState is Detached and the caller's object stays usable.
            ' Passing it to AddDivision_receipt_sumRow(row) again attaches it with RowState Added.
            Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' Creates and attaches a row in one step, then returns it so the caller can fill in the
        ''' rest.
        ''' </summary>
        Public Function AddDivision_receipt_sumRow() As Division_receipt_sumRow
            ' NewRow gives the row this table's 99 columns, all DBNull, before ItemArray touches
            ' column 0. The CType holds because NewRow builds the row through NewRowFromBuilder.
            Dim row As Division_receipt_sumRow = CType(NewRow, Division_receipt_sumRow)
            ' Sets only column 0, the id, to 0. The other 98 columns keep the DBNull that NewRow
            ' gave them, since an ItemArray shorter than the column list leaves the later columns
            ' unchanged.
            row.ItemArray = New Object() {0}
            ' The row is attached here with the values set above. Its RowState becomes Added.
            Rows.Add(row)
            ' The caller gets the same instance that sits in Rows. Assigning its fields afterwards
            ' changes the table's row directly and raises RowChanging and RowChanged for each
            ' assignment.
            Return row
        End Function

    End Class
End Namespace
