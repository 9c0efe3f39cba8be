' Gives typed access to rows of three tables, one DataRow subclass per table: estimations, Ex_base
' records and exclusion-control records. Each class is created only from a DataRowBuilder, casts
' its owning table once in the constructor, and then sends every property through that cached
' table's column objects to the DataRow indexer. Getters convert the stored object with CInt,
' CDec, CDate, CStr, CBool or CType, and these throw when the cell holds DBNull. A caller must
' therefore test the matching Is...ColumnNull function before reading any cell that can be empty.
' The Set...ColumnNull subs write DBNull into a single column.
Option Strict Off
Option Explicit On


Namespace Schema

    '見積row
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class EstimationRow
        Inherits System.Data.DataRow

        ''' <summary>
        ''' This field is cached in the constructor and used by every accessor in this class. It
        ''' lets each read or write find its column by DataColumn object instead of looking it up by
        ''' name on each call.
        ''' </summary>
        Private m_EstimationTable As EstimationTable

        ''' <summary>
        ''' The constructor is Friend and takes a DataRowBuilder, so a row is normally obtained
        ''' through the owning table's NewRow machinery rather than built directly by callers.
        ''' </summary>
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Me.Table is the table that built this row. If that table is not an EstimationTable,
            ' the CType throws InvalidCastException, so this class only works on rows produced by
            ' that typed table.
            m_EstimationTable = CType(Me.Table, EstimationTable)
        End Sub

        ''' <summary>
        ''' Like every property below it, this reads the row's default version through the indexer.
        ''' If the row has been deleted, the read throws instead of returning the old value.
        ''' </summary>
        Public Property Estimation_id() As Integer
            Get
                ' CInt on a DBNull cell throws InvalidCastException rather than returning 0, so
                ' check IsEstimation_idColumnNull first when the id may not have been assigned
                ' yet.
                Return CInt(Me(m_EstimationTable.Estimation_idColumn))
            End Get
            Set(ByVal Value As Integer)
                ' Writing through the DataRow indexer converts the value to the column's DataType
                ' and runs the table's change events and constraints. A value that breaks a unique
                ' or read-only column makes this setter throw.
                Me(m_EstimationTable.Estimation_idColumn) = Value
            End Set
        End Property

        Public Property Patient_id() As Integer
            Get
                Return CInt(Me(m_EstimationTable.Patient_idColumn))
            End Get
            Set(ByVal Value As Integer)
                Me(m_EstimationTable.Patient_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' CDate returns the stored value unchanged when the column holds a Date. For example, a
        ''' cell holding a date with a time part gives back that same instant, because nothing here
        ''' drops the time.
        ''' </summary>
        Public Property Estimation_date() As Date
            Get
                Return CDate(Me(m_EstimationTable.Estimation_dateColumn))
            End Get
            Set(ByVal Value As Date)
                Me(m_EstimationTable.Estimation_dateColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' CStr on DBNull throws InvalidCastException rather than yielding an empty string. A row
        ''' whose name was never filled in must therefore be tested with IsEstimation_nameColumnNull
        ''' before this getter is read.
        ''' </summary>
        Public Property Estimation_name() As String
            Get
                Return CStr(Me(m_EstimationTable.Estimation_nameColumn))
            End Get
            Set(ByVal Value As String)
                Me(m_EstimationTable.Estimation_nameColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' The four amount properties each read and write their own column independently. Nothing
        ''' in this class keeps Estimation_amount_total in step with the _at and _tax amounts, so
        ''' setting one leaves the others as they were.
        ''' </summary>
        Public Property Estimation_amount_total_at() As Decimal
            Get
                ' CDec returns a stored Decimal as is. If the column held a Double such as 1.5, it
                ' would come back as 1.5D, but DBNull still throws here.
                Return CDec(Me(m_EstimationTable.Estimation_amount_total_atColumn))
            End Get
            Set(ByVal Value As Decimal)
                Me(m_EstimationTable.Estimation_amount_total_atColumn) = Value
            End Set
        End Property

        Public Property Estimation_amount_total_tax() As Decimal
            Get
                Return CDec(Me(m_EstimationTable.Estimation_amount_total_taxColumn))
            End Get
            Set(ByVal Value As Decimal)
                Me(m_EstimationTable.Estimation_amount_total_taxColumn) = Value
            End Set
        End Property

        Public Property Estimation_amount_total() As Decimal
            Get
                Return CDec(Me(m_EstimationTable.Estimation_amount_totalColumn))
            End Get
            Set(ByVal Value As Decimal)
                Me(m_EstimationTable.Estimation_amount_totalColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' The deposit is stored on its own, and this class computes no balance from it and the
        ''' totals. Any such arithmetic must read each amount after checking its null flag.
        ''' </summary>
        Public Property Estimation_amount_deposit() As Decimal
            Get
                Return CDec(Me(m_EstimationTable.Estimation_amount_depositColumn))
            End Get
            Set(ByVal Value As Decimal)
                Me(m_EstimationTable.Estimation_amount_depositColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Remarks is read with CStr, so an empty cell must be tested with IsRemarksColumnNull. A
        ''' stored empty string, by contrast, comes back as an empty string without error.
        ''' </summary>
        Public Property Remarks() As String
            Get
                Return CStr(Me(m_EstimationTable.RemarksColumn))
            End Get
            Set(ByVal Value As String)
                Me(m_EstimationTable.RemarksColumn) = Value
            End Set
        End Property

        Public Property Age() As Integer
            Get
                Return CInt(Me(m_EstimationTable.AgeColumn))
            End Get
            Set(ByVal Value As Integer)
                Me(m_EstimationTable.AgeColumn) = Value
            End Set
        End Property

        Public Property Discount_id() As Integer
            Get
                Return CInt(Me(m_EstimationTable.Discount_idColumn))
            End Get
            Set(ByVal Value As Integer)
                Me(m_EstimationTable.Discount_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' CBool of a Boolean cell returns it unchanged. If the column held a number, 0 would map
        ''' to False and any other number, such as 2, to True. DBNull throws.
        ''' </summary>
        Public Property Print_estimation_flag() As Boolean
            Get
                Return CBool(Me(m_EstimationTable.Print_estimation_flagColumn))
            End Get
            Set(ByVal Value As Boolean)
                Me(m_EstimationTable.Print_estimation_flagColumn) = Value
            End Set
        End Property

        Public Property Staff1_id() As Integer
            Get
                Return CInt(Me(m_EstimationTable.Staff1_idColumn))
            End Get
            Set(ByVal Value As Integer)
                Me(m_EstimationTable.Staff1_idColumn) = Value
            End Set
        End Property

        Public Property Staff2_id() As Integer
            Get
                Return CInt(Me(m_EstimationTable.Staff2_idColumn))
            End Get
            Set(ByVal Value As Integer)
                Me(m_EstimationTable.Staff2_idColumn) = Value
            End Set
        End Property

        Public Property Estimation_expire() As Integer
            Get
                Return CInt(Me(m_EstimationTable.Estimation_expireColumn))
            End Get
            Set(ByVal Value As Integer)
                Me(m_EstimationTable.Estimation_expireColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' This flag is only stored here. Setting it to True changes no other property of the row
        ''' and locks nothing, so any rule tied to it lives in the calling code.
        ''' </summary>
        Public Property Fixed_flag() As Boolean
            Get
                Return CBool(Me(m_EstimationTable.Fixed_flagColumn))
            End Get
            Set(ByVal Value As Boolean)
                Me(m_EstimationTable.Fixed_flagColumn) = Value
            End Set
        End Property

        Public Property Accounting_unit_id() As Integer
            Get
                Return CInt(Me(m_EstimationTable.Accounting_unit_idColumn))
            End Get
            Set(ByVal Value As Integer)
                Me(m_EstimationTable.Accounting_unit_idColumn) = Value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return CInt(Me(m_EstimationTable.Base_idColumn))
            End Get
            Set(ByVal Value As Integer)
                Me(m_EstimationTable.Base_idColumn) = Value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return CDate(Me(m_EstimationTable.Create_dateColumn))
            End Get
            Set(ByVal Value As Date)
                Me(m_EstimationTable.Create_dateColumn) = Value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CInt(Me(m_EstimationTable.Create_user_idColumn))
            End Get
            Set(ByVal Value As Integer)
                Me(m_EstimationTable.Create_user_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' The creation and update date and user-id properties are plain pass-throughs. This class
        ''' never fills them in automatically, so the caller must set them before the row is saved.
        ''' </summary>
        Public Property Update_date() As Date
            Get
                Return CDate(Me(m_EstimationTable.Update_dateColumn))
            End Get
            Set(ByVal Value As Date)
                Me(m_EstimationTable.Update_dateColumn) = Value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CInt(Me(m_EstimationTable.Update_user_idColumn))
            End Get
            Set(ByVal Value As Integer)
                Me(m_EstimationTable.Update_user_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' In this class Data_state is exposed as a raw Integer. The other two row classes expose
        ''' their Data_state as Common.Enums.DataState.
        ''' </summary>
        Public Property Data_state() As Integer
            Get
                Return CInt(Me(m_EstimationTable.Data_stateColumn))
            End Get
            Set(ByVal Value As Integer)
                Me(m_EstimationTable.Data_stateColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Each Is...ColumnNull function compares the current cell with DBNull through
        ''' DataRow.IsNull. It is the guard that makes the matching typed getter safe to call.
        ''' </summary>
        Public Function IsEstimation_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_EstimationTable.Estimation_idColumn)
        End Function

        Public Function IsPatient_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_EstimationTable.Patient_idColumn)
        End Function

        Public Function IsEstimation_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_EstimationTable.Estimation_dateColumn)
        End Function

        Public Function IsEstimation_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_EstimationTable.Estimation_nameColumn)
        End Function

        Public Function IsEstimation_amount_total_atColumnNull() As Boolean
            Return Me.IsNull(Me.m_EstimationTable.Estimation_amount_total_atColumn)
        End Function

        Public Function IsEstimation_amount_total_taxColumnNull() As Boolean
            Return Me.IsNull(Me.m_EstimationTable.Estimation_amount_total_taxColumn)
        End Function

        Public Function IsEstimation_amount_totalColumnNull() As Boolean
            Return Me.IsNull(Me.m_EstimationTable.Estimation_amount_totalColumn)
        End Function

        Public Function IsEstimation_amount_depositColumnNull() As Boolean
            Return Me.IsNull(Me.m_EstimationTable.Estimation_amount_depositColumn)
        End Function

        Public Function IsRemarksColumnNull() As Boolean
            Return Me.IsNull(Me.m_EstimationTable.RemarksColumn)
        End Function

        Public Function IsAgeColumnNull() As Boolean
            Return Me.IsNull(Me.m_EstimationTable.AgeColumn)
        End Function

        Public Function IsDiscount_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_EstimationTable.Discount_idColumn)
        End Function

        Public Function IsPrint_estimation_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_EstimationTable.Print_estimation_flagColumn)
        End Function

        Public Function IsStaff1_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_EstimationTable.Staff1_idColumn)
        End Function

        Public Function IsStaff2_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_EstimationTable.Staff2_idColumn)
        End Function

        Public Function IsEstimation_expireColumnNull() As Boolean
            Return Me.IsNull(Me.m_EstimationTable.Estimation_expireColumn)
        End Function

        Public Function IsFixed_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_EstimationTable.Fixed_flagColumn)
        End Function

        Public Function IsAccounting_unit_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_EstimationTable.Accounting_unit_idColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_EstimationTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_EstimationTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_EstimationTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_EstimationTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_EstimationTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_EstimationTable.Data_stateColumn)
        End Function

        ''' <summary>
        ''' Each Set...ColumnNull sub stores DBNull.Value, because System.Convert.DBNull is that
        ''' same singleton. If the column has AllowDBNull set to False, the assignment throws
        ''' NoNullAllowedException.
        ''' </summary>
        Public Sub SetEstimation_idColumnNull()
            Me(Me.m_EstimationTable.Estimation_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPatient_idColumnNull()
            Me(Me.m_EstimationTable.Patient_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetEstimation_dateColumnNull()
            Me(Me.m_EstimationTable.Estimation_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetEstimation_nameColumnNull()
            Me(Me.m_EstimationTable.Estimation_nameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetEstimation_amount_total_atColumnNull()
            Me(Me.m_EstimationTable.Estimation_amount_total_atColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetEstimation_amount_total_taxColumnNull()
            Me(Me.m_EstimationTable.Estimation_amount_total_taxColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetEstimation_amount_totalColumnNull()
            Me(Me.m_EstimationTable.Estimation_amount_totalColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetEstimation_amount_depositColumnNull()
            Me(Me.m_EstimationTable.Estimation_amount_depositColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetRemarksColumnNull()
            Me(Me.m_EstimationTable.RemarksColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetAgeColumnNull()
            Me(Me.m_EstimationTable.AgeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetDiscount_idColumnNull()
            Me(Me.m_EstimationTable.Discount_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPrint_estimation_flagColumnNull()
            Me(Me.m_EstimationTable.Print_estimation_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetStaff1_idColumnNull()
            Me(Me.m_EstimationTable.Staff1_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetStaff2_idColumnNull()
            Me(Me.m_EstimationTable.Staff2_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetEstimation_expireColumnNull()
            Me(Me.m_EstimationTable.Estimation_expireColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetFixed_flagColumnNull()
            Me(Me.m_EstimationTable.Fixed_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetAccounting_unit_idColumnNull()
            Me(Me.m_EstimationTable.Accounting_unit_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_EstimationTable.Base_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_EstimationTable.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_EstimationTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_EstimationTable.Update_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_EstimationTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' After this call, IsData_stateColumnNull returns True, and reading Data_state throws
        ''' until a value is written again.
        ''' </summary>
        Public Sub SetData_stateColumnNull()
            Me(Me.m_EstimationTable.Data_stateColumn) = System.Convert.DBNull
        End Sub

    End Class

    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over these accessors instead of into them. A
    ''' breakpoint set inside one of them is skipped while stepping.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Ex_baseRow
        Inherits System.Data.DataRow

        ''' <summary>
        ''' This field holds the owning table cast once. Every accessor reads its DataColumn from
        ''' it, exactly as in EstimationRow.
        ''' </summary>
        Private m_Ex_baseTable As Ex_baseTable

        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The cast fails with InvalidCastException when the building table is not an
            ' Ex_baseTable, so rows of any other table cannot be wrapped by this class.
            Me.m_Ex_baseTable = CType(Me.Table, Ex_baseTable)
        End Sub

        Public Property Ex_base_id() As Integer
            Get
                ' CInt throws on DBNull, so a newly built row whose id has not been assigned must
                ' be checked with IsEx_base_idColumnNull before this is read.
                Return CInt(Me(Me.m_Ex_baseTable.Ex_base_idColumn))
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Ex_baseTable.Ex_base_idColumn) = Value
            End Set
        End Property

        Public Property Ex_area_id() As Integer
            Get
                Return CInt(Me(Me.m_Ex_baseTable.Ex_area_idColumn))
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Ex_baseTable.Ex_area_idColumn) = Value
            End Set
        End Property

        Public Property Ex_base_name() As String
            Get
                ' Ex_base_name is converted with CStr, which throws for a DBNull cell instead of
                ' returning Nothing.
                Return CStr(Me(Me.m_Ex_baseTable.Ex_base_nameColumn))
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Ex_baseTable.Ex_base_nameColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Base_id is a plain integer cell. This class does not check it against any other table,
        ''' and the value is stored as given.
        ''' </summary>
        Public Property Base_id() As Integer
            Get
                Return CInt(Me(Me.m_Ex_baseTable.Base_idColumn))
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Ex_baseTable.Base_idColumn) = Value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return CDate(Me(Me.m_Ex_baseTable.Create_dateColumn))
            End Get
            Set(ByVal Value As Date)
                Me(Me.m_Ex_baseTable.Create_dateColumn) = Value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CInt(Me(Me.m_Ex_baseTable.Create_user_idColumn))
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Ex_baseTable.Create_user_idColumn) = Value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CDate(Me(Me.m_Ex_baseTable.Update_dateColumn))
            End Get
            Set(ByVal Value As Date)
                Me(Me.m_Ex_baseTable.Update_dateColumn) = Value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CInt(Me(Me.m_Ex_baseTable.Update_user_idColumn))
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Ex_baseTable.Update_user_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Data_state is stored in the column and surfaced as the DataState enum. The getter
        ''' converts the stored object with CType, and the setter hands the enum value to the
        ''' indexer, which converts it to the column's DataType.
        ''' </summary>
        Public Property Data_state() As Common.Enums.DataState
            Get
                ' A DBNull cell throws here before any enum value is produced. A number with no
                ' named DataState member is still returned as that numeric enum value without
                ' error.
                Return CType(Me(Me.m_Ex_baseTable.Data_stateColumn), Common.Enums.DataState)
            End Get
            Set(ByVal Value As Common.Enums.DataState)
                Me(Me.m_Ex_baseTable.Data_stateColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' These null tests mirror the property list one to one. Use them before any getter whose
        ''' cell might be empty in freshly added rows.
        ''' </summary>
        Public Function IsEx_base_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Ex_baseTable.Ex_base_idColumn)
        End Function

        Public Function IsEx_area_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Ex_baseTable.Ex_area_idColumn)
        End Function

        Public Function IsEx_base_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Ex_baseTable.Ex_base_nameColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Ex_baseTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Ex_baseTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Ex_baseTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Ex_baseTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Ex_baseTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Ex_baseTable.Data_stateColumn)
        End Function

        ''' <summary>
        ''' Storing DBNull in the key column of a row that already belongs to the table is rejected
        ''' if the column disallows nulls or is a primary key.
        ''' </summary>
        Public Sub SetEx_base_idColumnNull()
            Me(Me.m_Ex_baseTable.Ex_base_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetEx_area_idColumnNull()
            Me(Me.m_Ex_baseTable.Ex_area_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetEx_base_nameColumnNull()
            Me(Me.m_Ex_baseTable.Ex_base_nameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_Ex_baseTable.Base_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Ex_baseTable.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Ex_baseTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Ex_baseTable.Update_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Ex_baseTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' This clears the state cell. Afterwards the Data_state getter throws until a DataState is
        ''' assigned again.
        ''' </summary>
        Public Sub SetData_stateColumnNull()
            Me(Me.m_Ex_baseTable.Data_stateColumn) = System.Convert.DBNull
        End Sub

    End Class

    '排他制御row
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Exclusion_controlRow
        Inherits System.Data.DataRow

        ''' <summary>
        ''' This field caches the owning table as an Exclusion_controlTable. The constructor's cast
        ''' fails with InvalidCastException for rows built by any other table.
        ''' </summary>
        Private m_Exclusion_controlTable As Exclusion_controlTable

        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.m_Exclusion_controlTable = CType(Me.Table, Exclusion_controlTable)
        End Sub

        Public Property Exclusion_control_id() As Integer
            Get
                Return CInt(Me(Me.m_Exclusion_controlTable.Exclusion_control_idColumn))
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Exclusion_controlTable.Exclusion_control_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' The Exclusion_data_kbn cell is surfaced as the ExclusionDataKbn enum. Together with
        ''' Exclusion_data_id, it identifies a record of another table, and this class stores both
        ''' values without checking that the record exists.
        ''' </summary>
        Public Property Exclusion_data_kbn() As Common.Enums.ExclusionDataKbn
            Get
                ' CType converts the stored number to ExclusionDataKbn and accepts numbers outside
                ' the enum's named members. DBNull throws instead of yielding a default member.
                Return CType(Me(Me.m_Exclusion_controlTable.Exclusion_data_kbnColumn), Common.Enums.ExclusionDataKbn)
            End Get
            Set(ByVal Value As Common.Enums.ExclusionDataKbn)
                Me(Me.m_Exclusion_controlTable.Exclusion_data_kbnColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Exclusion_data_id is a bare integer. Its meaning depends on the Exclusion_data_kbn value
        ''' in the same row, so the two are normally read and set together.
        ''' </summary>
        Public Property Exclusion_data_id() As Integer
            Get
                Return CInt(Me(Me.m_Exclusion_controlTable.Exclusion_data_idColumn))
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Exclusion_controlTable.Exclusion_data_idColumn) = Value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return CInt(Me(Me.m_Exclusion_controlTable.Base_idColumn))
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Exclusion_controlTable.Base_idColumn) = Value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return CDate(Me(Me.m_Exclusion_controlTable.Create_dateColumn))
            End Get
            Set(ByVal Value As Date)
                Me(Me.m_Exclusion_controlTable.Create_dateColumn) = Value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CInt(Me(Me.m_Exclusion_controlTable.Create_user_idColumn))
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Exclusion_controlTable.Create_user_idColumn) = Value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CDate(Me(Me.m_Exclusion_controlTable.Update_dateColumn))
            End Get
            Set(ByVal Value As Date)
                Me(Me.m_Exclusion_controlTable.Update_dateColumn) = Value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CInt(Me(Me.m_Exclusion_controlTable.Update_user_idColumn))
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Exclusion_controlTable.Update_user_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' As in Ex_baseRow, Data_state goes through CType to Common.Enums.DataState, and a DBNull
        ''' cell throws on read.
        ''' </summary>
        Public Property Data_state() As Common.Enums.DataState
            Get
                Return CType(Me(Me.m_Exclusion_controlTable.Data_stateColumn), Common.Enums.DataState)
            End Get
            Set(ByVal Value As Common.Enums.DataState)
                Me(Me.m_Exclusion_controlTable.Data_stateColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Call the matching null test before reading any of the properties above, because every
        ''' typed getter in this class throws on DBNull.
        ''' </summary>
        Public Function IsExclusion_control_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Exclusion_controlTable.Exclusion_control_idColumn)
        End Function

        Public Function IsExclusion_data_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Exclusion_controlTable.Exclusion_data_kbnColumn)
        End Function

        Public Function IsExclusion_data_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Exclusion_controlTable.Exclusion_data_idColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Exclusion_controlTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Exclusion_controlTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Exclusion_controlTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Exclusion_controlTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Exclusion_controlTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Exclusion_controlTable.Data_stateColumn)
        End Function

        ''' <summary>
        ''' Clearing the id stores DBNull. The assignment throws NoNullAllowedException if the table
        ''' marks this column as non-nullable or as the primary key.
        ''' </summary>
        Public Sub SetExclusion_control_idColumnNull()
            Me(Me.m_Exclusion_controlTable.Exclusion_control_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetExclusion_data_kbnColumnNull()
            Me(Me.m_Exclusion_controlTable.Exclusion_data_kbnColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetExclusion_data_idColumnNull()
            Me(Me.m_Exclusion_controlTable.Exclusion_data_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_Exclusion_controlTable.Base_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Exclusion_controlTable.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Exclusion_controlTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Exclusion_controlTable.Update_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Exclusion_controlTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' This clears the state cell of this row only. Any other row referring to the same data is
        ''' left untouched.
        ''' </summary>
        Public Sub SetData_stateColumnNull()
            Me(Me.m_Exclusion_controlTable.Data_stateColumn) = System.Convert.DBNull
        End Sub

    End Class

End Namespace
