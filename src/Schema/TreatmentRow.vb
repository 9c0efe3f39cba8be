' Wraps one row of the treatment table in typed properties, so callers read and write each column
' as an Integer, String, Decimal, Date, Boolean or enum value instead of a raw Object. The
' constructor casts the row's owning table to TreatmentTable once and keeps it, and every
' property, null test and null setter gets its DataColumn from that cached reference. Getters
' convert the stored object with CType and throw when the cell holds DBNull, so a column that may
' be empty is checked with its Is...ColumnNull function before it is read. Setters and the
' Set...ColumnNull methods write through the DataRow indexer, so they get the usual DataRow edit,
' event and row-state behaviour.
Option Strict On
Option Explicit On

Namespace Schema

    ''' <summary>
    ''' The attribute makes the debugger step over these accessors instead of into them, which keeps
    ''' stepping through calling code from landing in each one-line getter or setter.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class TreatmentRow
        Inherits System.Data.DataRow

        ''' <summary>
        ''' Set once in the constructor and never reassigned; it supplies the DataColumn objects
        ''' that all the accessors index by. Indexing by a DataColumn object rather than by a column
        ''' name avoids a name lookup on each access.
        ''' </summary>
        Private m_TreatmentTable As TreatmentTable

        ''' <summary>
        ''' Friend and taking a DataRowBuilder, which outside code cannot create, so rows of this
        ''' type come from the owning table's row creation and not from direct construction
        ''' elsewhere.
        ''' </summary>
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            ' The base constructor attaches the row to the builder's table, so Me.Table can only
            ' be read after this call; the cast below depends on this order.
            MyBase.New(rb)
            ' The cast throws InvalidCastException if the builder belongs to a table that is not a
            ' TreatmentTable, so a table of the wrong type fails when the row is created and not
            ' at the first property access.
            Me.m_TreatmentTable = CType(Me.Table, TreatmentTable)
        End Sub

        '管理連番/[Level]
        Public Property Level() As Integer
            Get
                ' If the cell holds DBNull, CType to Integer throws InvalidCastException instead
                ' of returning 0, so a caller that cannot rule out an empty cell has to catch that
                ' or avoid the read.
                Return CType(Me(Me.m_TreatmentTable.LevelColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                ' Outside a BeginEdit block the assignment takes effect at once. On an attached
                ' row that is Unchanged, it also moves RowState to Modified, which is how a later
                ' update step can find the row.
                Me(Me.m_TreatmentTable.LevelColumn) = value
            End Set
        End Property

        '診療行為ID/[Treatment_id]
        Public Property Treatment_id() As Integer
            Get
                ' A DBNull cell makes this getter throw, and IsTreatment_idColumnNull is the test
                ' to call first whenever the id may not be set yet.
                Return CType(Me(Me.m_TreatmentTable.Treatment_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_TreatmentTable.Treatment_idColumn) = value
            End Set
        End Property

        '親診療行為ID/[Parent_treatment_id]
        Public Property Parent_treatment_id() As Integer
            Get
                ' A DBNull parent id cannot be read as an Integer here. Code that follows a row to
                ' its parent has to test IsParent_treatment_idColumnNull before calling this
                ' getter, or the missing parent surfaces as an InvalidCastException.
                Return CType(Me(Me.m_TreatmentTable.Parent_treatment_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_TreatmentTable.Parent_treatment_idColumn) = value
            End Set
        End Property

        '診療行為名/[Treatment_name]
        Public Property Treatment_name() As String
            Get
                ' In Visual Basic, CType from DBNull to String throws InvalidCastException as
                ' well; it does not give back Nothing. So string columns need the same null check
                ' as numeric ones.
                Return CType(Me(Me.m_TreatmentTable.Treatment_nameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_TreatmentTable.Treatment_nameColumn) = value
            End Set
        End Property

        '略称/[Short_name]
        Public Property Short_name() As String
            Get
                Return CType(Me(Me.m_TreatmentTable.Short_nameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_TreatmentTable.Short_nameColumn) = value
            End Set
        End Property

        '保険区分/[Insurance_flag]
        Public Property Insurance_flag() As Boolean
            Get
                ' A DBNull flag is not read as False; the conversion throws.
                ' IsInsurance_flagColumnNull is what tells an unset flag apart from a real False.
                Return CType(Me(Me.m_TreatmentTable.Insurance_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_TreatmentTable.Insurance_flagColumn) = value
            End Set
        End Property

        '文書ID/[Document_id]
        Public Property Document_id() As Integer
            Get
                Return CType(Me(Me.m_TreatmentTable.Document_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_TreatmentTable.Document_idColumn) = value
            End Set
        End Property

        '価格/[Price]
        Public Property Price() As Decimal
            Get
                ' Worked example: with 1500 stored, Price returns 1500D. After SetPriceColumnNull,
                ' IsPriceColumnNull returns True and this getter throws InvalidCastException until
                ' a value is assigned again.
                Return CType(Me(Me.m_TreatmentTable.PriceColumn), Decimal)
            End Get
            Set(ByVal value As Decimal)
                ' The Decimal is boxed and handed to the DataRow, which converts it to the
                ' column's DataType before storing it. A conversion failure therefore surfaces at
                ' assignment, not on a later read.
                Me(Me.m_TreatmentTable.PriceColumn) = value
            End Set
        End Property

        '時間/[Time]
        Public Property Time() As String
            Get
                Return CType(Me(Me.m_TreatmentTable.TimeColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_TreatmentTable.TimeColumn) = value
            End Set
        End Property

        'コース区分/[Course_flag]
        Public Property Course_flag() As Boolean
            Get
                Return CType(Me(Me.m_TreatmentTable.Course_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_TreatmentTable.Course_flagColumn) = value
            End Set
        End Property

        'コース回数/[Course_count]
        Public Property Course_count() As Decimal
            Get
                ' CType to Decimal also accepts a boxed integral value, so this getter returns the
                ' stored number whether the column holds whole or fractional values. DBNull still
                ' throws.
                Return CType(Me(Me.m_TreatmentTable.Course_countColumn), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me(Me.m_TreatmentTable.Course_countColumn) = value
            End Set
        End Property

        'コース期限区分/[Course_expire_kbn]
        Public Property Course_expire_kbn() As FENDAZA.Common.Enums.CourseExpireKbn
            Get
                ' Any number stored in the cell converts to CourseExpireKbn without error, even
                ' one that matches no named member. Code that branches on this value should handle
                ' values outside the named set.
                Return CType(Me(Me.m_TreatmentTable.Course_expire_kbnColumn), FENDAZA.Common.Enums.CourseExpireKbn)
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.CourseExpireKbn)
                Me(Me.m_TreatmentTable.Course_expire_kbnColumn) = value
            End Set
        End Property

        'コース期限月数/[Course_expire_months]
        Public Property Course_expire_months() As Integer
            Get
                Return CType(Me(Me.m_TreatmentTable.Course_expire_monthsColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_TreatmentTable.Course_expire_monthsColumn) = value
            End Set
        End Property

        '備考/[Remarks]
        Public Property Remarks() As String
            Get
                Return CType(Me(Me.m_TreatmentTable.RemarksColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_TreatmentTable.RemarksColumn) = value
            End Set
        End Property

        '備考/[Remarks_text]
        Public Property Remarks_text() As String
            Get
                Return CType(Me(Me.m_TreatmentTable.Remarks_textColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_TreatmentTable.Remarks_textColumn) = value
            End Set
        End Property

        'SEQ/[Seq]
        Public Property Seq() As Integer
            Get
                Return CType(Me(Me.m_TreatmentTable.SeqColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_TreatmentTable.SeqColumn) = value
            End Set
        End Property

        '有効期限/[Expire_date]
        Public Property Expire_date() As Date
            Get
                ' A DBNull date throws rather than returning Date.MinValue, so
                ' IsExpire_dateColumnNull is how an absent expiry is told apart from a stored one.
                Return CType(Me(Me.m_TreatmentTable.Expire_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_TreatmentTable.Expire_dateColumn) = value
            End Set
        End Property

        '診療行為カテゴリID/[Treatment_category_id]
        Public Property Treatment_category_id() As Integer
            Get
                Return CType(Me(Me.m_TreatmentTable.Treatment_category_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_TreatmentTable.Treatment_category_idColumn) = value
            End Set
        End Property

        'オンライン予約可区分/[Online_reservation_flag]
        Public Property Online_reservation_flag() As Boolean
            Get
                Return CType(Me(Me.m_TreatmentTable.Online_reservation_flagColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_TreatmentTable.Online_reservation_flagColumn) = value
            End Set
        End Property

        'オンライン予約名/[Online_reservation_name]
        Public Property Online_reservation_name() As String
            Get
                Return CType(Me(Me.m_TreatmentTable.Online_reservation_nameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_TreatmentTable.Online_reservation_nameColumn) = value
            End Set
        End Property

        '予約メール本文/[Reservation_mail_text]
        Public Property Reservation_mail_text() As String
            Get
                ' The text is returned exactly as stored, with no trimming or length handling
                ' here. Callers that build messages from it get whatever the column holds.
                Return CType(Me(Me.m_TreatmentTable.Reservation_mail_textColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_TreatmentTable.Reservation_mail_textColumn) = value
            End Set
        End Property

        'キャンセルメール本文/[Cancel_mail_text]
        Public Property Cancel_mail_text() As String
            Get
                Return CType(Me(Me.m_TreatmentTable.Cancel_mail_textColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_TreatmentTable.Cancel_mail_textColumn) = value
            End Set
        End Property

        'ご案内メール本文/[Announce_mail_text]
        Public Property Announce_mail_text() As String
            Get
                Return CType(Me(Me.m_TreatmentTable.Announce_mail_textColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_TreatmentTable.Announce_mail_textColumn) = value
            End Set
        End Property

        '予約備考/[Reserve_remark]
        Public Property Reserve_remark() As String
            Get
                Return CType(Me(Me.m_TreatmentTable.Reserve_remarkColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_TreatmentTable.Reserve_remarkColumn) = value
            End Set
        End Property

        '会社ID/[Ex_base_id]
        Public Property Ex_base_id() As Integer
            Get
                Return CType(Me(Me.m_TreatmentTable.Ex_base_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_TreatmentTable.Ex_base_idColumn) = value
            End Set
        End Property

        '会計区分ID/[Accounting_unit_id]
        Public Property Accounting_unit_id() As Integer
            Get
                Return CType(Me(Me.m_TreatmentTable.Accounting_unit_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_TreatmentTable.Accounting_unit_idColumn) = value
            End Set
        End Property

        '診療行為タイプ/[Treatment_type]
        Public Property Treatment_type() As FENDAZA.Common.TreatmentType
            Get
                ' Like the other enum getters, this converts the stored object with CType. A value
                ' with no named TreatmentType member is returned as is, and DBNull throws.
                Return CType(Me(Me.m_TreatmentTable.Treatment_typeColumn), FENDAZA.Common.TreatmentType)
            End Get
            Set(ByVal value As FENDAZA.Common.TreatmentType)
                Me(Me.m_TreatmentTable.Treatment_typeColumn) = value
            End Set
        End Property

        '拠点ID/[Base_id]
        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_TreatmentTable.Base_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_TreatmentTable.Base_idColumn) = value
            End Set
        End Property

        '作成日/[Create_date]
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_TreatmentTable.Create_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_TreatmentTable.Create_dateColumn) = value
            End Set
        End Property

        '作成ユーザID/[Create_user_id]
        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_TreatmentTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_TreatmentTable.Create_user_idColumn) = value
            End Set
        End Property

        '更新日/[Update_date]
        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_TreatmentTable.Update_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                ' No setter in this class touches the audit columns. Changing another property
                ' leaves Update_date and Update_user_id as they were until a caller assigns them
                ' here.
                Me(Me.m_TreatmentTable.Update_dateColumn) = value
            End Set
        End Property

        '更新ユーザID/[Update_user_id]
        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_TreatmentTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_TreatmentTable.Update_user_idColumn) = value
            End Set
        End Property

        'データ状態/[Data_state]
        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                ' This column is separate from the DataRow's own RowState. Writing it changes
                ' RowState only the way any column write does, and nothing in this class changes
                ' Data_state when RowState changes.
                Return CType(Me(Me.m_TreatmentTable.Data_stateColumn), FENDAZA.Common.Enums.DataState)
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.DataState)
                Me(Me.m_TreatmentTable.Data_stateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' IsNull with a DataColumn reports whether the current value is DBNull. This is the guard
        ''' the matching typed getter needs, because that getter throws instead of returning a
        ''' default.
        ''' </summary>
        Public Function IsTreatment_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentTable.Treatment_idColumn)
        End Function

        Public Function IsParent_treatment_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentTable.Parent_treatment_idColumn)
        End Function

        Public Function IsTreatment_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentTable.Treatment_nameColumn)
        End Function

        Public Function IsShort_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentTable.Short_nameColumn)
        End Function

        Public Function IsInsurance_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentTable.Insurance_flagColumn)
        End Function

        Public Function IsDocument_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentTable.Document_idColumn)
        End Function

        Public Function IsPriceColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentTable.PriceColumn)
        End Function

        Public Function IsTimeColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentTable.TimeColumn)
        End Function

        Public Function IsCourse_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentTable.Course_flagColumn)
        End Function

        Public Function IsCourse_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentTable.Course_countColumn)
        End Function

        Public Function IsCourse_expire_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentTable.Course_expire_kbnColumn)
        End Function

        Public Function IsCourse_expire_monthsColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentTable.Course_expire_monthsColumn)
        End Function

        Public Function IsRemarksColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentTable.RemarksColumn)
        End Function

        Public Function IsRemarks_textColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentTable.Remarks_textColumn)
        End Function

        Public Function IsSeqColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentTable.SeqColumn)
        End Function

        Public Function IsExpire_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentTable.Expire_dateColumn)
        End Function

        Public Function IsTreatment_category_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentTable.Treatment_category_idColumn)
        End Function

        Public Function IsOnline_reservation_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentTable.Online_reservation_flagColumn)
        End Function

        Public Function IsOnline_reservation_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentTable.Online_reservation_nameColumn)
        End Function

        Public Function IsReservation_mail_textColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentTable.Reservation_mail_textColumn)
        End Function

        Public Function IsCancel_mail_textColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentTable.Cancel_mail_textColumn)
        End Function

        Public Function IsAnnounce_mail_textColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentTable.Announce_mail_textColumn)
        End Function

        Public Function IsReserve_remarkColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentTable.Reserve_remarkColumn)
        End Function

        Public Function IsEx_base_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentTable.Ex_base_idColumn)
        End Function

        Public Function IsAccounting_unit_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentTable.Accounting_unit_idColumn)
        End Function

        Public Function IsTreatment_typeColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentTable.Treatment_typeColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_TreatmentTable.Data_stateColumn)
        End Function

        ''' <summary>
        ''' Writes DBNull.Value, which is how a DataRow marks a cell as empty. If the column does
        ''' not allow DBNull, the DataRow rejects the write with an exception here.
        ''' </summary>
        Public Sub SetTreatment_idColumnNull()
            Me(Me.m_TreatmentTable.Treatment_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetParent_treatment_idColumnNull()
            Me(Me.m_TreatmentTable.Parent_treatment_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetTreatment_nameColumnNull()
            Me(Me.m_TreatmentTable.Treatment_nameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetShort_nameColumnNull()
            Me(Me.m_TreatmentTable.Short_nameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetInsurance_flagColumnNull()
            Me(Me.m_TreatmentTable.Insurance_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetDocument_idColumnNull()
            Me(Me.m_TreatmentTable.Document_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPriceColumnNull()
            Me(Me.m_TreatmentTable.PriceColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetTimeColumnNull()
            Me(Me.m_TreatmentTable.TimeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCourse_flagColumnNull()
            Me(Me.m_TreatmentTable.Course_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCourse_countColumnNull()
            Me(Me.m_TreatmentTable.Course_countColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCourse_expire_kbnColumnNull()
            Me(Me.m_TreatmentTable.Course_expire_kbnColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCourse_expire_monthsColumnNull()
            Me(Me.m_TreatmentTable.Course_expire_monthsColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetRemarksColumnNull()
            Me(Me.m_TreatmentTable.RemarksColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetRemarks_textColumnNull()
            Me(Me.m_TreatmentTable.Remarks_textColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetSeqColumnNull()
            Me(Me.m_TreatmentTable.SeqColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' After this call, reading Expire_date throws until a date is assigned again, and
        ''' IsExpire_dateColumnNull returns True.
        ''' </summary>
        Public Sub SetExpire_dateColumnNull()
            Me(Me.m_TreatmentTable.Expire_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetTreatment_category_idColumnNull()
            Me(Me.m_TreatmentTable.Treatment_category_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetOnline_reservation_flagColumnNull()
            Me(Me.m_TreatmentTable.Online_reservation_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetOnline_reservation_nameColumnNull()
            Me(Me.m_TreatmentTable.Online_reservation_nameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetReservation_mail_textColumnNull()
            Me(Me.m_TreatmentTable.Reservation_mail_textColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCancel_mail_textColumnNull()
            Me(Me.m_TreatmentTable.Cancel_mail_textColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetAnnounce_mail_textColumnNull()
            Me(Me.m_TreatmentTable.Announce_mail_textColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetReserve_remarkColumnNull()
            Me(Me.m_TreatmentTable.Reserve_remarkColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetEx_base_idColumnNull()
            Me(Me.m_TreatmentTable.Ex_base_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetAccounting_unit_idColumnNull()
            Me(Me.m_TreatmentTable.Accounting_unit_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetTreatment_typeColumnNull()
            Me(Me.m_TreatmentTable.Treatment_typeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_TreatmentTable.Base_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_TreatmentTable.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_TreatmentTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_TreatmentTable.Update_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_TreatmentTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Each Set...ColumnNull call is a separate column change. Wrapping several of them between
        ''' BeginEdit and EndEdit applies them as one edit, which CancelEdit can still undo as a
        ''' whole.
        ''' </summary>
        Public Sub SetData_stateColumnNull()
            Me(Me.m_TreatmentTable.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class

End Namespace
