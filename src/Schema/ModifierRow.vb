' Maps one row of the modifier table onto typed properties: code, kind and change fields, names
' with separate digit-count fields, four spare fields, dates, flags, audit data and a DataState.
' The constructor caches the owning ModifierTable, and all accessors read and write through its
' column objects. Getters convert with CStr, CInt, CDate, CBool or CType, so a DBNull column makes
' them throw; the Is...ColumnNull functions let callers test first, and Set...ColumnNull methods
' clear a column. Some dates are plain strings while Start_date, End_date and the audit dates are
' Date values, so the two groups need different handling.
Imports FENDAZA.Common.Enums

Namespace Schema

''' <summary>
''' Debugger stepping skips these accessors and goes straight back to the calling code.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class ModifierRow
    Inherits System.Data.DataRow

    ''' <summary>
    ''' Cached once per row. Every property and null helper in the class indexes the row through
    ''' this table's column objects.
    ''' </summary>
    Private m_ModifierTable As ModifierTable

    ''' <summary>
    ''' Reached only through the table's row factory, since the constructor is Friend and needs a
    ''' DataRowBuilder.
    ''' </summary>
    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        ' If the table is not a ModifierTable, CType throws InvalidCastException here and the row
        ' is never usable.
        m_ModifierTable = CType(Me.Table, ModifierTable)
    End Sub

