Imports System.ComponentModel
Imports FENDAZA.Common.Enums
Imports FENDAZA.Common

Namespace Schema
''' <summary>
''' DebuggerStepThrough makes the debugger step over the members of this class instead of into them.
''' </summary>
<DebuggerStepThrough()>
Public Class ClinicTable
    Inherits DataTable
    Implements IEnumerable

    ''' <summary>
    ''' InitClass sets each field when a table is built, and InitVars sets them again after Clone.
    ''' The Friend properties below return these fields unchanged.
    ''' </summary>
    Private m_Clinic_idColumn As DataColumn
    ''' <summary>
    ''' The fields follow the order in which InitClass adds the columns. Counting the Clinic_id
    ''' field above as position 0, a field's position equals its column's ordinal. For example, Seq
    ''' sits at position 51 and the last field, Data_state, at 92, which gives 93 columns in all.
    ''' Code that reads columns by ordinal or through ItemArray can use this list to find the right
    ''' index.
    ''' </summary>
    Private m_Auto_medical_no_flagColumn As DataColumn
    Private m_Initial_medical_noColumn As DataColumn
    Private m_Clinic_nameColumn As DataColumn
    Private m_Representative_positionColumn As DataColumn
    Private m_Representative_nameColumn As DataColumn
    Private m_ZipcodeColumn As DataColumn
    Private m_Address1Column As DataColumn
    Private m_Address2Column As DataColumn
    Private m_PhoneColumn As DataColumn
    Private m_FaxColumn As DataColumn
    ''' <summary>
    ''' Start_time and End_time sit at ordinals 11 and 12 and are String columns, while Unit_time
    ''' next to them is an Integer, so the three do not share one type even though they sit
    ''' together.
    ''' </summary>
    Private m_Start_timeColumn As DataColumn
    Private m_End_timeColumn As DataColumn
    Private m_Unit_timeColumn As DataColumn
    Private m_Reserve_repetition_flagColumn As DataColumn
    Private m_Reserve_start_time_kbnColumn As DataColumn
    Private m_Blink_minutesColumn As DataColumn
    Private m_Off_sunday_flagColumn As DataColumn
    ''' <summary>
    ''' The seven Off_ fields run from Sunday to Saturday, the same order in which the DayOfWeek
    ''' enumeration numbers its days, Sunday = 0 to Saturday = 6. Nothing in this class maps one to
    ''' the other, so any code that picks one of these columns by a DayOfWeek value depends on this
    ''' order being kept.
    ''' </summary>
    Private m_Off_monday_flagColumn As DataColumn
    Private m_Off_tuesday_flagColumn As DataColumn
    Private m_Off_wednesday_flagColumn As DataColumn
    Private m_Off_thursday_flagColumn As DataColumn
    Private m_Off_friday_flagColumn As DataColumn
    Private m_Off_saturday_flagColumn As DataColumn
    Private m_Course_expire_kbnColumn As DataColumn
    Private m_Course_account_timingColumn As DataColumn
    Private m_Course_odd_timingColumn As DataColumn
    Private m_Course_earmarkedColumn As DataColumn
    ''' <summary>
    ''' Nineteen Option_ fields appear, but not side by side: four here, then further groups lower
    ''' down, with Option_video_chat_flag last. Every one of them is a Boolean column that accepts
    ''' DBNull. Their ordinals do not form one range, so they have to be reached by name or through
    ''' their properties.
    ''' </summary>
    Private m_Option_point_flagColumn As DataColumn
    Private m_Option_schedule_flagColumn As DataColumn
    Private m_Option_receipt_flagColumn As DataColumn
    Private m_Option_image_flagColumn As DataColumn
    ''' <summary>
    ''' Pas_patient_flag through Pas_insurance_account_flag are fourteen adjacent Boolean fields,
    ''' ordinals 32 to 45, and all of them accept DBNull.
    ''' </summary>
    Private m_Pas_patient_flagColumn As DataColumn
    Private m_Pas_contact_flagColumn As DataColumn
    Private m_Pas_todo_flagColumn As DataColumn
    Private m_Pas_memo_flagColumn As DataColumn
    Private m_Pas_reservation_flagColumn As DataColumn
    Private m_Pas_medicalrecord_flagColumn As DataColumn
    Private m_Pas_image_flagColumn As DataColumn
    Private m_Pas_account_flagColumn As DataColumn
    Private m_Pas_file_flagColumn As DataColumn
    Private m_Pas_course_flagColumn As DataColumn
    Private m_Pas_calendar_flagColumn As DataColumn
    Private m_Pas_insurance_flagColumn As DataColumn
    Private m_Pas_insurance_practice_flagColumn As DataColumn
    Private m_Pas_insurance_account_flagColumn As DataColumn
    Private m_Sender_addressColumn As DataColumn
    Private m_Smtp_serverColumn As DataColumn
    ''' <summary>
    ''' License_db is a String column, License_count an Integer and License_support_date a Date, so
    ''' the three License_ fields need three different kinds of handling when read.
    ''' </summary>
    Private m_License_dbColumn As DataColumn
    Private m_License_countColumn As DataColumn
    Private m_License_support_dateColumn As DataColumn
    ''' <summary>
    ''' Seq and Clinic_id are the only Integer columns outside the audit group that reject DBNull.
    ''' Neither has AutoIncrement set, so the caller supplies both values.
    ''' </summary>
    Private m_SeqColumn As DataColumn
    Private m_Expire_dateColumn As DataColumn
    Private m_Reservation_compulsory_input_flagColumn As DataColumn
    Private m_Clinic_codeColumn As DataColumn
    Private m_Clinic_receipt_nameColumn As DataColumn
    Private m_EstablishColumn As DataColumn
    Private m_Medical_kbnColumn As DataColumn
    Private m_Prefecture_codeColumn As DataColumn
    Private m_Syoho_kbnColumn As DataColumn
    Private m_Medical_no_digitsColumn As DataColumn
    Private m_Option_eye_flagColumn As DataColumn
    Private m_Option_qrcode_flagColumn As DataColumn
    Private m_Option_multi_server_flagColumn As DataColumn
    Private m_Option_migrated_flagColumn As DataColumn
    Private m_Generic_kbnColumn As DataColumn
    Private m_Option_interview_sheet_flagColumn As DataColumn
    Private m_Option_dental_formula_flagColumn As DataColumn
    Private m_Option_kinki_check_flagColumn As DataColumn
    Private m_Option_examination_card_flagColumn As DataColumn
    Private m_Option_pconnect_flagColumn As DataColumn
    Private m_Option_drugs_info_flagColumn As DataColumn
    Private m_Accounting_default_kbnColumn As DataColumn
    Private m_Course_expire_day_kbnColumn As DataColumn
    ''' <summary>
    ''' The three Priority_patient_color fields are adjacent, at ordinals 74 to 76.
    ''' </summary>
    Private m_Priority_patient_color1Column As DataColumn
    Private m_Priority_patient_color2Column As DataColumn
    Private m_Priority_patient_color3Column As DataColumn
    Private m_Comment_kbnColumn As DataColumn
    Private m_Option_online_reservation_flagColumn As DataColumn
    Private m_Option_cash_drawer_flagColumn As DataColumn
    Private m_Option_cash_change_flagColumn As DataColumn
    Private m_Option_monshin_flagColumn As DataColumn
    Private m_Auto_time_kbnColumn As DataColumn
    Private m_Discount_decimals_kbnColumn As DataColumn
    Private m_Medicalrecord71_view_flagColumn As DataColumn
    Private m_Clinic_name_receipt_fileColumn As DataColumn
    Private m_Option_video_chat_flagColumn As DataColumn
    ''' <summary>
    ''' Base_id, at ordinal 87, is an Integer like Clinic_id but accepts DBNull.
    ''' </summary>
    Private m_Base_idColumn As DataColumn
    ''' <summary>
    ''' The last five fields, ordinals 88 to 92, are the audit and state columns, and none of them
    ''' accepts DBNull.
    ''' </summary>
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Names the table ClinicTable and builds all columns through InitClass. No primary key and no
    ''' rows are created.
    ''' </summary>
    Friend Sub New()
        ' The table name given here is the key under which a DataSet's Tables collection finds
        ' this table, and WriteXml uses it as the element name for each row. A second table with
        ' the same name and namespace in one DataSet is rejected with DuplicateNameException.
        MyBase.New("ClinicTable")
        ' InitClass runs after the base constructor, so the columns exist and the fields are set
        ' before the caller gets the table. A table made here therefore starts with 93 columns and
        ' 0 rows.
        InitClass()
    End Sub

    ''' <summary>
    ''' Copies only table-level settings from another table. No columns or rows are copied and
    ''' InitClass is not run. The source table must belong to a DataSet, because table.DataSet is
    ''' read without a check.
    ''' </summary>
    Friend Sub New(ByVal table As DataTable)
        ' This path never calls InitClass or InitVars. Every column field and every XxxColumn
        ' property stays Nothing until columns are added and InitVars is run on this table.
        MyBase.New(table.TableName)
        ' CaseSensitive, Locale and Namespace are assigned only where the source table differs
        ' from its DataSet. Assigning one of them marks it as set on this table, after which it no
        ' longer follows the DataSet's value. Copying only real overrides leaves the rest
        ' inherited.
        If table.CaseSensitive <> table.DataSet.CaseSensitive Then
            CaseSensitive = table.CaseSensitive
        End If
        ' Cultures are compared by name, so two separate CultureInfo objects for the same culture,
        ' such as "ja-JP" and "ja-JP", count as equal and nothing is assigned.
        If table.Locale.ToString() <> table.DataSet.Locale.ToString() Then
            Locale = table.Locale
        End If
        ' The <> string comparison follows the project's Option Compare setting. Under the
        ' default, Binary, two namespaces that differ only in letter case count as different, and
        ' the value is copied.
        If table.Namespace <> table.DataSet.Namespace Then
            ' Namespace is a Visual Basic keyword, so the property is written in brackets to be
            ' read as a name.
            [Namespace] = table.Namespace
        End If
        ' Prefix, MinimumCapacity and DisplayExpression are copied whether or not they match any
        ' DataSet value. None of them takes part in the inheritance from the DataSet handled
        ' above.
        Prefix = table.Prefix
        ' MinimumCapacity is only the number of rows that storage is sized for in advance. It does
        ' not limit how many rows the table can hold.
        MinimumCapacity = table.MinimumCapacity
        DisplayExpression = table.DisplayExpression
    End Sub

    ''' <summary>
    ''' Counts every row in Rows, including rows marked Deleted that have not yet been accepted.
    ''' Browsable(False) keeps it out of the property grid.
    ''' </summary>
    <Browsable(False)>
    Public ReadOnly Property Count As Integer
        Get
            ' Worked example: with two rows added and one of them marked with Delete, Count is 2.
            ' After AcceptChanges it is 1. Calling RemoveClinicRow instead lowers it at once.
            Return Rows.Count
        End Get
    End Property

    ''' <summary>
    ''' The index is zero-based. With 3 rows, the valid indexes are 0, 1 and 2, and any other index
    ''' makes Rows throw IndexOutOfRangeException. Rows marked Deleted are still returned, and
    ''' reading their values throws.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal index As Integer) As ClinicRow
        Get
            ' CType here is a plain reference cast and no values are converted. The object
            ' returned is the same row that Rows holds, so edits made through it change the table.
            Return CType(Rows(index), ClinicRow)
        End Get
    End Property

    ''' <summary>
    ''' Every XxxColumn property below only hands back its field. Friend keeps them inside this
    ''' assembly. On a table made through New(table), each returns Nothing until InitVars has run.
    ''' </summary>
    Friend ReadOnly Property Clinic_idColumn As DataColumn
        Get
            Return m_Clinic_idColumn
        End Get
    End Property

    Friend ReadOnly Property Auto_medical_no_flagColumn As DataColumn
        Get
            Return m_Auto_medical_no_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Initial_medical_noColumn As DataColumn
        Get
            Return m_Initial_medical_noColumn
        End Get
    End Property

    Friend ReadOnly Property Clinic_nameColumn As DataColumn
        Get
            Return m_Clinic_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Representative_positionColumn As DataColumn
        Get
            Return m_Representative_positionColumn
        End Get
    End Property

    Friend ReadOnly Property Representative_nameColumn As DataColumn
        Get
            Return m_Representative_nameColumn
        End Get
    End Property

    Friend ReadOnly Property ZipcodeColumn As DataColumn
        Get
            Return m_ZipcodeColumn
        End Get
    End Property

    Friend ReadOnly Property Address1Column As DataColumn
        Get
            Return m_Address1Column
        End Get
    End Property

    Friend ReadOnly Property Address2Column As DataColumn
        Get
            Return m_Address2Column
        End Get
    End Property

    Friend ReadOnly Property PhoneColumn As DataColumn
        Get
            Return m_PhoneColumn
        End Get
    End Property

    Friend ReadOnly Property FaxColumn As DataColumn
        Get
            Return m_FaxColumn
        End Get
    End Property

    Friend ReadOnly Property Start_timeColumn As DataColumn
        Get
            Return m_Start_timeColumn
        End Get
    End Property

    Friend ReadOnly Property End_timeColumn As DataColumn
        Get
            Return m_End_timeColumn
        End Get
    End Property

    Friend ReadOnly Property Unit_timeColumn As DataColumn
        Get
            Return m_Unit_timeColumn
        End Get
    End Property

    Friend ReadOnly Property Reserve_repetition_flagColumn As DataColumn
        Get
            Return m_Reserve_repetition_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Reserve_start_time_kbnColumn As DataColumn
        Get
            Return m_Reserve_start_time_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Blink_minutesColumn As DataColumn
        Get
            Return m_Blink_minutesColumn
        End Get
    End Property

    ''' <summary>
    ''' The Off_ properties hand out the DataColumn objects themselves. Code can pass them to a
    ''' row's indexer or IsNull instead of a column name string, which avoids a name lookup on each
    ''' access.
    ''' </summary>
    Friend ReadOnly Property Off_sunday_flagColumn As DataColumn
        Get
            Return m_Off_sunday_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Off_monday_flagColumn As DataColumn
        Get
            Return m_Off_monday_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Off_tuesday_flagColumn As DataColumn
        Get
            Return m_Off_tuesday_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Off_wednesday_flagColumn As DataColumn
        Get
            Return m_Off_wednesday_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Off_thursday_flagColumn As DataColumn
        Get
            Return m_Off_thursday_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Off_friday_flagColumn As DataColumn
        Get
            Return m_Off_friday_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Off_saturday_flagColumn As DataColumn
        Get
            Return m_Off_saturday_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Course_expire_kbnColumn As DataColumn
        Get
            Return m_Course_expire_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Course_account_timingColumn As DataColumn
        Get
            Return m_Course_account_timingColumn
        End Get
    End Property

    Friend ReadOnly Property Course_odd_timingColumn As DataColumn
        Get
            Return m_Course_odd_timingColumn
        End Get
    End Property

    Friend ReadOnly Property Course_earmarkedColumn As DataColumn
        Get
            Return m_Course_earmarkedColumn
        End Get
    End Property

    Friend ReadOnly Property Option_point_flagColumn As DataColumn
        Get
            Return m_Option_point_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Option_schedule_flagColumn As DataColumn
        Get
            Return m_Option_schedule_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Option_receipt_flagColumn As DataColumn
        Get
            Return m_Option_receipt_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Option_image_flagColumn As DataColumn
        Get
            Return m_Option_image_flagColumn
        End Get
    End Property

    ''' <summary>
    ''' The column returned is the live column of this table. Changing its properties, such as
    ''' AllowDBNull or Caption, changes the schema for every row of this table.
    ''' </summary>
    Friend ReadOnly Property Pas_patient_flagColumn As DataColumn
        Get
            Return m_Pas_patient_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Pas_contact_flagColumn As DataColumn
        Get
            Return m_Pas_contact_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Pas_todo_flagColumn As DataColumn
        Get
            Return m_Pas_todo_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Pas_memo_flagColumn As DataColumn
        Get
            Return m_Pas_memo_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Pas_reservation_flagColumn As DataColumn
        Get
            Return m_Pas_reservation_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Pas_medicalrecord_flagColumn As DataColumn
        Get
            Return m_Pas_medicalrecord_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Pas_image_flagColumn As DataColumn
        Get
            Return m_Pas_image_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Pas_account_flagColumn As DataColumn
        Get
            Return m_Pas_account_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Pas_file_flagColumn As DataColumn
        Get
            Return m_Pas_file_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Pas_course_flagColumn As DataColumn
        Get
            Return m_Pas_course_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Pas_calendar_flagColumn As DataColumn
        Get
            Return m_Pas_calendar_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Pas_insurance_flagColumn As DataColumn
        Get
            Return m_Pas_insurance_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Pas_insurance_practice_flagColumn As DataColumn
        Get
            Return m_Pas_insurance_practice_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Pas_insurance_account_flagColumn As DataColumn
        Get
            Return m_Pas_insurance_account_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Sender_addressColumn As DataColumn
        Get
            Return m_Sender_addressColumn
        End Get
    End Property

    Friend ReadOnly Property Smtp_serverColumn As DataColumn
        Get
            Return m_Smtp_serverColumn
        End Get
    End Property

    Friend ReadOnly Property License_dbColumn As DataColumn
        Get
            Return m_License_dbColumn
        End Get
    End Property

    Friend ReadOnly Property License_countColumn As DataColumn
        Get
            Return m_License_countColumn
        End Get
    End Property

    Friend ReadOnly Property License_support_dateColumn As DataColumn
        Get
            Return m_License_support_dateColumn
        End Get
    End Property

    ''' <summary>
    ''' Setting AllowDBNull to True on the column returned here lifts the null rule for Seq on this
    ''' table only. A later Clone copies whatever setting is in force when Clone runs.
    ''' </summary>
    Friend ReadOnly Property SeqColumn As DataColumn
        Get
            Return m_SeqColumn
        End Get
    End Property

    Friend ReadOnly Property Expire_dateColumn As DataColumn
        Get
            Return m_Expire_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Reservation_compulsory_input_flagColumn As DataColumn
        Get
            Return m_Reservation_compulsory_input_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Clinic_codeColumn As DataColumn
        Get
            Return m_Clinic_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Clinic_receipt_nameColumn As DataColumn
        Get
            Return m_Clinic_receipt_nameColumn
        End Get
    End Property

    Friend ReadOnly Property EstablishColumn As DataColumn
        Get
            Return m_EstablishColumn
        End Get
    End Property

    Friend ReadOnly Property Medical_kbnColumn As DataColumn
        Get
            Return m_Medical_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Prefecture_codeColumn As DataColumn
        Get
            Return m_Prefecture_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Syoho_kbnColumn As DataColumn
        Get
            Return m_Syoho_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Medical_no_digitsColumn As DataColumn
        Get
            Return m_Medical_no_digitsColumn
        End Get
    End Property

    Friend ReadOnly Property Option_eye_flagColumn As DataColumn
        Get
            Return m_Option_eye_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Option_qrcode_flagColumn As DataColumn
        Get
            Return m_Option_qrcode_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Option_multi_server_flagColumn As DataColumn
        Get
            Return m_Option_multi_server_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Option_migrated_flagColumn As DataColumn
        Get
            Return m_Option_migrated_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Generic_kbnColumn As DataColumn
        Get
            Return m_Generic_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Option_interview_sheet_flagColumn As DataColumn
        Get
            Return m_Option_interview_sheet_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Option_dental_formula_flagColumn As DataColumn
        Get
            Return m_Option_dental_formula_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Option_kinki_check_flagColumn As DataColumn
        Get
            Return m_Option_kinki_check_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Option_examination_card_flagColumn As DataColumn
        Get
            Return m_Option_examination_card_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Option_pconnect_flagColumn As DataColumn
        Get
            Return m_Option_pconnect_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Option_drugs_info_flagColumn As DataColumn
        Get
            Return m_Option_drugs_info_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Accounting_default_kbnColumn As DataColumn
        Get
            Return m_Accounting_default_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Course_expire_day_kbnColumn As DataColumn
        Get
            Return m_Course_expire_day_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Priority_patient_color1Column As DataColumn
        Get
            Return m_Priority_patient_color1Column
        End Get
    End Property

    Friend ReadOnly Property Priority_patient_color2Column As DataColumn
        Get
            Return m_Priority_patient_color2Column
        End Get
    End Property

    Friend ReadOnly Property Priority_patient_color3Column As DataColumn
        Get
            Return m_Priority_patient_color3Column
        End Get
    End Property

    Friend ReadOnly Property Comment_kbnColumn As DataColumn
        Get
            Return m_Comment_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Option_online_reservation_flagColumn As DataColumn
        Get
            Return m_Option_online_reservation_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Option_cash_drawer_flagColumn As DataColumn
        Get
            Return m_Option_cash_drawer_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Option_cash_change_flagColumn As DataColumn
        Get
            Return m_Option_cash_change_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Option_monshin_flagColumn As DataColumn
        Get
            Return m_Option_monshin_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Auto_time_kbnColumn As DataColumn
        Get
            Return m_Auto_time_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Discount_decimals_kbnColumn As DataColumn
        Get
            Return m_Discount_decimals_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Medicalrecord71_view_flagColumn As DataColumn
        Get
            Return m_Medicalrecord71_view_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Clinic_name_receipt_fileColumn As DataColumn
        Get
            Return m_Clinic_name_receipt_fileColumn
        End Get
    End Property

    Friend ReadOnly Property Option_video_chat_flagColumn As DataColumn
        Get
            Return m_Option_video_chat_flagColumn
        End Get
    End Property

    ''' <summary>
    ''' Base_idColumn can be handed to a DataRelation or constraint by outside code. This class
    ''' itself defines no relation or constraint on it.
    ''' </summary>
    Friend ReadOnly Property Base_idColumn As DataColumn
        Get
            Return m_Base_idColumn
        End Get
    End Property

    Friend ReadOnly Property Create_dateColumn As DataColumn
        Get
            Return m_Create_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Create_user_idColumn As DataColumn
        Get
            Return m_Create_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Update_dateColumn As DataColumn
        Get
            Return m_Update_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Update_user_idColumn As DataColumn
        Get
            Return m_Update_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Data_stateColumn As DataColumn
        Get
            Return m_Data_stateColumn
        End Get
    End Property

    ''' <summary>
    ''' The row must be detached and made by this table, normally through NewClinicRow. Rows.Add
    ''' throws if the row already belongs to a table. It also throws if any of the seven columns
    ''' that reject DBNull is still unset.
    ''' </summary>
    Public Sub AddClinicRow(ByVal row As ClinicRow)
        ' Rows.Add also raises RowChanging and RowChanged with action Add through the overrides
        ' below, and it moves the row's state from Detached to Added.
        Rows.Add(row)
    End Sub

    ''' <summary>
    ''' Rows.Find matches the one-value array against whatever PrimaryKey the table has, not against
    ''' Clinic_id by name. It throws MissingPrimaryKeyException when no key is set, and InitClass
    ''' sets none, so the key must be set to the Clinic_id column before this is called. Returns
    ''' Nothing when no row has the given id.
    ''' </summary>
    Public Function FindByPrimaryKey(ByVal clinic_id As Integer) As ClinicRow
        ' The Integer is boxed into a one-element Object array, one slot per key column. If the
        ' key held two columns, Find would throw because the array length would not match the key
        ' length.
        Return CType(Rows.Find(New Object() {clinic_id}), ClinicRow)
    End Function

    ''' <summary>
    ''' Lets For Each run over the table itself. Items come as Object, each holding a ClinicRow.
    ''' Rows marked Deleted are included, so a loop that reads values must skip them by RowState.
    ''' </summary>
    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        ' The enumerator of DataRowCollection is returned as is. The order is therefore the order
        ' of Rows, which is insertion order unless a row was placed at a position with InsertAt.
        Return Rows.GetEnumerator()
    End Function

    ''' <summary>
    ''' MyBase.Clone builds the copy through CreateInstance and gives it its own copies of this
    ''' table's columns. The fields therefore have to be looked up again by name with InitVars
    ''' before the copy is returned, or they would still refer to columns built by CreateInstance
    ''' rather than the columns the copy holds. No rows are copied, so the clone starts empty.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        ' MyBase.Clone calls CreateInstance, which builds a ClinicTable through InitClass, and
        ' then sets up the copy's schema from this table's columns, constraints and settings.
        Dim cln As ClinicTable = CType(MyBase.Clone(), ClinicTable)
        ' InitVars must run on cln and not on Me. Calling it on Me would point this table's fields
        ' at its own columns again and leave the copy's fields as they were.
        cln.InitVars()
        ' The return type stays DataTable to match the override, so callers who need ClinicTable
        ' members have to cast the result.
        Return cln
    End Function

    ''' <summary>
    ''' Clone and other base operations that need a new table of this kind create it here. Returning
    ''' a plain DataTable instead would make the CType in Clone throw InvalidCastException.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        ' CreateInstance goes through the parameterless constructor, so InitClass runs and builds
        ' all 93 columns on the new instance before Clone sets up the schema it copies from the
        ' source.
        Return New ClinicTable()
    End Function

    ''' <summary>
    ''' Looks each column up by the exact name given in InitClass and stores it in the matching
    ''' field. Columns(name) returns Nothing for a name the table does not hold. If a column is
    ''' renamed in InitClass but not here, its field and property stay Nothing, and the failure
    ''' shows up at the first use rather than here. Keep both lists in step.
    ''' </summary>
    Friend Sub InitVars()
        ' Each lookup goes through the string indexer of DataColumnCollection. When only one
        ' column fits, it matches regardless of letter case, so "clinic_id" would also find
        ' Clinic_id.
        m_Clinic_idColumn = Me.Columns("Clinic_id")
        m_Auto_medical_no_flagColumn = Me.Columns("Auto_medical_no_flag")
        m_Initial_medical_noColumn = Me.Columns("Initial_medical_no")
        m_Clinic_nameColumn = Me.Columns("Clinic_name")
        m_Representative_positionColumn = Me.Columns("Representative_position")
        m_Representative_nameColumn = Me.Columns("Representative_name")
        m_ZipcodeColumn = Me.Columns("Zipcode")
        m_Address1Column = Me.Columns("Address1")
        m_Address2Column = Me.Columns("Address2")
        m_PhoneColumn = Me.Columns("Phone")
        m_FaxColumn = Me.Columns("Fax")
        m_Start_timeColumn = Me.Columns("Start_time")
        m_End_timeColumn = Me.Columns("End_time")
        m_Unit_timeColumn = Me.Columns("Unit_time")
        m_Reserve_repetition_flagColumn = Me.Columns("Reserve_repetition_flag")
        m_Reserve_start_time_kbnColumn = Me.Columns("Reserve_start_time_kbn")
        m_Blink_minutesColumn = Me.Columns("Blink_minutes")
        ' The lookups are independent of each other, so their order here does not affect the
        ' result. It follows the field list so that the two lists can be compared line by line.
        m_Off_sunday_flagColumn = Me.Columns("Off_sunday_flag")
        m_Off_monday_flagColumn = Me.Columns("Off_monday_flag")
        m_Off_tuesday_flagColumn = Me.Columns("Off_tuesday_flag")
        m_Off_wednesday_flagColumn = Me.Columns("Off_wednesday_flag")
        m_Off_thursday_flagColumn = Me.Columns("Off_thursday_flag")
        m_Off_friday_flagColumn = Me.Columns("Off_friday_flag")
        m_Off_saturday_flagColumn = Me.Columns("Off_saturday_flag")
        m_Course_expire_kbnColumn = Me.Columns("Course_expire_kbn")
        m_Course_account_timingColumn = Me.Columns("Course_account_timing")
        m_Course_odd_timingColumn = Me.Columns("Course_odd_timing")
        m_Course_earmarkedColumn = Me.Columns("Course_earmarked")
        m_Option_point_flagColumn = Me.Columns("Option_point_flag")
        m_Option_schedule_flagColumn = Me.Columns("Option_schedule_flag")
        m_Option_receipt_flagColumn = Me.Columns("Option_receipt_flag")
        m_Option_image_flagColumn = Me.Columns("Option_image_flag")
        m_Pas_patient_flagColumn = Me.Columns("Pas_patient_flag")
        m_Pas_contact_flagColumn = Me.Columns("Pas_contact_flag")
        m_Pas_todo_flagColumn = Me.Columns("Pas_todo_flag")
        m_Pas_memo_flagColumn = Me.Columns("Pas_memo_flag")
        m_Pas_reservation_flagColumn = Me.Columns("Pas_reservation_flag")
        m_Pas_medicalrecord_flagColumn = Me.Columns("Pas_medicalrecord_flag")
        m_Pas_image_flagColumn = Me.Columns("Pas_image_flag")
        m_Pas_account_flagColumn = Me.Columns("Pas_account_flag")
        m_Pas_file_flagColumn = Me.Columns("Pas_file_flag")
        m_Pas_course_flagColumn = Me.Columns("Pas_course_flag")
        m_Pas_calendar_flagColumn = Me.Columns("Pas_calendar_flag")
        m_Pas_insurance_flagColumn = Me.Columns("Pas_insurance_flag")
        m_Pas_insurance_practice_flagColumn = Me.Columns("Pas_insurance_practice_flag")
        m_Pas_insurance_account_flagColumn = Me.Columns("Pas_insurance_account_flag")
        m_Sender_addressColumn = Me.Columns("Sender_address")
        m_Smtp_serverColumn = Me.Columns("Smtp_server")
        m_License_dbColumn = Me.Columns("License_db")
        m_License_countColumn = Me.Columns("License_count")
        m_License_support_dateColumn = Me.Columns("License_support_date")
        ' Seq is found by name like the rest. InitVars reapplies neither AllowDBNull nor any other
        ' setting; it only rebinds the field to whatever column carries this name.
        m_SeqColumn = Me.Columns("Seq")
        m_Expire_dateColumn = Me.Columns("Expire_date")
        m_Reservation_compulsory_input_flagColumn = Me.Columns("Reservation_compulsory_input_flag")
        m_Clinic_codeColumn = Me.Columns("Clinic_code")
        m_Clinic_receipt_nameColumn = Me.Columns("Clinic_receipt_name")
        m_EstablishColumn = Me.Columns("Establish")
        m_Medical_kbnColumn = Me.Columns("Medical_kbn")
        m_Prefecture_codeColumn = Me.Columns("Prefecture_code")
        m_Syoho_kbnColumn = Me.Columns("Syoho_kbn")
        m_Medical_no_digitsColumn = Me.Columns("Medical_no_digits")
        m_Option_eye_flagColumn = Me.Columns("Option_eye_flag")
        m_Option_qrcode_flagColumn = Me.Columns("Option_qrcode_flag")
        m_Option_multi_server_flagColumn = Me.Columns("Option_multi_server_flag")
        m_Option_migrated_flagColumn = Me.Columns("Option_migrated_flag")
        m_Generic_kbnColumn = Me.Columns("Generic_kbn")
        m_Option_interview_sheet_flagColumn = Me.Columns("Option_interview_sheet_flag")
        m_Option_dental_formula_flagColumn = Me.Columns("Option_dental_formula_flag")
        m_Option_kinki_check_flagColumn = Me.Columns("Option_kinki_check_flag")
        m_Option_examination_card_flagColumn = Me.Columns("Option_examination_card_flag")
        m_Option_pconnect_flagColumn = Me.Columns("Option_pconnect_flag")
        m_Option_drugs_info_flagColumn = Me.Columns("Option_drugs_info_flag")
        m_Accounting_default_kbnColumn = Me.Columns("Accounting_default_kbn")
        m_Course_expire_day_kbnColumn = Me.Columns("Course_expire_day_kbn")
        m_Priority_patient_color1Column = Me.Columns("Priority_patient_color1")
        m_Priority_patient_color2Column = Me.Columns("Priority_patient_color2")
        m_Priority_patient_color3Column = Me.Columns("Priority_patient_color3")
        m_Comment_kbnColumn = Me.Columns("Comment_kbn")
        m_Option_online_reservation_flagColumn = Me.Columns("Option_online_reservation_flag")
        m_Option_cash_drawer_flagColumn = Me.Columns("Option_cash_drawer_flag")
        m_Option_cash_change_flagColumn = Me.Columns("Option_cash_change_flag")
        m_Option_monshin_flagColumn = Me.Columns("Option_monshin_flag")
        m_Auto_time_kbnColumn = Me.Columns("Auto_time_kbn")
        m_Discount_decimals_kbnColumn = Me.Columns("Discount_decimals_kbn")
        m_Medicalrecord71_view_flagColumn = Me.Columns("Medicalrecord71_view_flag")
        m_Clinic_name_receipt_fileColumn = Me.Columns("Clinic_name_receipt_file")
        m_Option_video_chat_flagColumn = Me.Columns("Option_video_chat_flag")
        m_Base_idColumn = Me.Columns("Base_id")
        ' The audit columns are rebound last. Nothing checks the results, so on a table whose
        ' schema lacks Create_date, m_Create_dateColumn is simply left as Nothing.
        m_Create_dateColumn = Me.Columns("Create_date")
        m_Create_user_idColumn = Me.Columns("Create_user_id")
        m_Update_dateColumn = Me.Columns("Update_date")
        m_Update_user_idColumn = Me.Columns("Update_user_id")
        m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Builds the schema, one column per field. The order of the Add calls fixes each column's
    ''' ordinal, and ItemArray and any positional access depend on it. Seven columns reject DBNull:
    ''' Clinic_id, Seq, Create_date, Create_user_id, Update_date, Update_user_id and Data_state.
    ''' Every other column accepts DBNull. No DefaultValue, expression, unique constraint or primary
    ''' key is set here.
    ''' </summary>
    Friend Sub InitClass()
        ' Clinic_id must remain the first column; AddClinicRow writes its value by position. It is
        ' also the value FindByPrimaryKey searches once a key is set on this column.
        m_Clinic_idColumn = New DataColumn("Clinic_id", GetType(Integer), Nothing, MappingType.Element)
        ' Columns.Add assigns the next ordinal, here 0, and attaches the column to this table.
        ' From then on, adding another column with a name already used in the table would make Add
        ' throw DuplicateNameException.
        Me.Columns.Add(m_Clinic_idColumn)
        ' AllowDBNull is set after Add. On a table that already held rows with DBNull in this
        ' column, the setter would throw, but InitClass runs on an empty table, so it cannot.
        m_Clinic_idColumn.AllowDBNull = False
        ' Setting Caption to the same text as the name pins it. If ColumnName is changed later,
        ' Caption keeps the old text instead of following the new name.
        m_Clinic_idColumn.Caption = "Clinic_id"
        ' The Boolean columns accept DBNull, and DBNull is not the same as False. A direct cast of
        ' an unset flag to Boolean fails.
        m_Auto_medical_no_flagColumn = New DataColumn("Auto_medical_no_flag", GetType(Boolean), Nothing, MappingType.Element)
        ' The third constructor argument, Nothing, means no expression, so every column here is a
        ' stored column that rows write to. MappingType.Element makes WriteXml emit each value as
        ' a child element of the row.
        Me.Columns.Add(m_Auto_medical_no_flagColumn)
        ' AllowDBNull already defaults to True for a new DataColumn. Writing it out keeps the rule
        ' visible next to each column, and the same holds for the other nullable columns below.
        m_Auto_medical_no_flagColumn.AllowDBNull = True
        m_Auto_medical_no_flagColumn.Caption = "Auto_medical_no_flag"
        ' Initial_medical_no is an Integer column. Assigning a value such as 3000000000, which is
        ' above Integer.MaxValue (2147483647), fails with a conversion error rather than being cut
        ' down to fit.
        m_Initial_medical_noColumn = New DataColumn("Initial_medical_no", GetType(Integer), Nothing, MappingType.Element)
        Me.Columns.Add(m_Initial_medical_noColumn)
        m_Initial_medical_noColumn.AllowDBNull = True
        m_Initial_medical_noColumn.Caption = "Initial_medical_no"
        ' String columns get no MaxLength here, so MaxLength stays at -1 and text of any length is
        ' accepted.
        m_Clinic_nameColumn = New DataColumn("Clinic_name", GetType(String), Nothing, MappingType.Element)
        Me.Columns.Add(m_Clinic_nameColumn)
        m_Clinic_nameColumn.AllowDBNull = True
        m_Clinic_nameColumn.Caption = "Clinic_name"
        m_Representative_positionColumn = New DataColumn("Representative_position", GetType(String), Nothing, MappingType.Element)
        Me.Columns.Add(m_Representative_positionColumn)
        m_Representative_positionColumn.AllowDBNull = True
        m_Representative_positionColumn.Caption = "Representative_position"
        m_Representative_nameColumn = New DataColumn("Representative_name", GetType(String), Nothing, MappingType.Element)
        Me.Columns.Add(m_Representative_nameColumn)
        m_Representative_nameColumn.AllowDBNull = True
        m_Representative_nameColumn.Caption = "Representative_name"
        ' Zipcode, Phone and Fax are strings, so leading zeros and separators are kept exactly as
        ' entered.
        m_ZipcodeColumn = New DataColumn("Zipcode", GetType(String), Nothing, MappingType.Element)
        Me.Columns.Add(m_ZipcodeColumn)
        m_ZipcodeColumn.AllowDBNull = True
        m_ZipcodeColumn.Caption = "Zipcode"
        m_Address1Column = New DataColumn("Address1", GetType(String), Nothing, MappingType.Element)
        Me.Columns.Add(m_Address1Column)
        m_Address1Column.AllowDBNull = True
        m_Address1Column.Caption = "Address1"
        m_Address2Column = New DataColumn("Address2", GetType(String), Nothing, MappingType.Element)
        Me.Columns.Add(m_Address2Column)
        m_Address2Column.AllowDBNull = True
        m_Address2Column.Caption = "Address2"
        m_PhoneColumn = New DataColumn("Phone", GetType(String), Nothing, MappingType.Element)
        Me.Columns.Add(m_PhoneColumn)
        m_PhoneColumn.AllowDBNull = True
        m_PhoneColumn.Caption = "Phone"
        m_FaxColumn = New DataColumn("Fax", GetType(String), Nothing, MappingType.Element)
        Me.Columns.Add(m_FaxColumn)
        m_FaxColumn.AllowDBNull = True
        m_FaxColumn.Caption = "Fax"
        ' Start_time and End_time are strings, not times, so any sorting or comparison on them is
        ' textual. For example, "9:00" sorts after "10:00" because "9" is greater than "1".
        m_Start_timeColumn = New DataColumn("Start_time", GetType(String), Nothing, MappingType.Element)
        Me.Columns.Add(m_Start_timeColumn)
        m_Start_timeColumn.AllowDBNull = True
        m_Start_timeColumn.Caption = "Start_time"
        m_End_timeColumn = New DataColumn("End_time", GetType(String), Nothing, MappingType.Element)
        Me.Columns.Add(m_End_timeColumn)
        m_End_timeColumn.AllowDBNull = True
        m_End_timeColumn.Caption = "End_time"
        ' Unit_time is an Integer, so unlike Start_time and End_time it sorts and compares by
        ' number. The values 5, 10 and 15 come out in that order, not as 10, 15, 5.
        m_Unit_timeColumn = New DataColumn("Unit_time", GetType(Integer), Nothing, MappingType.Element)
        Me.Columns.Add(m_Unit_timeColumn)
        m_Unit_timeColumn.AllowDBNull = True
        m_Unit_timeColumn.Caption = "Unit_time"
        m_Reserve_repetition_flagColumn = New DataColumn("Reserve_repetition_flag", GetType(Boolean), Nothing, MappingType.Element)
        Me.Columns.Add(m_Reserve_repetition_flagColumn)
        m_Reserve_repetition_flagColumn.AllowDBNull = True
        m_Reserve_repetition_flagColumn.Caption = "Reserve_repetition_flag"
        m_Reserve_start_time_kbnColumn = New DataColumn("Reserve_start_time_kbn", GetType(ReserveStartTime), Nothing, MappingType.Element)
        Me.Columns.Add(m_Reserve_start_time_kbnColumn)
        m_Reserve_start_time_kbnColumn.AllowDBNull = True
        m_Reserve_start_time_kbnColumn.Caption = "Reserve_start_time_kbn"
        ' Blink_minutes accepts DBNull, and 0 is a different value from DBNull. A reader has to
        ' test for DBNull before treating the column as a number.
        m_Blink_minutesColumn = New DataColumn("Blink_minutes", GetType(Integer), Nothing, MappingType.Element)
        Me.Columns.Add(m_Blink_minutesColumn)
        m_Blink_minutesColumn.AllowDBNull = True
        m_Blink_minutesColumn.Caption = "Blink_minutes"
        ' One flag per weekday, starting with Sunday. Each may hold DBNull as well as True or
        ' False, so code reading them has three cases to handle.
        m_Off_sunday_flagColumn = New DataColumn("Off_sunday_flag", GetType(Boolean), Nothing, MappingType.Element)
        Me.Columns.Add(m_Off_sunday_flagColumn)
        m_Off_sunday_flagColumn.AllowDBNull = True
        m_Off_sunday_flagColumn.Caption = "Off_sunday_flag"
        m_Off_monday_flagColumn = New DataColumn("Off_monday_flag", GetType(Boolean), Nothing, MappingType.Element)
        Me.Columns.Add(m_Off_monday_flagColumn)
        m_Off_monday_flagColumn.AllowDBNull = True
        m_Off_monday_flagColumn.Caption = "Off_monday_flag"
        m_Off_tuesday_flagColumn = New DataColumn("Off_tuesday_flag", GetType(Boolean), Nothing, MappingType.Element)
        Me.Columns.Add(m_Off_tuesday_flagColumn)
        m_Off_tuesday_flagColumn.AllowDBNull = True
        m_Off_tuesday_flagColumn.Caption = "Off_tuesday_flag"
        m_Off_wednesday_flagColumn = New DataColumn("Off_wednesday_flag", GetType(Boolean), Nothing, MappingType.Element)
        Me.Columns.Add(m_Off_wednesday_flagColumn)
        m_Off_wednesday_flagColumn.AllowDBNull = True
        m_Off_wednesday_flagColumn.Caption = "Off_wednesday_flag"
        m_Off_thursday_flagColumn = New DataColumn("Off_thursday_flag", GetType(Boolean), Nothing, MappingType.Element)
        Me.Columns.Add(m_Off_thursday_flagColumn)
        m_Off_thursday_flagColumn.AllowDBNull = True
        m_Off_thursday_flagColumn.Caption = "Off_thursday_flag"
        m_Off_friday_flagColumn = New DataColumn("Off_friday_flag", GetType(Boolean), Nothing, MappingType.Element)
        Me.Columns.Add(m_Off_friday_flagColumn)
        m_Off_friday_flagColumn.AllowDBNull = True
        m_Off_friday_flagColumn.Caption = "Off_friday_flag"
        m_Off_saturday_flagColumn = New DataColumn("Off_saturday_flag", GetType(Boolean), Nothing, MappingType.Element)
        Me.Columns.Add(m_Off_saturday_flagColumn)
        m_Off_saturday_flagColumn.AllowDBNull = True
        m_Off_saturday_flagColumn.Caption = "Off_saturday_flag"
        m_Course_expire_kbnColumn = New DataColumn("Course_expire_kbn", GetType(CourseExpireKbn), Nothing, MappingType.Element)
        Me.Columns.Add(m_Course_expire_kbnColumn)
        m_Course_expire_kbnColumn.AllowDBNull = True
        m_Course_expire_kbnColumn.Caption = "Course_expire_kbn"
        m_Course_account_timingColumn = New DataColumn("Course_account_timing", GetType(CourseAccountTiming), Nothing, MappingType.Element)
        Me.Columns.Add(m_Course_account_timingColumn)
        m_Course_account_timingColumn.AllowDBNull = True
        m_Course_account_timingColumn.Caption = "Course_account_timing"
        m_Course_odd_timingColumn = New DataColumn("Course_odd_timing", GetType(CourseOddTiming), Nothing, MappingType.Element)
        Me.Columns.Add(m_Course_odd_timingColumn)
        m_Course_odd_timingColumn.AllowDBNull = True
        m_Course_odd_timingColumn.Caption = "Course_odd_timing"
        m_Course_earmarkedColumn = New DataColumn("Course_earmarked", GetType(CourseEarmarked), Nothing, MappingType.Element)
        Me.Columns.Add(m_Course_earmarkedColumn)
        m_Course_earmarkedColumn.AllowDBNull = True
        m_Course_earmarkedColumn.Caption = "Course_earmarked"
        ' From here on, the Option_ and Pas_ flags follow one pattern: Boolean, DBNull allowed,
        ' and a caption equal to the name. A new flag column needs the same four lines here, plus
        ' a field and a line in InitVars placed at the same position.
        m_Option_point_flagColumn = New DataColumn("Option_point_flag", GetType(Boolean), Nothing, MappingType.Element)
        Me.Columns.Add(m_Option_point_flagColumn)
        m_Option_point_flagColumn.AllowDBNull = True
        m_Option_point_flagColumn.Caption = "Option_point_flag"
        m_Option_schedule_flagColumn = New DataColumn("Option_schedule_flag", GetType(Boolean), Nothing, MappingType.Element)
        Me.Columns.Add(m_Option_schedule_flagColumn)
        m_Option_schedule_flagColumn.AllowDBNull = True
        m_Option_schedule_flagColumn.Caption = "Option_schedule_flag"
        m_Option_receipt_flagColumn = New DataColumn("Option_receipt_flag", GetType(Boolean), Nothing, MappingType.Element)
        Me.Columns.Add(m_Option_receipt_flagColumn)
        m_Option_receipt_flagColumn.AllowDBNull = True
        m_Option_receipt_flagColumn.Caption = "Option_receipt_flag"
        m_Option_image_flagColumn = New DataColumn("Option_image_flag", GetType(Boolean), Nothing, MappingType.Element)
        Me.Columns.Add(m_Option_image_flagColumn)
        m_Option_image_flagColumn.AllowDBNull = True
        m_Option_image_flagColumn.Caption = "Option_image_flag"
        m_Pas_patient_flagColumn = New DataColumn("Pas_patient_flag", GetType(Boolean), Nothing, MappingType.Element)
        Me.Columns.Add(m_Pas_patient_flagColumn)
        m_Pas_patient_flagColumn.AllowDBNull = True
        m_Pas_patient_flagColumn.Caption = "Pas_patient_flag"
        m_Pas_contact_flagColumn = New DataColumn("Pas_contact_flag", GetType(Boolean), Nothing, MappingType.Element)
        Me.Columns.Add(m_Pas_contact_flagColumn)
        m_Pas_contact_flagColumn.AllowDBNull = True
        m_Pas_contact_flagColumn.Caption = "Pas_contact_flag"
        m_Pas_todo_flagColumn = New DataColumn("Pas_todo_flag", GetType(Boolean), Nothing, MappingType.Element)
        Me.Columns.Add(m_Pas_todo_flagColumn)
        m_Pas_todo_flagColumn.AllowDBNull = True
        m_Pas_todo_flagColumn.Caption = "Pas_todo_flag"
        m_Pas_memo_flagColumn = New DataColumn("Pas_memo_flag", GetType(Boolean), Nothing, MappingType.Element)
        Me.Columns.Add(m_Pas_memo_flagColumn)
        m_Pas_memo_flagColumn.AllowDBNull = True
        m_Pas_memo_flagColumn.Caption = "Pas_memo_flag"
        m_Pas_reservation_flagColumn = New DataColumn("Pas_reservation_flag", GetType(Boolean), Nothing, MappingType.Element)
        Me.Columns.Add(m_Pas_reservation_flagColumn)
        m_Pas_reservation_flagColumn.AllowDBNull = True
        m_Pas_reservation_flagColumn.Caption = "Pas_reservation_flag"
        m_Pas_medicalrecord_flagColumn = New DataColumn("Pas_medicalrecord_flag", GetType(Boolean), Nothing, MappingType.Element)
        Me.Columns.Add(m_Pas_medicalrecord_flagColumn)
        m_Pas_medicalrecord_flagColumn.AllowDBNull = True
        m_Pas_medicalrecord_flagColumn.Caption = "Pas_medicalrecord_flag"
        m_Pas_image_flagColumn = New DataColumn("Pas_image_flag", GetType(Boolean), Nothing, MappingType.Element)
        Me.Columns.Add(m_Pas_image_flagColumn)
        m_Pas_image_flagColumn.AllowDBNull = True
        m_Pas_image_flagColumn.Caption = "Pas_image_flag"
        m_Pas_account_flagColumn = New DataColumn("Pas_account_flag", GetType(Boolean), Nothing, MappingType.Element)
        Me.Columns.Add(m_Pas_account_flagColumn)
        m_Pas_account_flagColumn.AllowDBNull = True
        m_Pas_account_flagColumn.Caption = "Pas_account_flag"
        m_Pas_file_flagColumn = New DataColumn("Pas_file_flag", GetType(Boolean), Nothing, MappingType.Element)
        Me.Columns.Add(m_Pas_file_flagColumn)
        m_Pas_file_flagColumn.AllowDBNull = True
        m_Pas_file_flagColumn.Caption = "Pas_file_flag"
        m_Pas_course_flagColumn = New DataColumn("Pas_course_flag", GetType(Boolean), Nothing, MappingType.Element)
        Me.Columns.Add(m_Pas_course_flagColumn)
        m_Pas_course_flagColumn.AllowDBNull = True
        m_Pas_course_flagColumn.Caption = "Pas_course_flag"
        m_Pas_calendar_flagColumn = New DataColumn("Pas_calendar_flag", GetType(Boolean), Nothing, MappingType.Element)
        Me.Columns.Add(m_Pas_calendar_flagColumn)
        m_Pas_calendar_flagColumn.AllowDBNull = True
        m_Pas_calendar_flagColumn.Caption = "Pas_calendar_flag"
        m_Pas_insurance_flagColumn = New DataColumn("Pas_insurance_flag", GetType(Boolean), Nothing, MappingType.Element)
        Me.Columns.Add(m_Pas_insurance_flagColumn)
        m_Pas_insurance_flagColumn.AllowDBNull = True
        m_Pas_insurance_flagColumn.Caption = "Pas_insurance_flag"
        m_Pas_insurance_practice_flagColumn = New DataColumn("Pas_insurance_practice_flag", GetType(Boolean), Nothing, MappingType.Element)
        Me.Columns.Add(m_Pas_insurance_practice_flagColumn)
        m_Pas_insurance_practice_flagColumn.AllowDBNull = True
        m_Pas_insurance_practice_flagColumn.Caption = "Pas_insurance_practice_flag"
        m_Pas_insurance_account_flagColumn = New DataColumn("Pas_insurance_account_flag", GetType(Boolean), Nothing, MappingType.Element)
        Me.Columns.Add(m_Pas_insurance_account_flagColumn)
        m_Pas_insurance_account_flagColumn.AllowDBNull = True
        m_Pas_insurance_account_flagColumn.Caption = "Pas_insurance_account_flag"
        ' Sender_address and Smtp_server are stored exactly as entered, and this table checks
        ' neither value for format.
        m_Sender_addressColumn = New DataColumn("Sender_address", GetType(String), Nothing, MappingType.Element)
        Me.Columns.Add(m_Sender_addressColumn)
        m_Sender_addressColumn.AllowDBNull = True
        m_Sender_addressColumn.Caption = "Sender_address"
        m_Smtp_serverColumn = New DataColumn("Smtp_server", GetType(String), Nothing, MappingType.Element)
        Me.Columns.Add(m_Smtp_serverColumn)
        m_Smtp_serverColumn.AllowDBNull = True
        m_Smtp_serverColumn.Caption = "Smtp_server"
        m_License_dbColumn = New DataColumn("License_db", GetType(String), Nothing, MappingType.Element)
        Me.Columns.Add(m_License_dbColumn)
        m_License_dbColumn.AllowDBNull = True
        m_License_dbColumn.Caption = "License_db"
        ' License_count is an Integer, so a count above 2147483647 cannot be stored and fails when
        ' assigned.
        m_License_countColumn = New DataColumn("License_count", GetType(Integer), Nothing, MappingType.Element)
        Me.Columns.Add(m_License_countColumn)
        m_License_countColumn.AllowDBNull = True
        m_License_countColumn.Caption = "License_count"
        ' License_support_date, and Expire_date below, are Date columns and hold a full DateTime
        ' including the time of day. Comparing only the calendar dates needs the Date part of each
        ' value.
        m_License_support_dateColumn = New DataColumn("License_support_date", GetType(Date), Nothing, MappingType.Element)
        Me.Columns.Add(m_License_support_dateColumn)
        m_License_support_dateColumn.AllowDBNull = True
        m_License_support_dateColumn.Caption = "License_support_date"
        ' Seq is the only column apart from Clinic_id and the audit and state columns that rejects
        ' DBNull. It has to be set before the row is added.
        m_SeqColumn = New DataColumn("Seq", GetType(Integer), Nothing, MappingType.Element)
        Me.Columns.Add(m_SeqColumn)
        m_SeqColumn.AllowDBNull = False
        m_SeqColumn.Caption = "Seq"
        m_Expire_dateColumn = New DataColumn("Expire_date", GetType(Date), Nothing, MappingType.Element)
        Me.Columns.Add(m_Expire_dateColumn)
        m_Expire_dateColumn.AllowDBNull = True
        m_Expire_dateColumn.Caption = "Expire_date"
        ' Reservation_compulsory_input_flag sits between Expire_date and Clinic_code, away from
        ' the other flags, at ordinal 53. Positional code has to use that number rather than the
        ' range of a flag group.
        m_Reservation_compulsory_input_flagColumn = New DataColumn("Reservation_compulsory_input_flag", GetType(Boolean), Nothing, MappingType.Element)
        Me.Columns.Add(m_Reservation_compulsory_input_flagColumn)
        m_Reservation_compulsory_input_flagColumn.AllowDBNull = True
        m_Reservation_compulsory_input_flagColumn.Caption = "Reservation_compulsory_input_flag"
        ' Clinic_code has no unique constraint here, so two rows may hold the same code.
        m_Clinic_codeColumn = New DataColumn("Clinic_code", GetType(String), Nothing, MappingType.Element)
        Me.Columns.Add(m_Clinic_codeColumn)
        m_Clinic_codeColumn.AllowDBNull = True
        m_Clinic_codeColumn.Caption = "Clinic_code"
        m_Clinic_receipt_nameColumn = New DataColumn("Clinic_receipt_name", GetType(String), Nothing, MappingType.Element)
        Me.Columns.Add(m_Clinic_receipt_nameColumn)
        m_Clinic_receipt_nameColumn.AllowDBNull = True
        m_Clinic_receipt_nameColumn.Caption = "Clinic_receipt_name"
        ' Establish is a String column, so whatever it holds is compared and sorted as text.
        m_EstablishColumn = New DataColumn("Establish", GetType(String), Nothing, MappingType.Element)
        Me.Columns.Add(m_EstablishColumn)
        m_EstablishColumn.AllowDBNull = True
        m_EstablishColumn.Caption = "Establish"
        m_Medical_kbnColumn = New DataColumn("Medical_kbn", GetType(MedicalKbn), Nothing, MappingType.Element)
        Me.Columns.Add(m_Medical_kbnColumn)
        m_Medical_kbnColumn.AllowDBNull = True
        m_Medical_kbnColumn.Caption = "Medical_kbn"
        ' Prefecture_code is a string, so a code such as "01" keeps its leading zero instead of
        ' becoming 1.
        m_Prefecture_codeColumn = New DataColumn("Prefecture_code", GetType(String), Nothing, MappingType.Element)
        Me.Columns.Add(m_Prefecture_codeColumn)
        m_Prefecture_codeColumn.AllowDBNull = True
        m_Prefecture_codeColumn.Caption = "Prefecture_code"
        m_Syoho_kbnColumn = New DataColumn("Syoho_kbn", GetType(ShohoKbn), Nothing, MappingType.Element)
        Me.Columns.Add(m_Syoho_kbnColumn)
        m_Syoho_kbnColumn.AllowDBNull = True
        m_Syoho_kbnColumn.Caption = "Syoho_kbn"
        ' Medical_no_digits accepts any Integer, including 0 and negative values, because no range
        ' rule is set on the column.
        m_Medical_no_digitsColumn = New DataColumn("Medical_no_digits", GetType(Integer), Nothing, MappingType.Element)
        Me.Columns.Add(m_Medical_no_digitsColumn)
        m_Medical_no_digitsColumn.AllowDBNull = True
        m_Medical_no_digitsColumn.Caption = "Medical_no_digits"
        m_Option_eye_flagColumn = New DataColumn("Option_eye_flag", GetType(Boolean), Nothing, MappingType.Element)
        Me.Columns.Add(m_Option_eye_flagColumn)
        m_Option_eye_flagColumn.AllowDBNull = True
        m_Option_eye_flagColumn.Caption = "Option_eye_flag"
        m_Option_qrcode_flagColumn = New DataColumn("Option_qrcode_flag", GetType(Boolean), Nothing, MappingType.Element)
        Me.Columns.Add(m_Option_qrcode_flagColumn)
        m_Option_qrcode_flagColumn.AllowDBNull = True
        m_Option_qrcode_flagColumn.Caption = "Option_qrcode_flag"
        m_Option_multi_server_flagColumn = New DataColumn("Option_multi_server_flag", GetType(Boolean), Nothing, MappingType.Element)
        Me.Columns.Add(m_Option_multi_server_flagColumn)
        m_Option_multi_server_flagColumn.AllowDBNull = True
        m_Option_multi_server_flagColumn.Caption = "Option_multi_server_flag"
        m_Option_migrated_flagColumn = New DataColumn("Option_migrated_flag", GetType(Boolean), Nothing, MappingType.Element)
        Me.Columns.Add(m_Option_migrated_flagColumn)
        m_Option_migrated_flagColumn.AllowDBNull = True
        m_Option_migrated_flagColumn.Caption = "Option_migrated_flag"
        m_Generic_kbnColumn = New DataColumn("Generic_kbn", GetType(GenericKbn), Nothing, MappingType.Element)
        Me.Columns.Add(m_Generic_kbnColumn)
        m_Generic_kbnColumn.AllowDBNull = True
        m_Generic_kbnColumn.Caption = "Generic_kbn"
        m_Option_interview_sheet_flagColumn = New DataColumn("Option_interview_sheet_flag", GetType(Boolean), Nothing, MappingType.Element)
        Me.Columns.Add(m_Option_interview_sheet_flagColumn)
        m_Option_interview_sheet_flagColumn.AllowDBNull = True
        m_Option_interview_sheet_flagColumn.Caption = "Option_interview_sheet_flag"
        m_Option_dental_formula_flagColumn = New DataColumn("Option_dental_formula_flag", GetType(Boolean), Nothing, MappingType.Element)
        Me.Columns.Add(m_Option_dental_formula_flagColumn)
        m_Option_dental_formula_flagColumn.AllowDBNull = True
        m_Option_dental_formula_flagColumn.Caption = "Option_dental_formula_flag"
        m_Option_kinki_check_flagColumn = New DataColumn("Option_kinki_check_flag", GetType(Boolean), Nothing, MappingType.Element)
        Me.Columns.Add(m_Option_kinki_check_flagColumn)
        m_Option_kinki_check_flagColumn.AllowDBNull = True
        m_Option_kinki_check_flagColumn.Caption = "Option_kinki_check_flag"
        m_Option_examination_card_flagColumn = New DataColumn("Option_examination_card_flag", GetType(Boolean), Nothing, MappingType.Element)
        Me.Columns.Add(m_Option_examination_card_flagColumn)
        m_Option_examination_card_flagColumn.AllowDBNull = True
        m_Option_examination_card_flagColumn.Caption = "Option_examination_card_flag"
        m_Option_pconnect_flagColumn = New DataColumn("Option_pconnect_flag", GetType(Boolean), Nothing, MappingType.Element)
        Me.Columns.Add(m_Option_pconnect_flagColumn)
        m_Option_pconnect_flagColumn.AllowDBNull = True
        m_Option_pconnect_flagColumn.Caption = "Option_pconnect_flag"
        m_Option_drugs_info_flagColumn = New DataColumn("Option_drugs_info_flag", GetType(Boolean), Nothing, MappingType.Element)
        Me.Columns.Add(m_Option_drugs_info_flagColumn)
        m_Option_drugs_info_flagColumn.AllowDBNull = True
        m_Option_drugs_info_flagColumn.Caption = "Option_drugs_info_flag"
        m_Accounting_default_kbnColumn = New DataColumn("Accounting_default_kbn", GetType(AccountingDefault), Nothing, MappingType.Element)
        Me.Columns.Add(m_Accounting_default_kbnColumn)
        m_Accounting_default_kbnColumn.AllowDBNull = True
        m_Accounting_default_kbnColumn.Caption = "Accounting_default_kbn"
        m_Course_expire_day_kbnColumn = New DataColumn("Course_expire_day_kbn", GetType(CourseExpireDayKbn), Nothing, MappingType.Element)
        Me.Columns.Add(m_Course_expire_day_kbnColumn)
        m_Course_expire_day_kbnColumn.AllowDBNull = True
        m_Course_expire_day_kbnColumn.Caption = "Course_expire_day_kbn"
        ' The three priority colours share one enum type and are set independently. Nothing here
        ' prevents two of them from holding the same value.
        m_Priority_patient_color1Column = New DataColumn("Priority_patient_color1", GetType(PriorityPatientColor), Nothing, MappingType.Element)
        Me.Columns.Add(m_Priority_patient_color1Column)
        m_Priority_patient_color1Column.AllowDBNull = True
        m_Priority_patient_color1Column.Caption = "Priority_patient_color1"
        m_Priority_patient_color2Column = New DataColumn("Priority_patient_color2", GetType(PriorityPatientColor), Nothing, MappingType.Element)
        Me.Columns.Add(m_Priority_patient_color2Column)
        m_Priority_patient_color2Column.AllowDBNull = True
        m_Priority_patient_color2Column.Caption = "Priority_patient_color2"
        m_Priority_patient_color3Column = New DataColumn("Priority_patient_color3", GetType(PriorityPatientColor), Nothing, MappingType.Element)
        Me.Columns.Add(m_Priority_patient_color3Column)
        m_Priority_patient_color3Column.AllowDBNull = True
        m_Priority_patient_color3Column.Caption = "Priority_patient_color3"
        m_Comment_kbnColumn = New DataColumn("Comment_kbn", GetType(Commentkbn), Nothing, MappingType.Element)
        Me.Columns.Add(m_Comment_kbnColumn)
        m_Comment_kbnColumn.AllowDBNull = True
        m_Comment_kbnColumn.Caption = "Comment_kbn"
        m_Option_online_reservation_flagColumn = New DataColumn("Option_online_reservation_flag", GetType(Boolean), Nothing, MappingType.Element)
        Me.Columns.Add(m_Option_online_reservation_flagColumn)
        m_Option_online_reservation_flagColumn.AllowDBNull = True
        m_Option_online_reservation_flagColumn.Caption = "Option_online_reservation_flag"
        m_Option_cash_drawer_flagColumn = New DataColumn("Option_cash_drawer_flag", GetType(Boolean), Nothing, MappingType.Element)
        Me.Columns.Add(m_Option_cash_drawer_flagColumn)
        m_Option_cash_drawer_flagColumn.AllowDBNull = True
        m_Option_cash_drawer_flagColumn.Caption = "Option_cash_drawer_flag"
        m_Option_cash_change_flagColumn = New DataColumn("Option_cash_change_flag", GetType(Boolean), Nothing, MappingType.Element)
        Me.Columns.Add(m_Option_cash_change_flagColumn)
        m_Option_cash_change_flagColumn.AllowDBNull = True
        m_Option_cash_change_flagColumn.Caption = "Option_cash_change_flag"
        m_Option_monshin_flagColumn = New DataColumn("Option_monshin_flag", GetType(Boolean), Nothing, MappingType.Element)
        Me.Columns.Add(m_Option_monshin_flagColumn)
        m_Option_monshin_flagColumn.AllowDBNull = True
        m_Option_monshin_flagColumn.Caption = "Option_monshin_flag"
        ' Only this column names its enum type with the full namespace,
        ' FENDAZA.Common.AutoTimeKbn. The other enum types are reached through the Imports at the
        ' top.
        m_Auto_time_kbnColumn = New DataColumn("Auto_time_kbn", GetType(FENDAZA.Common.AutoTimeKbn), Nothing, MappingType.Element)
        Me.Columns.Add(m_Auto_time_kbnColumn)
        m_Auto_time_kbnColumn.AllowDBNull = True
        m_Auto_time_kbnColumn.Caption = "Auto_time_kbn"
        m_Discount_decimals_kbnColumn = New DataColumn("Discount_decimals_kbn", GetType(DecimalsKbn), Nothing, MappingType.Element)
        Me.Columns.Add(m_Discount_decimals_kbnColumn)
        m_Discount_decimals_kbnColumn.AllowDBNull = True
        m_Discount_decimals_kbnColumn.Caption = "Discount_decimals_kbn"
        m_Medicalrecord71_view_flagColumn = New DataColumn("Medicalrecord71_view_flag", GetType(Boolean), Nothing, MappingType.Element)
        Me.Columns.Add(m_Medicalrecord71_view_flagColumn)
        m_Medicalrecord71_view_flagColumn.AllowDBNull = True
        m_Medicalrecord71_view_flagColumn.Caption = "Medicalrecord71_view_flag"
        ' Clinic_name_receipt_file holds text only, and the table does not check what that text
        ' refers to.
        m_Clinic_name_receipt_fileColumn = New DataColumn("Clinic_name_receipt_file", GetType(String), Nothing, MappingType.Element)
        Me.Columns.Add(m_Clinic_name_receipt_fileColumn)
        m_Clinic_name_receipt_fileColumn.AllowDBNull = True
        m_Clinic_name_receipt_fileColumn.Caption = "Clinic_name_receipt_file"
        m_Option_video_chat_flagColumn = New DataColumn("Option_video_chat_flag", GetType(Boolean), Nothing, MappingType.Element)
        Me.Columns.Add(m_Option_video_chat_flagColumn)
        m_Option_video_chat_flagColumn.AllowDBNull = True
        m_Option_video_chat_flagColumn.Caption = "Option_video_chat_flag"
        ' Unlike Clinic_id, Base_id accepts DBNull, and no relation or foreign key to another
        ' table is defined on it here.
        m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, MappingType.Element)
        Me.Columns.Add(m_Base_idColumn)
        m_Base_idColumn.AllowDBNull = True
        m_Base_idColumn.Caption = "Base_id"
        ' Create_date, Create_user_id, Update_date, Update_user_id and Data_state all reject
        ' DBNull. The caller has to fill them before the row is added.
        m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, MappingType.Element)
        Me.Columns.Add(m_Create_dateColumn)
        m_Create_dateColumn.AllowDBNull = False
        m_Create_dateColumn.Caption = "Create_date"
        m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, MappingType.Element)
        Me.Columns.Add(m_Create_user_idColumn)
        m_Create_user_idColumn.AllowDBNull = False
        m_Create_user_idColumn.Caption = "Create_user_id"
        m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, MappingType.Element)
        Me.Columns.Add(m_Update_dateColumn)
        m_Update_dateColumn.AllowDBNull = False
        m_Update_dateColumn.Caption = "Update_date"
        m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, MappingType.Element)
        Me.Columns.Add(m_Update_user_idColumn)
        m_Update_user_idColumn.AllowDBNull = False
        m_Update_user_idColumn.Caption = "Update_user_id"
        ' Data_state is the last column, at ordinal 92. It is the only column that rejects DBNull
        ' and is typed by an enum; the other six are Integer or Date.
        m_Data_stateColumn = New DataColumn("Data_state", GetType(DataState), Nothing, MappingType.Element)
        Me.Columns.Add(m_Data_stateColumn)
        m_Data_stateColumn.AllowDBNull = False
        m_Data_stateColumn.Caption = "Data_state"
    End Sub

    ''' <summary>
    ''' Returns a detached row with this table's columns. It is not in Rows and not counted until it
    ''' is passed to AddClinicRow. The cast cannot fail because NewRow goes through
    ''' NewRowFromBuilder.
    ''' </summary>
    Public Function NewClinicRow() As ClinicRow
        ' The returned row stays in RowState Detached until AddClinicRow puts it in Rows, where it
        ' becomes Added.
        Return CType(NewRow(), ClinicRow)
    End Function

    ''' <summary>
    ''' Every row the base class makes for this table, from NewRow or from loading data, is created
    ''' here. That is what lets Item, NewClinicRow and FindByPrimaryKey cast to ClinicRow without
    ''' failing. Returning any other row type would break those casts.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        ' The builder carries the link to this table and reaches the DataRow base through the
        ' ClinicRow constructor. That is how a row made here belongs to this table.
        Return New ClinicRow(builder)
    End Function

    ''' <summary>
    ''' Must name the same type that NewRowFromBuilder creates. The base class uses it as the
    ''' element type of row arrays it builds, such as the result of Select.
    ''' </summary>
    Protected Overrides Function GetRowType() As Type
        ' Worked example: Select("Seq = 1") on this table returns an array whose runtime type is
        ' ClinicRow(). The whole array can therefore be cast to ClinicRow() without checking each
        ' item.
        Return GetType(ClinicRow)
    End Function

    ''' <summary>
    ''' Each of these four overrides only calls MyBase, and that base call is what raises the
    ''' matching RowChanged, RowChanging, RowDeleted or RowDeleting event. Dropping the base call
    ''' from any of them would stop handlers of that event from being notified.
    ''' </summary>
    Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
        ' Handlers of RowChanged run inside this call, after the change is in place. An exception
        ' from a handler comes out of the Add, edit or AcceptChanges that caused it.
        MyBase.OnRowChanged(e)
    End Sub

    Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
        ' RowChanging is raised before the change is committed. A handler that throws here stops
        ' the change from being applied.
        MyBase.OnRowChanging(e)
    End Sub

    Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
        ' RemoveClinicRow also passes through RowDeleting and RowDeleted, because Rows.Remove
        ' deletes the row before it removes it.
        MyBase.OnRowDeleted(e)
    End Sub

    Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
        ' A handler of RowDeleting that throws prevents the deletion, in the same way as for
        ' RowChanging.
        MyBase.OnRowDeleting(e)
    End Sub

    ''' <summary>
    ''' Removes the row from Rows at once instead of marking it Deleted. Afterwards no deleted state
    ''' is left for a data adapter to send. Throws ArgumentException when the row is not in this
    ''' table.
    ''' </summary>
    Public Sub RemoveClinicRow(ByVal row As ClinicRow)
        ' Worked example: with rows A and B in the table, RemoveClinicRow(A) leaves Count at 1 and
        ' A detached. A later call to AddClinicRow(A) can put A back.
        Rows.Remove(row)
    End Sub

    ''' <summary>
    ''' Creates a row, sets only Clinic_id to 0, adds it and returns it. Every other column keeps
    ''' its DefaultValue, and InitClass sets no DefaultValue, so that is DBNull.
    ''' </summary>
    Public Function AddClinicRow() As ClinicRow
        ' At this point the row is Detached and holds DBNull in every column, before the ItemArray
        ' assignment below writes Clinic_id.
        Dim row As ClinicRow = CType(NewRow(), ClinicRow)
        ' ItemArray is positional and may be shorter than the column list. The single element goes
        ' to ordinal 0, which is Clinic_id only because InitClass adds that column first.
        ' Reordering InitClass would write this 0 into a different column.
        row.ItemArray = New Object() {0}
        Rows.Add(row)
        ' The row returned is the same object that now sits in Rows, so later edits made through
        ' it are recorded as changes to the table.
        Return row
    End Function
End Class
End Namespace
