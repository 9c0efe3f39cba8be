' Wraps one row of a Division_set_lineTable in typed properties. The constructor caches the owning
' table cast to its typed class, and each property converts one column's cell to or from Integer,
' Decimal, String, Boolean, Date or an enum. Paired Is...ColumnNull and Set...ColumnNull members
' test for DBNull and store it. The Integer Division_set_id shares its name with a property on
' Division_setRow, but nothing here looks up that row. Every getter casts without a null guard, so
' a caller must check the matching Is...ColumnNull function before reading a cell that may be
' empty.
Namespace Schema
    ''' <summary>
    ''' DebuggerStepThrough makes the debugger skip over these accessors; run-time behaviour is the
    ''' same.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Division_set_lineRow
        Inherits DataRow

        ''' <summary>
        ''' Assigned once in the constructor and read by every accessor; it is the source of each
        ''' DataColumn used as an index, so no column is looked up by name here.
        ''' </summary>
        Private m_Division_set_lineTable As Division_set_lineTable

        ''' <summary>
        ''' Only code in this assembly can call this constructor; MyBase.New attaches the row to its
        ''' table before Me.Table is read on the next step.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)

            ' If the table behind the builder is not a Division_set_lineTable, the cast throws
            ' InvalidCastException and no row is created.
            m_Division_set_lineTable = CType(Me.Table, Division_set_lineTable)
        End Sub

        ''' <summary>
        ''' Getters return the cell cast with CType, so a DBNull cell throws InvalidCastException;
        ''' for example, when IsDivision_set_line_idColumnNull returns True, reading
        ''' Division_set_line_id fails.
        ''' </summary>
        Public Property Division_set_line_id() As Integer
            Get
                Return CType(Me(m_Division_set_lineTable.Division_set_line_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                ' Setters store through the DataRow indexer, which converts the value to the
                ' column's DataType, applies column constraints and change events, and marks an
                ' attached unchanged row as Modified.
                Me(m_Division_set_lineTable.Division_set_line_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Holds a plain Integer; this property does not check that a Division_setRow with the same
        ''' Division_set_id exists.
        ''' </summary>
        Public Property Division_set_id() As Integer
            Get
                Return CType(Me(m_Division_set_lineTable.Division_set_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(m_Division_set_lineTable.Division_set_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Zainum and Rennum are independent Integers; this class imposes no ordering or uniqueness
        ''' between them.
        ''' </summary>
        Public Property Zainum() As Integer
            Get
                Return CType(Me(m_Division_set_lineTable.ZainumColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(m_Division_set_lineTable.ZainumColumn) = Value
            End Set
        End Property

        Public Property Rennum() As Integer
            Get
                Return CType(Me(m_Division_set_lineTable.RennumColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(m_Division_set_lineTable.RennumColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' The cell is converted to the divisionCategory enum with no check that the number is a
        ''' named member of it; a DBNull cell throws like the other getters.
        ''' </summary>
        Public Property Division_category() As FENDAZA.Common.EnumsReceipt.divisionCategory
            Get
                Return CType(Me(m_Division_set_lineTable.Division_categoryColumn), FENDAZA.Common.EnumsReceipt.divisionCategory)
            End Get
            Set(ByVal Value As FENDAZA.Common.EnumsReceipt.divisionCategory)
                Me(m_Division_set_lineTable.Division_categoryColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Syoho_kbn uses the ShohoKbn enum from Enums, not the EnumsReceipt container used by
        ''' Division_category, so the two properties have distinct types.
        ''' </summary>
        Public Property Syoho_kbn() As FENDAZA.Common.Enums.ShohoKbn
            Get
                Return CType(Me(m_Division_set_lineTable.Syoho_kbnColumn), FENDAZA.Common.Enums.ShohoKbn)
            End Get
            Set(ByVal Value As FENDAZA.Common.Enums.ShohoKbn)
                Me(m_Division_set_lineTable.Syoho_kbnColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Division_code, Master_code and Master_kind are strings returned as stored; a DBNull cell
        ''' throws rather than yielding Nothing or an empty string.
        ''' </summary>
        Public Property Division_code() As String
            Get
                Return CType(Me(m_Division_set_lineTable.Division_codeColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(m_Division_set_lineTable.Division_codeColumn) = Value
            End Set
        End Property

        Public Property Master_code() As String
            Get
                Return CType(Me(m_Division_set_lineTable.Master_codeColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(m_Division_set_lineTable.Master_codeColumn) = Value
            End Set
        End Property

        Public Property Master_kind() As String
            Get
                Return CType(Me(m_Division_set_lineTable.Master_kindColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(m_Division_set_lineTable.Master_kindColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Decimal getters return the stored value with no rounding added in this class; what comes
        ''' back depends only on what the column stored when Suryo was set.
        ''' </summary>
        Public Property Suryo() As Decimal
            Get
                Return CType(Me(m_Division_set_lineTable.SuryoColumn), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                Me(m_Division_set_lineTable.SuryoColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Tensu is kept apart from Suryo; this class never derives one from the other.
        ''' </summary>
        Public Property Tensu() As Decimal
            Get
                Return CType(Me(m_Division_set_lineTable.TensuColumn), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                Me(m_Division_set_lineTable.TensuColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Input_comment and the four Input_n strings are independent cells; setting one does not
        ''' clear or shift the others.
        ''' </summary>
        Public Property Input_comment() As String
            Get
                Return CType(Me(m_Division_set_lineTable.Input_commentColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(m_Division_set_lineTable.Input_commentColumn) = Value
            End Set
        End Property

        Public Property Input_1() As String
            Get
                Return CType(Me(m_Division_set_lineTable.Input_1Column), String)
            End Get
            Set(ByVal Value As String)
                Me(m_Division_set_lineTable.Input_1Column) = Value
            End Set
        End Property

        Public Property Input_2() As String
            Get
                Return CType(Me(m_Division_set_lineTable.Input_2Column), String)
            End Get
            Set(ByVal Value As String)
                Me(m_Division_set_lineTable.Input_2Column) = Value
            End Set
        End Property

        Public Property Input_3() As String
            Get
                Return CType(Me(m_Division_set_lineTable.Input_3Column), String)
            End Get
            Set(ByVal Value As String)
                Me(m_Division_set_lineTable.Input_3Column) = Value
            End Set
        End Property

        Public Property Input_4() As String
            Get
                Return CType(Me(m_Division_set_lineTable.Input_4Column), String)
            End Get
            Set(ByVal Value As String)
                Me(m_Division_set_lineTable.Input_4Column) = Value
            End Set
        End Property

        ''' <summary>
        ''' Boolean flags also throw on DBNull, so an unset Generic_flg is not read as False; check
        ''' IsGeneric_flgColumnNull first when the cell may be empty.
        ''' </summary>
        Public Property Generic_flg() As Boolean
            Get
                Return CType(Me(m_Division_set_lineTable.Generic_flgColumn), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me(m_Division_set_lineTable.Generic_flgColumn) = Value
            End Set
        End Property

        Public Property Mix_flg() As Boolean
            Get
                Return CType(Me(m_Division_set_lineTable.Mix_flgColumn), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me(m_Division_set_lineTable.Mix_flgColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Disp_suryo and Disp_unit_code are stored separately from Suryo; nothing here keeps the
        ''' displayed quantity in step with Suryo.
        ''' </summary>
        Public Property Disp_suryo() As Decimal
            Get
                Return CType(Me(m_Division_set_lineTable.Disp_suryoColumn), Decimal)
            End Get
            Set(ByVal Value As Decimal)
                Me(m_Division_set_lineTable.Disp_suryoColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Disp_unit_code is returned as a bare Integer; this class does not map it to any unit
        ''' text.
        ''' </summary>
        Public Property Disp_unit_code() As Integer
            Get
                Return CType(Me(m_Division_set_lineTable.Disp_unit_codeColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(m_Division_set_lineTable.Disp_unit_codeColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Base_id exists on both row classes, but each row reads only its own table's column.
        ''' </summary>
        Public Property Base_id() As Integer
            Get
                Return CType(Me(m_Division_set_lineTable.Base_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(m_Division_set_lineTable.Base_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' No property here fills Create_date, Update_date or the user ids automatically, so
        ''' callers must set them.
        ''' </summary>
        Public Property Create_date() As Date
            Get
                Return CType(Me(m_Division_set_lineTable.Create_dateColumn), Date)
            End Get
            Set(ByVal Value As Date)
                Me(m_Division_set_lineTable.Create_dateColumn) = Value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(m_Division_set_lineTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(m_Division_set_lineTable.Create_user_idColumn) = Value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Me(m_Division_set_lineTable.Update_dateColumn), Date)
            End Get
            Set(ByVal Value As Date)
                Me(m_Division_set_lineTable.Update_dateColumn) = Value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(m_Division_set_lineTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(m_Division_set_lineTable.Update_user_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Unlike Division_setRow, this class exposes Data_state as a plain Integer, so callers
        ''' compare it against numbers or cast it themselves.
        ''' </summary>
        Public Property Data_state() As Integer
            Get
                Return CType(Me(m_Division_set_lineTable.Data_stateColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(m_Division_set_lineTable.Data_stateColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Each Is...ColumnNull function returns True only for a DBNull cell; for example, after
        ''' SetZainumColumnNull, IsZainumColumnNull returns True and the Zainum getter throws until
        ''' a value is set.
        ''' </summary>
        Public Function IsDivision_set_line_idColumnNull() As Boolean
            Return Me.IsNull(m_Division_set_lineTable.Division_set_line_idColumn)
        End Function

        Public Function IsDivision_set_idColumnNull() As Boolean
            Return Me.IsNull(m_Division_set_lineTable.Division_set_idColumn)
        End Function

        Public Function IsZainumColumnNull() As Boolean
            Return Me.IsNull(m_Division_set_lineTable.ZainumColumn)
        End Function

        Public Function IsRennumColumnNull() As Boolean
            Return Me.IsNull(m_Division_set_lineTable.RennumColumn)
        End Function

        Public Function IsDivision_categoryColumnNull() As Boolean
            Return Me.IsNull(m_Division_set_lineTable.Division_categoryColumn)
        End Function

        Public Function IsSyoho_kbnColumnNull() As Boolean
            Return Me.IsNull(m_Division_set_lineTable.Syoho_kbnColumn)
        End Function

        Public Function IsDivision_codeColumnNull() As Boolean
            Return Me.IsNull(m_Division_set_lineTable.Division_codeColumn)
        End Function

        Public Function IsMaster_codeColumnNull() As Boolean
            Return Me.IsNull(m_Division_set_lineTable.Master_codeColumn)
        End Function

        Public Function IsMaster_kindColumnNull() As Boolean
            Return Me.IsNull(m_Division_set_lineTable.Master_kindColumn)
        End Function

        Public Function IsSuryoColumnNull() As Boolean
            Return Me.IsNull(m_Division_set_lineTable.SuryoColumn)
        End Function

        Public Function IsTensuColumnNull() As Boolean
            Return Me.IsNull(m_Division_set_lineTable.TensuColumn)
        End Function

        Public Function IsInput_commentColumnNull() As Boolean
            Return Me.IsNull(m_Division_set_lineTable.Input_commentColumn)
        End Function

        Public Function IsInput_1ColumnNull() As Boolean
            Return Me.IsNull(m_Division_set_lineTable.Input_1Column)
        End Function

        Public Function IsInput_2ColumnNull() As Boolean
            Return Me.IsNull(m_Division_set_lineTable.Input_2Column)
        End Function

        Public Function IsInput_3ColumnNull() As Boolean
            Return Me.IsNull(m_Division_set_lineTable.Input_3Column)
        End Function

        Public Function IsInput_4ColumnNull() As Boolean
            Return Me.IsNull(m_Division_set_lineTable.Input_4Column)
        End Function

        ''' <summary>
        ''' Checking this before reading Generic_flg avoids the InvalidCastException the getter
        ''' raises on an empty cell.
        ''' </summary>
        Public Function IsGeneric_flgColumnNull() As Boolean
            Return Me.IsNull(m_Division_set_lineTable.Generic_flgColumn)
        End Function

        Public Function IsMix_flgColumnNull() As Boolean
            Return Me.IsNull(m_Division_set_lineTable.Mix_flgColumn)
        End Function

        Public Function IsDisp_suryoColumnNull() As Boolean
            Return Me.IsNull(m_Division_set_lineTable.Disp_suryoColumn)
        End Function

        Public Function IsDisp_unit_codeColumnNull() As Boolean
            Return Me.IsNull(m_Division_set_lineTable.Disp_unit_codeColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(m_Division_set_lineTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(m_Division_set_lineTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(m_Division_set_lineTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(m_Division_set_lineTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(m_Division_set_lineTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(m_Division_set_lineTable.Data_stateColumn)
        End Function

        ''' <summary>
        ''' Each Set...ColumnNull method stores DBNull through the indexer; on a column whose
        ''' AllowDBNull is False, ADO.NET rejects it with NoNullAllowedException.
        ''' </summary>
        Public Sub SetDivision_set_line_idColumnNull()
            Me(m_Division_set_lineTable.Division_set_line_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' After this call the line holds no Integer link value, and Division_set_id throws on read
        ''' until one is set.
        ''' </summary>
        Public Sub SetDivision_set_idColumnNull()
            Me(m_Division_set_lineTable.Division_set_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetZainumColumnNull()
            Me(m_Division_set_lineTable.ZainumColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetRennumColumnNull()
            Me(m_Division_set_lineTable.RennumColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetDivision_categoryColumnNull()
            Me(m_Division_set_lineTable.Division_categoryColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetSyoho_kbnColumnNull()
            Me(m_Division_set_lineTable.Syoho_kbnColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetDivision_codeColumnNull()
            Me(m_Division_set_lineTable.Division_codeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMaster_codeColumnNull()
            Me(m_Division_set_lineTable.Master_codeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMaster_kindColumnNull()
            Me(m_Division_set_lineTable.Master_kindColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clearing Suryo does not touch Disp_suryo, so the two cells can disagree after this call.
        ''' </summary>
        Public Sub SetSuryoColumnNull()
            Me(m_Division_set_lineTable.SuryoColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetTensuColumnNull()
            Me(m_Division_set_lineTable.TensuColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetInput_commentColumnNull()
            Me(m_Division_set_lineTable.Input_commentColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetInput_1ColumnNull()
            Me(m_Division_set_lineTable.Input_1Column) = System.Convert.DBNull
        End Sub

        Public Sub SetInput_2ColumnNull()
            Me(m_Division_set_lineTable.Input_2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetInput_3ColumnNull()
            Me(m_Division_set_lineTable.Input_3Column) = System.Convert.DBNull
        End Sub

        Public Sub SetInput_4ColumnNull()
            Me(m_Division_set_lineTable.Input_4Column) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' After this call Generic_flg cannot be read as either True or False;
        ''' IsGeneric_flgColumnNull returns True instead.
        ''' </summary>
        Public Sub SetGeneric_flgColumnNull()
            Me(m_Division_set_lineTable.Generic_flgColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMix_flgColumnNull()
            Me(m_Division_set_lineTable.Mix_flgColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetDisp_suryoColumnNull()
            Me(m_Division_set_lineTable.Disp_suryoColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetDisp_unit_codeColumnNull()
            Me(m_Division_set_lineTable.Disp_unit_codeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(m_Division_set_lineTable.Base_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(m_Division_set_lineTable.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(m_Division_set_lineTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(m_Division_set_lineTable.Update_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(m_Division_set_lineTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clearing Data_state makes the Integer Data_state getter throw until a number is stored
        ''' again.
        ''' </summary>
        Public Sub SetData_stateColumnNull()
            Me(m_Division_set_lineTable.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class
End Namespace