#Region "項目定義"
    ''' <summary>
    ''' Kept as String and returned without trimming or validation, so any padding stored in the
    ''' column reaches the caller unchanged.
    ''' </summary>
    <ColumnNameAttribute(ModifierTable.TABLE_NAME, "henkou_kbn", "変更区分")> _
    Public Property Henkou_kbn() As String
        Get
            ' CStr throws on DBNull, so callers reading a change flag that may be unset must test
            ' IsHenkou_kbnColumnNull first.
            Return CStr(Me(m_ModifierTable.Henkou_kbnColumn))
        End Get
        Set(ByVal value As String)
            Me(m_ModifierTable.Henkou_kbnColumn) = value
        End Set
    End Property

    <ColumnNameAttribute(ModifierTable.TABLE_NAME, "master_kind", "マスタ種別")> _
    Public Property Master_kind() As String
        Get
            Return CStr(Me(m_ModifierTable.Master_kindColumn))
        End Get
        Set(ByVal value As String)
            Me(m_ModifierTable.Master_kindColumn) = value
        End Set
    End Property

    <ColumnNameAttribute(ModifierTable.TABLE_NAME, "modifier_code", "修飾語コード")> _
    Public Property Modifier_code() As String
        Get
            Return CStr(Me(m_ModifierTable.Modifier_codeColumn))
        End Get
        Set(ByVal value As String)
            Me(m_ModifierTable.Modifier_codeColumn) = value
        End Set
    End Property

    ''' <summary>
    ''' CInt also converts non-integer stored values. If the column holds 2.5 the result is 2 and
    ''' 3.5 gives 4 (round half to even). A value beyond the Int32 range raises OverflowException.
    ''' </summary>
    <ColumnNameAttribute(ModifierTable.TABLE_NAME, "yobi1", "予備1")> _
    Public Property Yobi1() As Integer
        Get
            Return CInt(Me(m_ModifierTable.Yobi1Column))
        End Get
        Set(ByVal value As Integer)
            Me(m_ModifierTable.Yobi1Column) = value
        End Set
    End Property

    <ColumnNameAttribute(ModifierTable.TABLE_NAME, "yobi2", "予備2")> _
    Public Property Yobi2() As Integer
        Get
            Return CInt(Me(m_ModifierTable.Yobi2Column))
        End Get
        Set(ByVal value As Integer)
            Me(m_ModifierTable.Yobi2Column) = value
        End Set
    End Property

    ''' <summary>
    ''' Stored independently of Modifier_name. Setting Modifier_name does not recompute this count,
    ''' so a caller changing the name must update both if they are meant to agree.
    ''' </summary>
    <ColumnNameAttribute(ModifierTable.TABLE_NAME, "modifier_name_keta", "修飾語名桁数")> _
    Public Property Modifier_name_keta() As Integer
        Get
            Return CInt(Me(m_ModifierTable.Modifier_name_ketaColumn))
        End Get
        Set(ByVal value As Integer)
            Me(m_ModifierTable.Modifier_name_ketaColumn) = value
        End Set
    End Property

    <ColumnNameAttribute(ModifierTable.TABLE_NAME, "modifier_name", "修飾語名")> _
    Public Property Modifier_name() As String
        Get
            Return CStr(Me(m_ModifierTable.Modifier_nameColumn))
        End Get
        Set(ByVal value As String)
            Me(m_ModifierTable.Modifier_nameColumn) = value
        End Set
    End Property

    <ColumnNameAttribute(ModifierTable.TABLE_NAME, "yobi3", "予備3")> _
    Public Property Yobi3() As String
        Get
            Return CStr(Me(m_ModifierTable.Yobi3Column))
        End Get
        Set(ByVal value As String)
            Me(m_ModifierTable.Yobi3Column) = value
        End Set
    End Property

    ''' <summary>
    ''' Like the name length above, this count is not derived from Modifier_kananame. The two can
    ''' drift unless the caller sets both together.
    ''' </summary>
    <ColumnNameAttribute(ModifierTable.TABLE_NAME, "modifier_kananame_keta", "修飾語カナ名桁数")> _
    Public Property Modifier_kananame_keta() As Integer
        Get
            Return CInt(Me(m_ModifierTable.Modifier_kananame_ketaColumn))
        End Get
        Set(ByVal value As Integer)
            Me(m_ModifierTable.Modifier_kananame_ketaColumn) = value
        End Set
    End Property

    <ColumnNameAttribute(ModifierTable.TABLE_NAME, "modifier_kananame", "修飾語カナ名")> _
    Public Property Modifier_kananame() As String
        Get
            Return CStr(Me(m_ModifierTable.Modifier_kananameColumn))
        End Get
        Set(ByVal value As String)
            Me(m_ModifierTable.Modifier_kananameColumn) = value
        End Set
    End Property

    <ColumnNameAttribute(ModifierTable.TABLE_NAME, "yobi4", "予備4")> _
    Public Property Yobi4() As String
        Get
            Return CStr(Me(m_ModifierTable.Yobi4Column))
        End Get
        Set(ByVal value As String)
            Me(m_ModifierTable.Yobi4Column) = value
        End Set
    End Property

    ''' <summary>
    ''' A separate column from Modifier_name. Writing the change value leaves the original name
    ''' untouched, and reading Modifier_name never falls back to this one.
    ''' </summary>
    <ColumnNameAttribute(ModifierTable.TABLE_NAME, "modifier_name_henkou", "修飾語名（変更用）")> _
    Public Property Modifier_name_henkou() As String
        Get
            Return CStr(Me(m_ModifierTable.Modifier_name_henkouColumn))
        End Get
        Set(ByVal value As String)
            Me(m_ModifierTable.Modifier_name_henkouColumn) = value
        End Set
    End Property

    <ColumnNameAttribute(ModifierTable.TABLE_NAME, "modifier_kananame_henkou", "修飾語カナ名（変更用）")> _
    Public Property Modifier_kananame_henkou() As String
        Get
            Return CStr(Me(m_ModifierTable.Modifier_kananame_henkouColumn))
        End Get
        Set(ByVal value As String)
            Me(m_ModifierTable.Modifier_kananame_henkouColumn) = value
        End Set
    End Property

    ''' <summary>
    ''' This date is held as a String with no parsing here, unlike Start_date and End_date, which
    ''' are Date. Comparisons on it are string comparisons unless the caller converts.
    ''' </summary>
    <ColumnNameAttribute(ModifierTable.TABLE_NAME, "syusai_date", "修飾語採用年月日")> _
    Public Property Syusai_date() As String
        Get
            Return CStr(Me(m_ModifierTable.Syusai_dateColumn))
        End Get
        Set(ByVal value As String)
            Me(m_ModifierTable.Syusai_dateColumn) = value
        End Set
    End Property

    <ColumnNameAttribute(ModifierTable.TABLE_NAME, "henkou_date", "修飾語変更年月日")> _
    Public Property Henkou_date() As String
        Get
            ' The same string handling applies: any format check or conversion to Date is left to
            ' the caller, and CStr still throws on DBNull.
            Return CStr(Me(m_ModifierTable.Henkou_dateColumn))
        End Get
        Set(ByVal value As String)
            Me(m_ModifierTable.Henkou_dateColumn) = value
        End Set
    End Property

    <ColumnNameAttribute(ModifierTable.TABLE_NAME, "haishi_date", "修飾語使用廃止年月日")> _
    Public Property Haishi_date() As String
        Get
            ' A string date like the two above. An empty string and DBNull are different states:
            ' only DBNull makes IsHaishi_dateColumnNull return True.
            Return CStr(Me(m_ModifierTable.Haishi_dateColumn))
        End Get
        Set(ByVal value As String)
            Me(m_ModifierTable.Haishi_dateColumn) = value
        End Set
    End Property

    <ColumnNameAttribute(ModifierTable.TABLE_NAME, "modifier_kanribango", "管理番号")> _
    Public Property Modifier_kanribango() As String
        Get
            Return CStr(Me(m_ModifierTable.Modifier_kanribangoColumn))
        End Get
        Set(ByVal value As String)
            Me(m_ModifierTable.Modifier_kanribangoColumn) = value
        End Set
    End Property

    <ColumnNameAttribute(ModifierTable.TABLE_NAME, "modifier_koukancode", "交換コード")> _
    Public Property Modifier_koukancode() As String
        Get
            ' Returned as text, so leading zeros in a code survive, which would not happen if it
            ' were converted to a number.
            Return CStr(Me(m_ModifierTable.Modifier_koukancodeColumn))
        End Get
        Set(ByVal value As String)
            Me(m_ModifierTable.Modifier_koukancodeColumn) = value
        End Set
    End Property

    <ColumnNameAttribute(ModifierTable.TABLE_NAME, "modifier_kbn", "修飾語区分")> _
    Public Property Modifier_kbn() As String
        Get
            Return CStr(Me(m_ModifierTable.Modifier_kbnColumn))
        End Get
        Set(ByVal value As String)
            Me(m_ModifierTable.Modifier_kbnColumn) = value
        End Set
    End Property

    <ColumnNameAttribute(ModifierTable.TABLE_NAME, "user_flg", "ユーザーフラグ")> _
    Public Property User_flg() As Integer
        Get
            ' Held as Integer, not Boolean, so values other than 0 and 1 pass through unchanged in
            ' both directions.
            Return CInt(Me(m_ModifierTable.User_flgColumn))
        End Get
        Set(ByVal value As Integer)
            Me(m_ModifierTable.User_flgColumn) = value
        End Set
    End Property

    <ColumnNameAttribute(ModifierTable.TABLE_NAME, "start_date", "使用開始日")> _
    Public Property Start_date() As Date
        Get
            ' Start_date and End_date are independent columns; nothing in this class checks that
            ' the start falls on or before the end.
            Return CDate(Me(m_ModifierTable.Start_dateColumn))
        End Get
        Set(ByVal value As Date)
            Me(m_ModifierTable.Start_dateColumn) = value
        End Set
    End Property

    <ColumnNameAttribute(ModifierTable.TABLE_NAME, "end_date", "使用終了日")> _
    Public Property End_date() As Date
        Get
            ' A row with no end date must hold DBNull here, and reading it then throws, so test
            ' IsEnd_dateColumnNull before comparing dates.
            Return CDate(Me(m_ModifierTable.End_dateColumn))
        End Get
        Set(ByVal value As Date)
            Me(m_ModifierTable.End_dateColumn) = value
        End Set
    End Property

    <ColumnNameAttribute(ModifierTable.TABLE_NAME, "hidden_flag", "非表示フラグ")> _
    Public Property Hidden_flag() As Boolean
        Get
            ' CBool accepts a stored Boolean directly. A stored number converts as nonzero to
            ' True, so 2 reads as True and 0 as False. A DBNull value throws rather than reading
            ' as False.
            Return CBool(Me(m_ModifierTable.Hidden_flagColumn))
        End Get
        Set(ByVal value As Boolean)
            ' Stores the Boolean itself. A numeric column then receives it through the DataTable's
            ' own conversion.
            Me(m_ModifierTable.Hidden_flagColumn) = value
        End Set
    End Property

    <ColumnNameAttribute(ModifierTable.TABLE_NAME, "create_date", "作成日")> _
    Public Property Create_date() As Date
        Get
            Return CDate(Me(m_ModifierTable.Create_dateColumn))
        End Get
        Set(ByVal value As Date)
            Me(m_ModifierTable.Create_dateColumn) = value
        End Set
    End Property

    <ColumnNameAttribute(ModifierTable.TABLE_NAME, "create_user_id", "作成者ID")> _
    Public Property Create_user_id() As Integer
        Get
            Return CInt(Me(m_ModifierTable.Create_user_idColumn))
        End Get
        Set(ByVal value As Integer)
            Me(m_ModifierTable.Create_user_idColumn) = value
        End Set
    End Property

    <ColumnNameAttribute(ModifierTable.TABLE_NAME, "update_date", "更新日")> _
    Public Property Update_date() As Date
        Get
            Return CDate(Me(m_ModifierTable.Update_dateColumn))
        End Get
        Set(ByVal value As Date)
            Me(m_ModifierTable.Update_dateColumn) = value
        End Set
    End Property

    <ColumnNameAttribute(ModifierTable.TABLE_NAME, "update_user_id", "更新者ID")> _
    Public Property Update_user_id() As Integer
        Get
            Return CInt(Me(m_ModifierTable.Update_user_idColumn))
        End Get
        Set(ByVal value As Integer)
            Me(m_ModifierTable.Update_user_idColumn) = value
        End Set
    End Property

    <ColumnNameAttribute(ModifierTable.TABLE_NAME, "data_state", "論理削除")> _
    Public Property Data_state() As DataState
        Get
            ' No range check: if the column holds a number that no DataState member defines, the
            ' property still returns it as a DataState value.
            Return CType(Me(m_ModifierTable.Data_stateColumn), DataState)
        End Get
        Set(ByVal value As DataState)
            Me(m_ModifierTable.Data_stateColumn) = value
        End Set
    End Property
