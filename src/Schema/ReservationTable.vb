Namespace Schema
''' <summary>
''' Typed DataTable for reservation records with 16 columns. It follows the same pattern as the
''' other tables in this schema: the constructor builds the columns, private fields cache them,
''' Clone rebinds them, and rows are ReservationRow objects. DebuggerStepThrough keeps the debugger
''' from stepping into its members.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class ReservationTable
    Inherits DataTable

    ''' <summary>
    ''' InitClass fills these fields when it creates the columns, and InitVars fills them again by
    ''' name after a clone. A column added to one method but not the other leaves its field pointing
    ''' at the wrong object or at Nothing.
    ''' </summary>
    Private m_Reservation_idColumn As DataColumn
    Private m_Patient_idColumn As DataColumn
    Private m_Reservation_dateColumn As DataColumn
    Private m_Advertise_idColumn As DataColumn
    Private m_Cancel_reasonColumn As DataColumn
    Private m_RemarksColumn As DataColumn
    ''' <summary>
    ''' Age is a plain stored Integer. No expression derives it, and this table has no birth date
    ''' column.
    ''' </summary>
    Private m_AgeColumn As DataColumn
    Private m_Online_reservation_memoColumn As DataColumn
    ''' <summary>
    ''' InitClass types both flags as Integer, not Boolean, so code that reads them gets numbers.
    ''' </summary>
    Private m_Send_mail_flagColumn As DataColumn
    Private m_Next_reserve_force_treatment_flagColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' The constructor is Friend, so the table can be created only inside this assembly. InitClass
    ''' runs here, so each instance starts with the full column set.
    ''' </summary>
    Friend Sub New()
        MyBase.New("ReservationTable")
        Me.InitClass()
    End Sub

    Friend ReadOnly Property Reservation_idColumn() As DataColumn
        Get
            Return Me.m_Reservation_idColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_idColumn() As DataColumn
        Get
            Return Me.m_Patient_idColumn
        End Get
    End Property

    Friend ReadOnly Property Reservation_dateColumn() As DataColumn
        Get
            Return Me.m_Reservation_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Advertise_idColumn() As DataColumn
        Get
            Return Me.m_Advertise_idColumn
        End Get
    End Property

    Friend ReadOnly Property Cancel_reasonColumn() As DataColumn
        Get
            Return Me.m_Cancel_reasonColumn
        End Get
    End Property

    Friend ReadOnly Property RemarksColumn() As DataColumn
        Get
            Return Me.m_RemarksColumn
        End Get
    End Property

    Friend ReadOnly Property AgeColumn() As DataColumn
        Get
            Return Me.m_AgeColumn
        End Get
    End Property

    Friend ReadOnly Property Online_reservation_memoColumn() As DataColumn
        Get
            Return Me.m_Online_reservation_memoColumn
        End Get
    End Property

    Friend ReadOnly Property Send_mail_flagColumn() As DataColumn
        Get
            Return Me.m_Send_mail_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Next_reserve_force_treatment_flagColumn() As DataColumn
        Get
            Return Me.m_Next_reserve_force_treatment_flagColumn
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

    Friend ReadOnly Property Data_stateColumn() As DataColumn
        Get
            Return Me.m_Data_stateColumn
        End Get
    End Property

    ''' <summary>
    ''' Pass a row from NewReservationRow on this table. DataRowCollection.Add throws if the row
    ''' already belongs to a table.
    ''' </summary>
    Public Sub AddReservationRow(ByVal row As ReservationRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The copy from the base Clone is built through CreateInstance. InitVars then points its
    ''' fields at the copy's own columns, found by name.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As ReservationTable = CType(MyBase.Clone, ReservationTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Used by the framework when it needs an empty table of this type, so clones stay
    ''' ReservationTable.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New ReservationTable()
    End Function

    ''' <summary>
    ''' The names must match those given in InitClass. An unknown name returns Nothing from Columns,
    ''' and the matching property would then return Nothing.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Reservation_idColumn = Me.Columns("Reservation_id")
        Me.m_Patient_idColumn = Me.Columns("Patient_id")
        Me.m_Reservation_dateColumn = Me.Columns("Reservation_date")
        Me.m_Advertise_idColumn = Me.Columns("Advertise_id")
        Me.m_Cancel_reasonColumn = Me.Columns("Cancel_reason")
        Me.m_RemarksColumn = Me.Columns("Remarks")
        Me.m_AgeColumn = Me.Columns("Age")
        Me.m_Online_reservation_memoColumn = Me.Columns("Online_reservation_memo")
        Me.m_Send_mail_flagColumn = Me.Columns("Send_mail_flag")
        Me.m_Next_reserve_force_treatment_flagColumn = Me.Columns("Next_reserve_force_treatment_flag")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' All 16 columns are stored, not computed, and map to XML elements. The order of the Add calls
    ''' fixes their ordinals. No primary key is set, so the table itself does not reject repeated
    ''' Reservation_id values.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Reservation_idColumn = New DataColumn("Reservation_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reservation_idColumn)
        Me.m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_idColumn)
        ' Reservation_date holds a full Date value, so any time part stored with it is kept.
        Me.m_Reservation_dateColumn = New DataColumn("Reservation_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Reservation_dateColumn)
        Me.m_Advertise_idColumn = New DataColumn("Advertise_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Advertise_idColumn)
        Me.m_Cancel_reasonColumn = New DataColumn("Cancel_reason", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Cancel_reasonColumn)
        Me.m_RemarksColumn = New DataColumn("Remarks", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_RemarksColumn)
        Me.m_AgeColumn = New DataColumn("Age", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_AgeColumn)
        Me.m_Online_reservation_memoColumn = New DataColumn("Online_reservation_memo", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Online_reservation_memoColumn)
        ' Both flag columns accept any Integer; the table puts no limit on their values.
        Me.m_Send_mail_flagColumn = New DataColumn("Send_mail_flag", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Send_mail_flagColumn)
        Me.m_Next_reserve_force_treatment_flagColumn = New DataColumn("Next_reserve_force_treatment_flag", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Next_reserve_force_treatment_flagColumn)
        Me.m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Base_idColumn)
        Me.m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_dateColumn)
        Me.m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_user_idColumn)
        Me.m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_dateColumn)
        Me.m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_user_idColumn)
        ' Data_state uses the DataState enum as its column type, so its values are held as that
        ' enum.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' The cast succeeds because NewRow gets its row from NewRowFromBuilder. The row stays detached
    ''' until AddReservationRow adds it.
    ''' </summary>
    Public Function NewReservationRow() As ReservationRow
        Return CType(Me.NewRow, ReservationRow)
    End Function

    ''' <summary>
    ''' Called by the DataTable each time it creates a row, so each row of this table is a
    ''' ReservationRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New ReservationRow(builder)
    End Function

    ''' <summary>
    ''' Names ReservationRow as the row class, matching NewRowFromBuilder.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(ReservationRow)
    End Function
End Class
End Namespace
