' Defines strongly typed row classes for three tables, so callers read and write columns through
' named properties instead of untyped column lookups. Each row class caches its owning typed table
' once, in the constructor. Every accessor then indexes the base DataRow with a column object from
' that table. Getters cast the stored object to the property type and setters hand the value to
' the DataRow indexer. A paired IsXxxColumnNull function and SetXxxColumnNull sub per column let
' callers test for DBNull before a read and write DBNull in place of a value.
Imports FENDAZA.Common.Enums

Namespace Schema
    ''' <summary>
    ''' The debugger steps over every member of this class, so a failing cast inside a getter
    ''' surfaces at the caller's line rather than inside the accessor.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Prescription_remarksRow
        Inherits System.Data.DataRow

        ''' <summary>
        ''' Set once by the constructor and only read afterwards; every accessor below depends on it
        ''' to supply the column objects it indexes with.
        ''' </summary>
        Private m_Prescription_remarksTable As Prescription_remarksTable

        ''' <summary>
        ''' Friend, and it takes a DataRowBuilder, which only DataTable supplies, so rows come from
        ''' the owning table's row-creation path rather than from outside code calling New.
        ''' </summary>
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            ' The base constructor attaches the row to its table, so Me.Table is already valid
            ' when the next line reads it.
            MyBase.New(rb)
            ' The cast throws InvalidCastException if the row's table is not a
            ' Prescription_remarksTable, so this row type can only live in that typed table.
            Me.m_Prescription_remarksTable = CType(Me.Table, Prescription_remarksTable)
        End Sub

        Public Property Prescription_remarks_id() As Integer
            Get
                ' Indexing with the cached column object avoids a lookup by name, but the cast
                ' fails when the column holds DBNull; call IsPrescription_remarks_idColumnNull
                ' first wherever the value may be absent.
                Return CType(Me(Me.m_Prescription_remarksTable.Prescription_remarks_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                ' Goes through the DataRow indexer, so the table's column-change events fire, the
                ' row state moves to Modified for an unchanged attached row, and column type and
                ' constraint checks apply.
                Me(Me.m_Prescription_remarksTable.Prescription_remarks_idColumn) = value
            End Set
        End Property

        Public Property Patient_id() As Integer
            Get
                Return CType(Me(Me.m_Prescription_remarksTable.Patient_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Prescription_remarksTable.Patient_idColumn) = value
            End Set
        End Property

        Public Property Examination_date() As Date
            Get
                ' A null Examination_date cannot come back as a Date, so the cast fails on DBNull
                ' rather than returning a default date; guard the read with
                ' IsExamination_dateColumnNull.
                Return CType(Me(Me.m_Prescription_remarksTable.Examination_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Prescription_remarksTable.Examination_dateColumn) = value
            End Set
        End Property

        Public Property Treatment_user_id() As Integer
            Get
                Return CType(Me(Me.m_Prescription_remarksTable.Treatment_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Prescription_remarksTable.Treatment_user_idColumn) = value
            End Set
        End Property

        Public Property Syoho_kbn() As ShohoKbn
            Get
                ' The stored value is converted to ShohoKbn by its numeric value, with no check
                ' that it matches a declared member; for example, a stored 2 reads back as the
                ' ShohoKbn whose underlying value is 2, whether or not such a member exists.
                Return CType(Me(Me.m_Prescription_remarksTable.Syoho_kbnColumn), ShohoKbn)
            End Get
            Set(ByVal value As ShohoKbn)
                ' The enum is stored through the indexer, and the column converts it to its own
                ' data type, so the value kept is the enum's underlying number rather than its
                ' name.
                Me(Me.m_Prescription_remarksTable.Syoho_kbnColumn) = value
            End Set
        End Property

        Public Property Remarks() As String
            Get
                ' The cast from DBNull to String fails just as it does for value types, so a null
                ' Remarks column does not read back as Nothing or an empty string.
                Return CType(Me(Me.m_Prescription_remarksTable.RemarksColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Prescription_remarksTable.RemarksColumn) = value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Prescription_remarksTable.Base_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Prescription_remarksTable.Base_idColumn) = value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Prescription_remarksTable.Create_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Prescription_remarksTable.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Prescription_remarksTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Prescription_remarksTable.Create_user_idColumn) = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Prescription_remarksTable.Update_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Prescription_remarksTable.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Prescription_remarksTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Prescription_remarksTable.Update_user_idColumn) = value
            End Set
        End Property

        Public Property Data_state() As Integer
            Get
                ' Data_state is exposed here as a plain Integer, while the other two row classes
                ' expose their Data_state as the DataState enum; callers of this row compare
                ' against raw numbers.
                Return CType(Me(Me.m_Prescription_remarksTable.Data_stateColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Prescription_remarksTable.Data_stateColumn) = value
            End Set
        End Property

        Public Function IsPrescription_remarks_idColumnNull() As Boolean
            ' The IsXxxColumnNull functions are the only non-throwing way to learn whether a
            ' column is empty, because every getter casts the raw value without a null check.
            Return Me.IsNull(Me.m_Prescription_remarksTable.Prescription_remarks_idColumn)
        End Function

        Public Function IsPatient_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_remarksTable.Patient_idColumn)
        End Function

        Public Function IsExamination_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_remarksTable.Examination_dateColumn)
        End Function

        Public Function IsTreatment_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_remarksTable.Treatment_user_idColumn)
        End Function

        Public Function IsSyoho_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_remarksTable.Syoho_kbnColumn)
        End Function

        Public Function IsRemarksColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_remarksTable.RemarksColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_remarksTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_remarksTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_remarksTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_remarksTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_remarksTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Prescription_remarksTable.Data_stateColumn)
        End Function

        Public Sub SetPrescription_remarks_idColumnNull()
            ' Convert.DBNull is DBNull.Value; writing it marks the column as empty, and if the
            ' column disallows nulls the assignment throws instead.
            Me(Me.m_Prescription_remarksTable.Prescription_remarks_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPatient_idColumnNull()
            Me(Me.m_Prescription_remarksTable.Patient_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetExamination_dateColumnNull()
            Me(Me.m_Prescription_remarksTable.Examination_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetTreatment_user_idColumnNull()
            Me(Me.m_Prescription_remarksTable.Treatment_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetSyoho_kbnColumnNull()
            ' After this call IsSyoho_kbnColumnNull returns True and the Syoho_kbn getter throws
            ' until a value is written again.
            Me(Me.m_Prescription_remarksTable.Syoho_kbnColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetRemarksColumnNull()
            Me(Me.m_Prescription_remarksTable.RemarksColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_Prescription_remarksTable.Base_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Prescription_remarksTable.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Prescription_remarksTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Prescription_remarksTable.Update_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Prescription_remarksTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetData_stateColumnNull()
            Me(Me.m_Prescription_remarksTable.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class

    ''' <summary>
    ''' Same shape as the row class above: a cached typed table, cast-based getters, indexer-based
    ''' setters, and paired null test and null write members for each column.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Print_settingsRow
        Inherits System.Data.DataRow

        ''' <summary>
        ''' Assigned only in the constructor from Me.Table, and then used as the source of every
        ''' column object below.
        ''' </summary>
        Private m_Print_settingsTable As Print_settingsTable

        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The cast throws unless the row belongs to a Print_settingsTable, so rows of this
            ' type can only be created by that table.
            Me.m_Print_settingsTable = CType(Me.Table, Print_settingsTable)
        End Sub

        Public Property Print_settings_id() As Integer
            Get
                Return CType(Me(Me.m_Print_settingsTable.Print_settings_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Print_settingsTable.Print_settings_idColumn) = value
            End Set
        End Property

        Public Property Print_app_kbn() As PrintAppKbn
            Get
                ' PrintAppKbn is recovered from the stored number without range checking, so an
                ' undefined stored value still reads back as a PrintAppKbn holding that number.
                Return CType(Me(Me.m_Print_settingsTable.Print_app_kbnColumn), PrintAppKbn)
            End Get
            Set(ByVal value As PrintAppKbn)
                Me(Me.m_Print_settingsTable.Print_app_kbnColumn) = value
            End Set
        End Property

        Public Property Font_size() As Integer
            Get
                ' Font_size is returned as stored, with no range check on either the read or the
                ' write, so any Integer the column accepts comes back unchanged.
                Return CType(Me(Me.m_Print_settingsTable.Font_sizeColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Print_settingsTable.Font_sizeColumn) = value
            End Set
        End Property

        Public Property Grid_size_is_font_flag() As Boolean
            Get
                ' A null flag does not read back as False; the cast to Boolean fails on DBNull, so
                ' IsGrid_size_is_font_flagColumnNull must be checked when the column may be empty.
                Return CType(Me(Me.m_Print_settingsTable.Grid_size_is_font_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_Print_settingsTable.Grid_size_is_font_flagColumn) = value
            End Set
        End Property

        Public Property All_preview_flag() As Boolean
            Get
                ' The same rule holds for All_preview_flag: only a stored True or False casts
                ' cleanly, and DBNull makes the getter throw.
                Return CType(Me(Me.m_Print_settingsTable.All_preview_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_Print_settingsTable.All_preview_flagColumn) = value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Print_settingsTable.Base_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Print_settingsTable.Base_idColumn) = value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Print_settingsTable.Create_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Print_settingsTable.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Print_settingsTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Print_settingsTable.Create_user_idColumn) = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Print_settingsTable.Update_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Print_settingsTable.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Print_settingsTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Print_settingsTable.Update_user_idColumn) = value
            End Set
        End Property

        Public Property Data_state() As DataState
            Get
                ' Unlike Prescription_remarksRow, this Data_state is typed as the DataState enum;
                ' the stored number converts to DataState by value without a check that it is a
                ' declared member.
                Return CType(Me(Me.m_Print_settingsTable.Data_stateColumn), DataState)
            End Get
            Set(ByVal value As DataState)
                ' Writing the enum stores its underlying number in the column, so code that reads
                ' the raw column sees an Integer-like value, not the member's name.
                Me(Me.m_Print_settingsTable.Data_stateColumn) = value
            End Set
        End Property

        Public Function IsPrint_settings_idColumnNull() As Boolean
            ' Tests the raw column for DBNull without casting, so it is the guard every
            ' Print_settingsRow getter needs before it reads a nullable column.
            Return Me.IsNull(Me.m_Print_settingsTable.Print_settings_idColumn)
        End Function

        Public Function IsPrint_app_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Print_settingsTable.Print_app_kbnColumn)
        End Function

        Public Function IsFont_sizeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Print_settingsTable.Font_sizeColumn)
        End Function

        Public Function IsGrid_size_is_font_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Print_settingsTable.Grid_size_is_font_flagColumn)
        End Function

        Public Function IsAll_preview_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_Print_settingsTable.All_preview_flagColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Print_settingsTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Print_settingsTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Print_settingsTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Print_settingsTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Print_settingsTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Print_settingsTable.Data_stateColumn)
        End Function

        Public Sub SetPrint_settings_idColumnNull()
            ' Writes DBNull into the key column; if that column is the table's primary key or
            ' disallows nulls, the DataRow indexer rejects the write with an exception.
            Me(Me.m_Print_settingsTable.Print_settings_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPrint_app_kbnColumnNull()
            Me(Me.m_Print_settingsTable.Print_app_kbnColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetFont_sizeColumnNull()
            Me(Me.m_Print_settingsTable.Font_sizeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetGrid_size_is_font_flagColumnNull()
            Me(Me.m_Print_settingsTable.Grid_size_is_font_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetAll_preview_flagColumnNull()
            Me(Me.m_Print_settingsTable.All_preview_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_Print_settingsTable.Base_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Print_settingsTable.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Print_settingsTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Print_settingsTable.Update_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Print_settingsTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetData_stateColumnNull()
            ' After this, IsData_stateColumnNull is True and the Data_state getter fails until a
            ' DataState value is set again.
            Me(Me.m_Print_settingsTable.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class

    ''' <summary>
    ''' Third typed row class with the same pattern; its columns are mostly text rather than enum
    ''' values.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Psychotropic_mstRow
        Inherits System.Data.DataRow

        ''' <summary>
        ''' Filled by the constructor and read by every accessor, so a Psychotropic_mstRow is tied
        ''' to the Psychotropic_mstTable that created it.
        ''' </summary>
        Private m_Psychotropic_mstTable As Psychotropic_mstTable

        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The cast throws InvalidCastException for a row whose table is not a
            ' Psychotropic_mstTable.
            Me.m_Psychotropic_mstTable = CType(Me.Table, Psychotropic_mstTable)
        End Sub

        Public Property Psychotropic_mst_id() As Integer
            Get
                Return CType(Me(Me.m_Psychotropic_mstTable.Psychotropic_mst_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Psychotropic_mstTable.Psychotropic_mst_idColumn) = value
            End Set
        End Property

        Public Property Yakka_code() As String
            Get
                ' Yakka_code is returned as the stored string with no trimming or format check, so
                ' comparisons against it see exactly what the column holds.
                Return CType(Me(Me.m_Psychotropic_mstTable.Yakka_codeColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Psychotropic_mstTable.Yakka_codeColumn) = value
            End Set
        End Property

        Public Property Drug_name() As String
            Get
                Return CType(Me(Me.m_Psychotropic_mstTable.Drug_nameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Psychotropic_mstTable.Drug_nameColumn) = value
            End Set
        End Property

        Public Property Psychotropic_kbn() As String
            Get
                ' Psychotropic_kbn is a String, not an enum like the kbn properties in the other
                ' two classes, so callers compare it as text and no enum conversion takes place.
                Return CType(Me(Me.m_Psychotropic_mstTable.Psychotropic_kbnColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Psychotropic_mstTable.Psychotropic_kbnColumn) = value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Psychotropic_mstTable.Base_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Psychotropic_mstTable.Base_idColumn) = value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Psychotropic_mstTable.Create_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Psychotropic_mstTable.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Psychotropic_mstTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Psychotropic_mstTable.Create_user_idColumn) = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Psychotropic_mstTable.Update_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Psychotropic_mstTable.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Psychotropic_mstTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Psychotropic_mstTable.Update_user_idColumn) = value
            End Set
        End Property

        Public Property Data_state() As DataState
            Get
                ' The stored number becomes a DataState by value; a null column makes the cast
                ' fail instead of yielding a default member.
                Return CType(Me(Me.m_Psychotropic_mstTable.Data_stateColumn), DataState)
            End Get
            Set(ByVal value As DataState)
                Me(Me.m_Psychotropic_mstTable.Data_stateColumn) = value
            End Set
        End Property

        Public Function IsPsychotropic_mst_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Psychotropic_mstTable.Psychotropic_mst_idColumn)
        End Function

        Public Function IsYakka_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Psychotropic_mstTable.Yakka_codeColumn)
        End Function

        Public Function IsDrug_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Psychotropic_mstTable.Drug_nameColumn)
        End Function

        Public Function IsPsychotropic_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Psychotropic_mstTable.Psychotropic_kbnColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Psychotropic_mstTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Psychotropic_mstTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Psychotropic_mstTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Psychotropic_mstTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Psychotropic_mstTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            ' Checking this before reading Data_state is the only way to tell an empty column from
            ' a stored value without catching an exception.
            Return Me.IsNull(Me.m_Psychotropic_mstTable.Data_stateColumn)
        End Function

        Public Sub SetPsychotropic_mst_idColumnNull()
            ' Nulling the id column is subject to the column's own constraints; a column that
            ' disallows nulls makes this write throw.
            Me(Me.m_Psychotropic_mstTable.Psychotropic_mst_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetYakka_codeColumnNull()
            Me(Me.m_Psychotropic_mstTable.Yakka_codeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetDrug_nameColumnNull()
            Me(Me.m_Psychotropic_mstTable.Drug_nameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPsychotropic_kbnColumnNull()
            Me(Me.m_Psychotropic_mstTable.Psychotropic_kbnColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_Psychotropic_mstTable.Base_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Psychotropic_mstTable.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Psychotropic_mstTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Psychotropic_mstTable.Update_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Psychotropic_mstTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetData_stateColumnNull()
            ' Like every SetXxxColumnNull member in this file, this writes DBNull through the
            ' indexer, so column-change events fire and the row's state changes as it does for any
            ' other write.
            Me(Me.m_Psychotropic_mstTable.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class
End Namespace
