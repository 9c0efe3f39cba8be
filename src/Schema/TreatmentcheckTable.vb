Namespace Schema
''' <summary>
''' DebuggerStepThrough makes the debugger step over this class's members instead of into them when
''' stepping through calling code.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class TreatmentcheckTable
    Inherits DataTable

    ''' <summary>
    ''' The table has forty columns, and each has a cached field here. InitClass sets the fields
    ''' when the table is constructed, and InitVars sets them again by name after Clone.
    ''' Treatmentcheck_id and Patient_id are Integer columns.
    ''' </summary>
    Private m_Treatmentcheck_idColumn As DataColumn
    Private m_Patient_idColumn As DataColumn
    ''' <summary>
    ''' Reservation_time is typed Date just like Reservation_date. A time of day is therefore held
    ''' inside a full DateTime value, and the date part stored with it is whatever the caller wrote.
    ''' </summary>
    Private m_Reservation_dateColumn As DataColumn
    Private m_Reservation_timeColumn As DataColumn
    ''' <summary>
    ''' Check_date is DateTime and Check_staff_id is Integer. Nothing in this table links the staff
    ''' id to another table.
    ''' </summary>
    Private m_Check_dateColumn As DataColumn
    Private m_Check_staff_idColumn As DataColumn
    ''' <summary>
    ''' Remarks_payment is a free String column, separate from the general Remarks column further
    ''' down.
    ''' </summary>
    Private m_Remarks_paymentColumn As DataColumn
    ''' <summary>
    ''' This is the first of five identical four-column blocks, for blood, ns, ecg, xp and ct. Each
    ''' block holds a reservation date, a reservation time (also DateTime), a bring date and an
    ''' Integer check staff id. A change to one block's layout does not carry over to the others.
    ''' </summary>
    Private m_Exam_blood_reservation_dateColumn As DataColumn
    Private m_Exam_blood_reservation_timeColumn As DataColumn
    Private m_Exam_blood_bring_dateColumn As DataColumn
    Private m_Exam_blood_check_staff_idColumn As DataColumn
    ''' <summary>
    ''' The ns block follows the same reservation date, reservation time, bring date and check staff
    ''' id pattern as the blood block.
    ''' </summary>
    Private m_Exam_ns_reservation_dateColumn As DataColumn
    Private m_Exam_ns_reservation_timeColumn As DataColumn
    Private m_Exam_ns_bring_dateColumn As DataColumn
    Private m_Exam_ns_check_staff_idColumn As DataColumn
    ''' <summary>
    ''' The ecg block follows the same four-column pattern.
    ''' </summary>
    Private m_Exam_ecg_reservation_dateColumn As DataColumn
    Private m_Exam_ecg_reservation_timeColumn As DataColumn
    Private m_Exam_ecg_bring_dateColumn As DataColumn
    Private m_Exam_ecg_check_staff_idColumn As DataColumn
    ''' <summary>
    ''' The xp block follows the same four-column pattern.
    ''' </summary>
    Private m_Exam_xp_reservation_dateColumn As DataColumn
    Private m_Exam_xp_reservation_timeColumn As DataColumn
    Private m_Exam_xp_bring_dateColumn As DataColumn
    Private m_Exam_xp_check_staff_idColumn As DataColumn
    ''' <summary>
    ''' The ct block is the last of the five exam blocks and has the same layout.
    ''' </summary>
    Private m_Exam_ct_reservation_dateColumn As DataColumn
    Private m_Exam_ct_reservation_timeColumn As DataColumn
    Private m_Exam_ct_bring_dateColumn As DataColumn
    Private m_Exam_ct_check_staff_idColumn As DataColumn
    ''' <summary>
    ''' There are six Model date columns, all DateTime. Model_arrival_date and Model_arrival_date_2
    ''' are independent columns, and nothing here keeps them consistent.
    ''' </summary>
    Private m_Model_requested_dateColumn As DataColumn
    Private m_Model_estimated_arrival_dateColumn As DataColumn
    Private m_Model_arrival_dateColumn As DataColumn
    Private m_Model_create_dateColumn As DataColumn
    Private m_Model_korea_requested_dateColumn As DataColumn
    Private m_Model_arrival_date_2Column As DataColumn
    ''' <summary>
    ''' Remarks is a String column, and Base_id is Integer.
    ''' </summary>
    Private m_RemarksColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    ''' <summary>
    ''' Create_date and Update_date are DateTime, and the two user ids are Integer.
    ''' </summary>
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    ''' <summary>
    ''' Data_state is declared as Integer in InitClass, not as the DataState enum, so values read
    ''' from this column come back as Integer.
    ''' </summary>
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' TableName becomes "TreatmentcheckTable". InitClass adds all forty columns before the
    ''' instance is returned, so no caller ever sees a partial schema.
    ''' </summary>
    Friend Sub New()
        MyBase.New("TreatmentcheckTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Like every accessor below, this returns the cached field with no lookup. It is Nothing only
    ''' if InitVars found no column of that name.
    ''' </summary>
    Friend ReadOnly Property Treatmentcheck_idColumn() As DataColumn
        Get
            Return Me.m_Treatmentcheck_idColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_idColumn() As DataColumn
        Get
            Return Me.m_Patient_idColumn
        End Get
    End Property

    ''' <summary>
    ''' This returns the DateTime column that holds the date of the reservation. Its time-of-day
    ''' partner is Reservation_timeColumn.
    ''' </summary>
    Friend ReadOnly Property Reservation_dateColumn() As DataColumn
        Get
            Return Me.m_Reservation_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Reservation_timeColumn() As DataColumn
        Get
            Return Me.m_Reservation_timeColumn
        End Get
    End Property

    Friend ReadOnly Property Check_dateColumn() As DataColumn
        Get
            Return Me.m_Check_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Check_staff_idColumn() As DataColumn
        Get
            Return Me.m_Check_staff_idColumn
        End Get
    End Property

    Friend ReadOnly Property Remarks_paymentColumn() As DataColumn
        Get
            Return Me.m_Remarks_paymentColumn
        End Get
    End Property

    ''' <summary>
    ''' The blood accessors, like the other exam blocks, expose four columns each, in the same order
    ''' as InitClass adds them.
    ''' </summary>
    Friend ReadOnly Property Exam_blood_reservation_dateColumn() As DataColumn
        Get
            Return Me.m_Exam_blood_reservation_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Exam_blood_reservation_timeColumn() As DataColumn
        Get
            Return Me.m_Exam_blood_reservation_timeColumn
        End Get
    End Property

    Friend ReadOnly Property Exam_blood_bring_dateColumn() As DataColumn
        Get
            Return Me.m_Exam_blood_bring_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Exam_blood_check_staff_idColumn() As DataColumn
        Get
            Return Me.m_Exam_blood_check_staff_idColumn
        End Get
    End Property

    Friend ReadOnly Property Exam_ns_reservation_dateColumn() As DataColumn
        Get
            Return Me.m_Exam_ns_reservation_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Exam_ns_reservation_timeColumn() As DataColumn
        Get
            Return Me.m_Exam_ns_reservation_timeColumn
        End Get
    End Property

    Friend ReadOnly Property Exam_ns_bring_dateColumn() As DataColumn
        Get
            Return Me.m_Exam_ns_bring_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Exam_ns_check_staff_idColumn() As DataColumn
        Get
            Return Me.m_Exam_ns_check_staff_idColumn
        End Get
    End Property

    Friend ReadOnly Property Exam_ecg_reservation_dateColumn() As DataColumn
        Get
            Return Me.m_Exam_ecg_reservation_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Exam_ecg_reservation_timeColumn() As DataColumn
        Get
            Return Me.m_Exam_ecg_reservation_timeColumn
        End Get
    End Property

    Friend ReadOnly Property Exam_ecg_bring_dateColumn() As DataColumn
        Get
            Return Me.m_Exam_ecg_bring_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Exam_ecg_check_staff_idColumn() As DataColumn
        Get
            Return Me.m_Exam_ecg_check_staff_idColumn
        End Get
    End Property

    Friend ReadOnly Property Exam_xp_reservation_dateColumn() As DataColumn
        Get
            Return Me.m_Exam_xp_reservation_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Exam_xp_reservation_timeColumn() As DataColumn
        Get
            Return Me.m_Exam_xp_reservation_timeColumn
        End Get
    End Property

    Friend ReadOnly Property Exam_xp_bring_dateColumn() As DataColumn
        Get
            Return Me.m_Exam_xp_bring_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Exam_xp_check_staff_idColumn() As DataColumn
        Get
            Return Me.m_Exam_xp_check_staff_idColumn
        End Get
    End Property

    Friend ReadOnly Property Exam_ct_reservation_dateColumn() As DataColumn
        Get
            Return Me.m_Exam_ct_reservation_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Exam_ct_reservation_timeColumn() As DataColumn
        Get
            Return Me.m_Exam_ct_reservation_timeColumn
        End Get
    End Property

    Friend ReadOnly Property Exam_ct_bring_dateColumn() As DataColumn
        Get
            Return Me.m_Exam_ct_bring_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Exam_ct_check_staff_idColumn() As DataColumn
        Get
            Return Me.m_Exam_ct_check_staff_idColumn
        End Get
    End Property

    ''' <summary>
    ''' The Model accessors return DateTime columns only.
    ''' </summary>
    Friend ReadOnly Property Model_requested_dateColumn() As DataColumn
        Get
            Return Me.m_Model_requested_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Model_estimated_arrival_dateColumn() As DataColumn
        Get
            Return Me.m_Model_estimated_arrival_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Model_arrival_dateColumn() As DataColumn
        Get
            Return Me.m_Model_arrival_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Model_create_dateColumn() As DataColumn
        Get
            Return Me.m_Model_create_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Model_korea_requested_dateColumn() As DataColumn
        Get
            Return Me.m_Model_korea_requested_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Model_arrival_date_2Column() As DataColumn
        Get
            Return Me.m_Model_arrival_date_2Column
        End Get
    End Property

    Friend ReadOnly Property RemarksColumn() As DataColumn
        Get
            Return Me.m_RemarksColumn
        End Get
    End Property

    Friend ReadOnly Property Base_idColumn() As DataColumn
        Get
            Return Me.m_Base_idColumn
        End Get
    End Property

    Friend ReadOnly Property Create_dateColumn() As DataColumn
        Get
            Return Me.m_Create_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Create_user_idColumn() As DataColumn
        Get
            Return Me.m_Create_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Update_dateColumn() As DataColumn
        Get
            Return Me.m_Update_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Update_user_idColumn() As DataColumn
        Get
            Return Me.m_Update_user_idColumn
        End Get
    End Property

    ''' <summary>
    ''' This returns the Integer-typed Data_state column, whose type differs from the same-named
    ''' column in the other tables shown.
    ''' </summary>
    Friend ReadOnly Property Data_stateColumn() As DataColumn
        Get
            Return Me.m_Data_stateColumn
        End Get
    End Property

    ''' <summary>
    ''' Rows.Add throws if row is Nothing or already belongs to a table. Add a row from
    ''' NewTreatmentcheckRow once, after filling its columns.
    ''' </summary>
    Public Sub AddTreatmentcheckRow(ByVal row As TreatmentcheckRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' MyBase.Clone gets its new instance from CreateInstance and copies this table's schema into
    ''' it without rows. InitVars must then run so that all forty fields of the copy refer to
    ''' columns in the copy's own Columns collection.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As TreatmentcheckTable = CType(MyBase.Clone, TreatmentcheckTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' The instance has to be a TreatmentcheckTable, or the CType in Clone would fail.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New TreatmentcheckTable()
    End Function

    ''' <summary>
    ''' All forty names must match InitClass exactly. The indexer returns Nothing for an unknown
    ''' name, so a misspelling breaks only the matching accessor, and only when it is later used.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Treatmentcheck_idColumn = Me.Columns("Treatmentcheck_id")
        Me.m_Patient_idColumn = Me.Columns("Patient_id")
        Me.m_Reservation_dateColumn = Me.Columns("Reservation_date")
        Me.m_Reservation_timeColumn = Me.Columns("Reservation_time")
        Me.m_Check_dateColumn = Me.Columns("Check_date")
        Me.m_Check_staff_idColumn = Me.Columns("Check_staff_id")
        Me.m_Remarks_paymentColumn = Me.Columns("Remarks_payment")
        ' The five exam blocks are rebound in the same blood, ns, ecg, xp, ct order used in
        ' InitClass.
        Me.m_Exam_blood_reservation_dateColumn = Me.Columns("Exam_blood_reservation_date")
        Me.m_Exam_blood_reservation_timeColumn = Me.Columns("Exam_blood_reservation_time")
        Me.m_Exam_blood_bring_dateColumn = Me.Columns("Exam_blood_bring_date")
        Me.m_Exam_blood_check_staff_idColumn = Me.Columns("Exam_blood_check_staff_id")
        Me.m_Exam_ns_reservation_dateColumn = Me.Columns("Exam_ns_reservation_date")
        Me.m_Exam_ns_reservation_timeColumn = Me.Columns("Exam_ns_reservation_time")
        Me.m_Exam_ns_bring_dateColumn = Me.Columns("Exam_ns_bring_date")
        Me.m_Exam_ns_check_staff_idColumn = Me.Columns("Exam_ns_check_staff_id")
        Me.m_Exam_ecg_reservation_dateColumn = Me.Columns("Exam_ecg_reservation_date")
        Me.m_Exam_ecg_reservation_timeColumn = Me.Columns("Exam_ecg_reservation_time")
        Me.m_Exam_ecg_bring_dateColumn = Me.Columns("Exam_ecg_bring_date")
        Me.m_Exam_ecg_check_staff_idColumn = Me.Columns("Exam_ecg_check_staff_id")
        Me.m_Exam_xp_reservation_dateColumn = Me.Columns("Exam_xp_reservation_date")
        Me.m_Exam_xp_reservation_timeColumn = Me.Columns("Exam_xp_reservation_time")
        Me.m_Exam_xp_bring_dateColumn = Me.Columns("Exam_xp_bring_date")
        Me.m_Exam_xp_check_staff_idColumn = Me.Columns("Exam_xp_check_staff_id")
        Me.m_Exam_ct_reservation_dateColumn = Me.Columns("Exam_ct_reservation_date")
        Me.m_Exam_ct_reservation_timeColumn = Me.Columns("Exam_ct_reservation_time")
        Me.m_Exam_ct_bring_dateColumn = Me.Columns("Exam_ct_bring_date")
        Me.m_Exam_ct_check_staff_idColumn = Me.Columns("Exam_ct_check_staff_id")
        ' These six Model lookups must use the same names as the columns added in InitClass.
        Me.m_Model_requested_dateColumn = Me.Columns("Model_requested_date")
        Me.m_Model_estimated_arrival_dateColumn = Me.Columns("Model_estimated_arrival_date")
        Me.m_Model_arrival_dateColumn = Me.Columns("Model_arrival_date")
        Me.m_Model_create_dateColumn = Me.Columns("Model_create_date")
        Me.m_Model_korea_requested_dateColumn = Me.Columns("Model_korea_requested_date")
        Me.m_Model_arrival_date_2Column = Me.Columns("Model_arrival_date_2")
        Me.m_RemarksColumn = Me.Columns("Remarks")
        ' The shared trailing columns are rebound last, starting with Base_id.
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' The add order fixes each column's ordinal. Treatmentcheck_id is 0, Patient_id 1, the
    ''' reservation and check columns 2 to 5, and Remarks_payment 6. Exam block k (blood 0 to ct 4)
    ''' starts at 7 + 4k, so the ct block starts at 7 + 16 = 23. Each column has no expression and
    ''' maps to an XML element.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Treatmentcheck_idColumn = New DataColumn("Treatmentcheck_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Treatmentcheck_idColumn)
        Me.m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_idColumn)
        Me.m_Reservation_dateColumn = New DataColumn("Reservation_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reservation_dateColumn)
        ' This column is DateTime like Reservation_date, so one reservation is held as two
        ' separate DateTime values.
        Me.m_Reservation_timeColumn = New DataColumn("Reservation_time", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reservation_timeColumn)
        Me.m_Check_dateColumn = New DataColumn("Check_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Check_dateColumn)
        Me.m_Check_staff_idColumn = New DataColumn("Check_staff_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Check_staff_idColumn)
        Me.m_Remarks_paymentColumn = New DataColumn("Remarks_payment", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Remarks_paymentColumn)
        ' The blood block takes ordinals 7 to 10: reservation date, reservation time, bring date,
        ' then check staff id.
        Me.m_Exam_blood_reservation_dateColumn = New DataColumn("Exam_blood_reservation_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Exam_blood_reservation_dateColumn)
        Me.m_Exam_blood_reservation_timeColumn = New DataColumn("Exam_blood_reservation_time", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Exam_blood_reservation_timeColumn)
        Me.m_Exam_blood_bring_dateColumn = New DataColumn("Exam_blood_bring_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Exam_blood_bring_dateColumn)
        Me.m_Exam_blood_check_staff_idColumn = New DataColumn("Exam_blood_check_staff_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Exam_blood_check_staff_idColumn)
        ' The ns block takes ordinals 11 to 14 in the same order.
        Me.m_Exam_ns_reservation_dateColumn = New DataColumn("Exam_ns_reservation_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Exam_ns_reservation_dateColumn)
        Me.m_Exam_ns_reservation_timeColumn = New DataColumn("Exam_ns_reservation_time", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Exam_ns_reservation_timeColumn)
        Me.m_Exam_ns_bring_dateColumn = New DataColumn("Exam_ns_bring_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Exam_ns_bring_dateColumn)
        Me.m_Exam_ns_check_staff_idColumn = New DataColumn("Exam_ns_check_staff_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Exam_ns_check_staff_idColumn)
        ' The ecg block takes ordinals 15 to 18.
        Me.m_Exam_ecg_reservation_dateColumn = New DataColumn("Exam_ecg_reservation_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Exam_ecg_reservation_dateColumn)
        Me.m_Exam_ecg_reservation_timeColumn = New DataColumn("Exam_ecg_reservation_time", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Exam_ecg_reservation_timeColumn)
        Me.m_Exam_ecg_bring_dateColumn = New DataColumn("Exam_ecg_bring_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Exam_ecg_bring_dateColumn)
        Me.m_Exam_ecg_check_staff_idColumn = New DataColumn("Exam_ecg_check_staff_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Exam_ecg_check_staff_idColumn)
        ' The xp block takes ordinals 19 to 22.
        Me.m_Exam_xp_reservation_dateColumn = New DataColumn("Exam_xp_reservation_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Exam_xp_reservation_dateColumn)
        Me.m_Exam_xp_reservation_timeColumn = New DataColumn("Exam_xp_reservation_time", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Exam_xp_reservation_timeColumn)
        Me.m_Exam_xp_bring_dateColumn = New DataColumn("Exam_xp_bring_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Exam_xp_bring_dateColumn)
        Me.m_Exam_xp_check_staff_idColumn = New DataColumn("Exam_xp_check_staff_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Exam_xp_check_staff_idColumn)
        ' The ct block takes ordinals 23 to 26. Inserting a column earlier in this method would
        ' shift all later ordinals.
        Me.m_Exam_ct_reservation_dateColumn = New DataColumn("Exam_ct_reservation_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Exam_ct_reservation_dateColumn)
        Me.m_Exam_ct_reservation_timeColumn = New DataColumn("Exam_ct_reservation_time", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Exam_ct_reservation_timeColumn)
        Me.m_Exam_ct_bring_dateColumn = New DataColumn("Exam_ct_bring_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Exam_ct_bring_dateColumn)
        Me.m_Exam_ct_check_staff_idColumn = New DataColumn("Exam_ct_check_staff_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Exam_ct_check_staff_idColumn)
        ' The Model dates take ordinals 27 to 32, from Model_requested_date to
        ' Model_arrival_date_2.
        Me.m_Model_requested_dateColumn = New DataColumn("Model_requested_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Model_requested_dateColumn)
        Me.m_Model_estimated_arrival_dateColumn = New DataColumn("Model_estimated_arrival_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Model_estimated_arrival_dateColumn)
        Me.m_Model_arrival_dateColumn = New DataColumn("Model_arrival_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Model_arrival_dateColumn)
        Me.m_Model_create_dateColumn = New DataColumn("Model_create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Model_create_dateColumn)
        Me.m_Model_korea_requested_dateColumn = New DataColumn("Model_korea_requested_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Model_korea_requested_dateColumn)
        Me.m_Model_arrival_date_2Column = New DataColumn("Model_arrival_date_2", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Model_arrival_date_2Column)
        ' Remarks is at ordinal 33 and Base_id at 34.
        Me.m_RemarksColumn = New DataColumn("Remarks", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_RemarksColumn)
        Me.m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Base_idColumn)
        ' The audit columns take ordinals 35 to 38.
        Me.m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_dateColumn)
        Me.m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_user_idColumn)
        Me.m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_dateColumn)
        Me.m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_user_idColumn)
        ' Data_state is the last column, at ordinal 39, and is typed Integer here. A repeated name
        ' anywhere in this method would throw DuplicateNameException at construction.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' The cast holds because NewRowFromBuilder creates every row this table makes. The row has all
    ''' forty columns and stays detached until AddTreatmentcheckRow adds it.
    ''' </summary>
    Public Function NewTreatmentcheckRow() As TreatmentcheckRow
        Return CType(Me.NewRow, TreatmentcheckRow)
    End Function

    ''' <summary>
    ''' Rows the table builds itself, whether from NewRow or while loading data, are created as
    ''' TreatmentcheckRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New TreatmentcheckRow(builder)
    End Function

    ''' <summary>
    ''' The base class uses this type when it allocates arrays of this table's rows, so those arrays
    ''' are typed TreatmentcheckRow.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(TreatmentcheckRow)
    End Function
End Class
End Namespace
