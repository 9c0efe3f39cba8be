' Exposes one staff record as typed properties, reading and writing each field through the base
' DataRow indexer keyed by DataColumn objects held by the owning StaffTable. The constructor
' caches that table once, and every property, null test and null setter goes through the cached
' reference; it is the only state the row keeps itself. Getters cast the stored Object straight to
' the property type, so a caller must test IsXxxColumnNull before reading any column that may hold
' DBNull. Storing a null takes SetXxxColumnNull rather than a setter.
Namespace Schema
''' <summary>
''' When stepping in the debugger, any member of this class is passed over and control goes to the
''' caller's next line.
''' </summary>
<Global.System.Diagnostics.DebuggerStepThrough()>
Public Class StaffRow
    Inherits Global.System.Data.DataRow
    ''' <summary>
    ''' Typed owner table, assigned once in the constructor; every column lookup below reads its
    ''' DataColumn from it, so it must be set before any property is used.
    ''' </summary>
    Private m_StaffTable As StaffTable

    ''' <summary>
    ''' The constructor is Friend and takes a DataRowBuilder, which only System.Data can create, so
    ''' rows are obtained from the owning table (for example through NewRow or a fill), not built
    ''' directly with New.
    ''' </summary>
    Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
        MyBase.New(rb)
        ' Casting Table to StaffTable throws if the row belongs to any other table type, so this
        ' class only works inside a StaffTable.
        Me.m_StaffTable = CType(Me.Table, StaffTable)
    End Sub

    ''' <summary>
    ''' Reads and writes use the column object rather than a column name, so no name lookup happens
    ''' on each access.
    ''' </summary>
    Public Property Staff_id() As Integer
        Get
            ' CType on a DBNull value throws rather than returning 0, so code reading a row whose
            ' id may be missing should first call IsStaff_idColumnNull.
            Return CType(Me(Me.m_StaffTable.Staff_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            ' Writing through the DataRow indexer raises the table's column-change events and
            ' turns an Unchanged row into Modified, so an assignment here is picked up by a later
            ' update.
            Me(Me.m_StaffTable.Staff_idColumn) = value
        End Set
    End Property

    Public Property Staff_name() As String
        Get
            ' String getters fail the same way on DBNull; an empty string and a null are separate
            ' states, told apart only by IsStaff_nameColumnNull.
            Return CType(Me(Me.m_StaffTable.Staff_nameColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_StaffTable.Staff_nameColumn) = value
        End Set
    End Property

    Public Property Short_name() As String
        Get
            Return CType(Me(Me.m_StaffTable.Short_nameColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_StaffTable.Short_nameColumn) = value
        End Set
    End Property

    Public Property User_name() As String
        Get
            Return CType(Me(Me.m_StaffTable.User_nameColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_StaffTable.User_nameColumn) = value
        End Set
    End Property

    Public Property Password() As String
        Get
            Return CType(Me(Me.m_StaffTable.PasswordColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_StaffTable.PasswordColumn) = value
        End Set
    End Property

    ''' <summary>
    ''' Position_id and Power_id are plain integers here; the row checks no link to any other table.
    ''' </summary>
    Public Property Position_id() As Integer
        Get
            Return CType(Me(Me.m_StaffTable.Position_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_StaffTable.Position_idColumn) = value
        End Set
    End Property

    Public Property Power_id() As Integer
        Get
            Return CType(Me(Me.m_StaffTable.Power_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_StaffTable.Power_idColumn) = value
        End Set
    End Property

    Public Property Reservation_layout_id() As Integer
        Get
            Return CType(Me(Me.m_StaffTable.Reservation_layout_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_StaffTable.Reservation_layout_idColumn) = value
        End Set
    End Property

    Public Property Madokuno() As String
        Get
            Return CType(Me(Me.m_StaffTable.MadokunoColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_StaffTable.MadokunoColumn) = value
        End Set
    End Property

    Public Property Mask_flag() As Boolean
        Get
            ' A Boolean cast of DBNull also throws, so a null flag is not read as False;
            ' IsMask_flagColumnNull tells the two apart.
            Return CType(Me(Me.m_StaffTable.Mask_flagColumn), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me(Me.m_StaffTable.Mask_flagColumn) = value
        End Set
    End Property

    Public Property Show_patient_form1() As Global.FENDAZA.Common.Enums.PatientChildForm1
        Get
            ' CType converts the stored number to the enum without checking that it names a
            ' member, so an undefined value reads back without error.
            Return CType(Me(Me.m_StaffTable.Show_patient_form1Column), Global.FENDAZA.Common.Enums.PatientChildForm1)
        End Get
        Set(ByVal value As Global.FENDAZA.Common.Enums.PatientChildForm1)
            Me(Me.m_StaffTable.Show_patient_form1Column) = value
        End Set
    End Property

    Public Property Show_patient_form2() As Global.FENDAZA.Common.Enums.PatientChildForm2
        Get
            Return CType(Me(Me.m_StaffTable.Show_patient_form2Column), Global.FENDAZA.Common.Enums.PatientChildForm2)
        End Get
        Set(ByVal value As Global.FENDAZA.Common.Enums.PatientChildForm2)
            Me(Me.m_StaffTable.Show_patient_form2Column) = value
        End Set
    End Property

    Public Property Staff_name_kana() As String
        Get
            Return CType(Me(Me.m_StaffTable.Staff_name_kanaColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_StaffTable.Staff_name_kanaColumn) = value
        End Set
    End Property

    Public Property Seq() As Integer
        Get
            Return CType(Me(Me.m_StaffTable.SeqColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_StaffTable.SeqColumn) = value
        End Set
    End Property

    Public Property Expire_date() As Date
        Get
            ' A missing Expire_date throws here rather than yielding Date.MinValue, so
            ' IsExpire_dateColumnNull must be tested first.
            Return CType(Me(Me.m_StaffTable.Expire_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_StaffTable.Expire_dateColumn) = value
        End Set
    End Property

    Public Property Img_comp_cols() As Integer
        Get
            ' Img_comp_cols and Img_comp_rows are independent integers; nothing in this row bounds
            ' them or ties one to the other.
            Return CType(Me(Me.m_StaffTable.Img_comp_colsColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_StaffTable.Img_comp_colsColumn) = value
        End Set
    End Property

    Public Property Img_comp_rows() As Integer
        Get
            Return CType(Me(Me.m_StaffTable.Img_comp_rowsColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_StaffTable.Img_comp_rowsColumn) = value
        End Set
    End Property

    Public Property Back_color() As Integer
        Get
            ' Back_color and Fore_color stay raw Integers; this row does no conversion to any
            ' color type.
            Return CType(Me(Me.m_StaffTable.Back_colorColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_StaffTable.Back_colorColumn) = value
        End Set
    End Property

    Public Property Fore_color() As Integer
        Get
            Return CType(Me(Me.m_StaffTable.Fore_colorColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_StaffTable.Fore_colorColumn) = value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return CType(Me(Me.m_StaffTable.Base_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_StaffTable.Base_idColumn) = value
        End Set
    End Property

    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.m_StaffTable.Create_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_StaffTable.Create_dateColumn) = value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_StaffTable.Create_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_StaffTable.Create_user_idColumn) = value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_StaffTable.Update_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_StaffTable.Update_dateColumn) = value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_StaffTable.Update_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_StaffTable.Update_user_idColumn) = value
        End Set
    End Property

    Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
        Get
            ' Data_state is a stored column, separate from the DataRow's own RowState, and is cast
            ' with the same lack of range check as the other enums.
            Return CType(Me(Me.m_StaffTable.Data_stateColumn), Global.FENDAZA.Common.Enums.DataState)
        End Get
        Set(ByVal value As Global.FENDAZA.Common.Enums.DataState)
            Me(Me.m_StaffTable.Data_stateColumn) = value
        End Set
    End Property

    ''' <summary>
    ''' Each IsXxxColumnNull returns True only when the column holds DBNull, which is exactly the
    ''' case where the matching getter throws.
    ''' </summary>
    Public Function IsStaff_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_StaffTable.Staff_idColumn)
    End Function

    Public Function IsStaff_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_StaffTable.Staff_nameColumn)
    End Function

    Public Function IsShort_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_StaffTable.Short_nameColumn)
    End Function

    Public Function IsUser_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_StaffTable.User_nameColumn)
    End Function

    Public Function IsPasswordColumnNull() As Boolean
        Return Me.IsNull(Me.m_StaffTable.PasswordColumn)
    End Function

    Public Function IsPosition_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_StaffTable.Position_idColumn)
    End Function

    Public Function IsPower_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_StaffTable.Power_idColumn)
    End Function

    Public Function IsReservation_layout_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_StaffTable.Reservation_layout_idColumn)
    End Function

    Public Function IsMadokunoColumnNull() As Boolean
        Return Me.IsNull(Me.m_StaffTable.MadokunoColumn)
    End Function

    Public Function IsMask_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_StaffTable.Mask_flagColumn)
    End Function

    Public Function IsShow_patient_form1ColumnNull() As Boolean
        Return Me.IsNull(Me.m_StaffTable.Show_patient_form1Column)
    End Function

    Public Function IsShow_patient_form2ColumnNull() As Boolean
        Return Me.IsNull(Me.m_StaffTable.Show_patient_form2Column)
    End Function

    Public Function IsStaff_name_kanaColumnNull() As Boolean
        Return Me.IsNull(Me.m_StaffTable.Staff_name_kanaColumn)
    End Function

    ''' <summary>
    ''' For example, a new row whose Seq column has no default reads True here; after Seq = 5 it
    ''' reads False and Seq returns 5; after SetSeqColumnNull it reads True again and the getter
    ''' throws.
    ''' </summary>
    Public Function IsSeqColumnNull() As Boolean
        Return Me.IsNull(Me.m_StaffTable.SeqColumn)
    End Function

    Public Function IsExpire_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_StaffTable.Expire_dateColumn)
    End Function

    Public Function IsImg_comp_colsColumnNull() As Boolean
        Return Me.IsNull(Me.m_StaffTable.Img_comp_colsColumn)
    End Function

    Public Function IsImg_comp_rowsColumnNull() As Boolean
        Return Me.IsNull(Me.m_StaffTable.Img_comp_rowsColumn)
    End Function

    Public Function IsBack_colorColumnNull() As Boolean
        Return Me.IsNull(Me.m_StaffTable.Back_colorColumn)
    End Function

    Public Function IsFore_colorColumnNull() As Boolean
        Return Me.IsNull(Me.m_StaffTable.Fore_colorColumn)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_StaffTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_StaffTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_StaffTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_StaffTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_StaffTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_StaffTable.Data_stateColumn)
    End Function

    ''' <summary>
    ''' Each SetXxxColumnNull writes DBNull through the same indexer as the setters, because the
    ''' typed setters cannot take a null for value types; a column whose AllowDBNull is False
    ''' rejects the write.
    ''' </summary>
    Public Sub SetStaff_idColumnNull()
        Me(Me.m_StaffTable.Staff_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetStaff_nameColumnNull()
        Me(Me.m_StaffTable.Staff_nameColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetShort_nameColumnNull()
        Me(Me.m_StaffTable.Short_nameColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetUser_nameColumnNull()
        Me(Me.m_StaffTable.User_nameColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetPasswordColumnNull()
        Me(Me.m_StaffTable.PasswordColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetPosition_idColumnNull()
        Me(Me.m_StaffTable.Position_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetPower_idColumnNull()
        Me(Me.m_StaffTable.Power_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetReservation_layout_idColumnNull()
        Me(Me.m_StaffTable.Reservation_layout_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetMadokunoColumnNull()
        Me(Me.m_StaffTable.MadokunoColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetMask_flagColumnNull()
        Me(Me.m_StaffTable.Mask_flagColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetShow_patient_form1ColumnNull()
        Me(Me.m_StaffTable.Show_patient_form1Column) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetShow_patient_form2ColumnNull()
        Me(Me.m_StaffTable.Show_patient_form2Column) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetStaff_name_kanaColumnNull()
        Me(Me.m_StaffTable.Staff_name_kanaColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetSeqColumnNull()
        Me(Me.m_StaffTable.SeqColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetExpire_dateColumnNull()
        Me(Me.m_StaffTable.Expire_dateColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetImg_comp_colsColumnNull()
        Me(Me.m_StaffTable.Img_comp_colsColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetImg_comp_rowsColumnNull()
        Me(Me.m_StaffTable.Img_comp_rowsColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetBack_colorColumnNull()
        Me(Me.m_StaffTable.Back_colorColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetFore_colorColumnNull()
        Me(Me.m_StaffTable.Fore_colorColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetBase_idColumnNull()
        Me(Me.m_StaffTable.Base_idColumn) = Global.System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Audit fields such as Create_date can be cleared like any other column; nothing in the row
    ''' keeps them set.
    ''' </summary>
    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_StaffTable.Create_dateColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_StaffTable.Create_user_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_StaffTable.Update_dateColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_StaffTable.Update_user_idColumn) = Global.System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Clearing Data_state does not touch the row's RowState beyond the usual Modified marking of
    ''' an Unchanged row.
    ''' </summary>
    Public Sub SetData_stateColumnNull()
        Me(Me.m_StaffTable.Data_stateColumn) = Global.System.Convert.DBNull
    End Sub
End Class
End Namespace