#End Region

#Region "NULLチェックメソッド"
    ''' <summary>
    ''' Each check reports whether the current value is DBNull without any type conversion, which
    ''' makes it the guard to call before the matching property getter.
    ''' </summary>
    Public Function IsHenkou_kbnColumnNull() As Boolean
        Return MyBase.IsNull(Me.m_ModifierTable.Henkou_kbnColumn)
    End Function
    Public Function IsMaster_kindColumnNull() As Boolean
        Return MyBase.IsNull(Me.m_ModifierTable.Master_kindColumn)
    End Function
    Public Function IsModifier_codeColumnNull() As Boolean
        Return MyBase.IsNull(Me.m_ModifierTable.Modifier_codeColumn)
    End Function
    ''' <summary>
    ''' Spare numeric columns are often empty, and their getters throw on DBNull, so these two
    ''' checks matter before reading Yobi1 or Yobi2.
    ''' </summary>
    Public Function IsYobi1ColumnNull() As Boolean
        Return MyBase.IsNull(Me.m_ModifierTable.Yobi1Column)
    End Function
    Public Function IsYobi2ColumnNull() As Boolean
        Return MyBase.IsNull(Me.m_ModifierTable.Yobi2Column)
    End Function
    Public Function IsModifier_name_ketaColumnNull() As Boolean
        Return MyBase.IsNull(Me.m_ModifierTable.Modifier_name_ketaColumn)
    End Function
    Public Function IsModifier_nameColumnNull() As Boolean
        Return MyBase.IsNull(Me.m_ModifierTable.Modifier_nameColumn)
    End Function
    Public Function IsYobi3ColumnNull() As Boolean
        Return MyBase.IsNull(Me.m_ModifierTable.Yobi3Column)
    End Function
    Public Function IsModifier_kananame_ketaColumnNull() As Boolean
        Return MyBase.IsNull(Me.m_ModifierTable.Modifier_kananame_ketaColumn)
    End Function
    Public Function IsModifier_kananameColumnNull() As Boolean
        Return MyBase.IsNull(Me.m_ModifierTable.Modifier_kananameColumn)
    End Function
    Public Function IsYobi4ColumnNull() As Boolean
        Return MyBase.IsNull(Me.m_ModifierTable.Yobi4Column)
    End Function
    Public Function IsModifier_name_henkouColumnNull() As Boolean
        Return MyBase.IsNull(Me.m_ModifierTable.Modifier_name_henkouColumn)
    End Function
    Public Function IsModifier_kananame_henkouColumnNull() As Boolean
        Return MyBase.IsNull(Me.m_ModifierTable.Modifier_kananame_henkouColumn)
    End Function
    Public Function IsSyusai_dateColumnNull() As Boolean
        Return MyBase.IsNull(Me.m_ModifierTable.Syusai_dateColumn)
    End Function
    Public Function IsHenkou_dateColumnNull() As Boolean
        Return MyBase.IsNull(Me.m_ModifierTable.Henkou_dateColumn)
    End Function
    Public Function IsHaishi_dateColumnNull() As Boolean
        Return MyBase.IsNull(Me.m_ModifierTable.Haishi_dateColumn)
    End Function
    Public Function IsModifier_kanribangoColumnNull() As Boolean
        Return MyBase.IsNull(Me.m_ModifierTable.Modifier_kanribangoColumn)
    End Function
    Public Function IsModifier_koukancodeColumnNull() As Boolean
        Return MyBase.IsNull(Me.m_ModifierTable.Modifier_koukancodeColumn)
    End Function
    Public Function IsModifier_kbnColumnNull() As Boolean
        Return MyBase.IsNull(Me.m_ModifierTable.Modifier_kbnColumn)
    End Function
    Public Function IsUser_flgColumnNull() As Boolean
        Return MyBase.IsNull(Me.m_ModifierTable.User_flgColumn)
    End Function
    Public Function IsStart_dateColumnNull() As Boolean
        Return MyBase.IsNull(Me.m_ModifierTable.Start_dateColumn)
    End Function
    Public Function IsEnd_dateColumnNull() As Boolean
        Return MyBase.IsNull(Me.m_ModifierTable.End_dateColumn)
    End Function
    ''' <summary>
    ''' The Boolean getter cannot express "unset", so this check is how a caller tells a missing
    ''' flag from a stored False.
    ''' </summary>
    Public Function IsHidden_flagColumnNull() As Boolean
        Return MyBase.IsNull(Me.m_ModifierTable.Hidden_flagColumn)
    End Function
    Public Function IsCreate_dateColumnNull() As Boolean
        Return MyBase.IsNull(Me.m_ModifierTable.Create_dateColumn)
    End Function
    Public Function IsCreate_user_idColumnNull() As Boolean
        Return MyBase.IsNull(Me.m_ModifierTable.Create_user_idColumn)
    End Function
    Public Function IsUpdate_dateColumnNull() As Boolean
        Return MyBase.IsNull(Me.m_ModifierTable.Update_dateColumn)
    End Function
    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return MyBase.IsNull(Me.m_ModifierTable.Update_user_idColumn)
    End Function
    Public Function IsData_stateColumnNull() As Boolean
        Return MyBase.IsNull(Me.m_ModifierTable.Data_stateColumn)
    End Function
#End Region

#Region "NULL設定メソッド"
    ''' <summary>
    ''' Each method writes DBNull through the row indexer, which marks an attached unchanged row as
    ''' Modified like any other assignment.
    ''' </summary>
    Public Sub SetHenkou_kbnColumnNull()
        Me(m_ModifierTable.Henkou_kbnColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetMaster_kindColumnNull()
        Me(m_ModifierTable.Master_kindColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetModifier_codeColumnNull()
        Me(m_ModifierTable.Modifier_codeColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetYobi1ColumnNull()
        Me(m_ModifierTable.Yobi1Column) = System.Convert.DBNull
    End Sub
    Public Sub SetYobi2ColumnNull()
        Me(m_ModifierTable.Yobi2Column) = System.Convert.DBNull
    End Sub
    Public Sub SetModifier_name_ketaColumnNull()
        Me(m_ModifierTable.Modifier_name_ketaColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetModifier_nameColumnNull()
        Me(m_ModifierTable.Modifier_nameColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetYobi3ColumnNull()
        Me(m_ModifierTable.Yobi3Column) = System.Convert.DBNull
    End Sub
    Public Sub SetModifier_kananame_ketaColumnNull()
        Me(m_ModifierTable.Modifier_kananame_ketaColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetModifier_kananameColumnNull()
        Me(m_ModifierTable.Modifier_kananameColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetYobi4ColumnNull()
        Me(m_ModifierTable.Yobi4Column) = System.Convert.DBNull
    End Sub
    Public Sub SetModifier_name_henkouColumnNull()
        Me(m_ModifierTable.Modifier_name_henkouColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetModifier_kananame_henkouColumnNull()
        Me(m_ModifierTable.Modifier_kananame_henkouColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetSyusai_dateColumnNull()
        Me(m_ModifierTable.Syusai_dateColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetHenkou_dateColumnNull()
        Me(m_ModifierTable.Henkou_dateColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetHaishi_dateColumnNull()
        Me(m_ModifierTable.Haishi_dateColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetModifier_kanribangoColumnNull()
        Me(m_ModifierTable.Modifier_kanribangoColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetModifier_koukancodeColumnNull()
        Me(m_ModifierTable.Modifier_koukancodeColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetModifier_kbnColumnNull()
        Me(m_ModifierTable.Modifier_kbnColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetUser_flgColumnNull()
        Me(m_ModifierTable.User_flgColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetStart_dateColumnNull()
        Me(m_ModifierTable.Start_dateColumn) = System.Convert.DBNull
    End Sub
    ''' <summary>
    ''' Clearing the end date is the only way to express an open-ended period, since the Date setter
    ''' cannot store DBNull.
    ''' </summary>
    Public Sub SetEnd_dateColumnNull()
        Me(m_ModifierTable.End_dateColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetHidden_flagColumnNull()
        Me(m_ModifierTable.Hidden_flagColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetCreate_dateColumnNull()
        Me(m_ModifierTable.Create_dateColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetCreate_user_idColumnNull()
        Me(m_ModifierTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetUpdate_dateColumnNull()
        Me(m_ModifierTable.Update_dateColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetUpdate_user_idColumnNull()
        Me(m_ModifierTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetData_stateColumnNull()
        ' After this call Data_state reads throw until a value is set again or
        ' IsData_stateColumnNull is checked first.
        Me(m_ModifierTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
#End Region
End Class
End Namespace
