' Wraps one insurer master record as a typed DataRow, so callers read and write each column
' through a named, typed property instead of the untyped indexer. The constructor casts and caches
' the owning Insurer_infoTable once. Every property, null test and null setter then reaches its
' DataColumn through that cached table. Getters cast the stored object straight to the property
' type, so callers must test the matching IsXxxColumnNull function before reading any column that
' may be empty. The SetXxxColumnNull subs are the only members here that store DBNull.
Imports FENDAZA.Common
Imports System.Data

Namespace Schema


''' <summary>
''' 保険者マスタ
''' </summary>
<System.Diagnostics.DebuggerStepThrough()>
Public Class Insurer_infoRow
  Inherits DataRow

  ''' <summary>
  ''' The owning table, cast once at construction. Every accessor takes its DataColumn objects from
  ''' this field, so the row never resolves a column by name or position.
  ''' </summary>
  Private m_Insurer_infoTable As Insurer_infoTable

  ''' <summary>
  ''' Friend, and it needs a DataRowBuilder, which only the DataTable row-creation machinery
  ''' supplies, so callers obtain rows from the table rather than constructing them.
  ''' </summary>
  Friend Sub New(rb As DataRowBuilder)
    MyBase.New(rb)
    ' If the row belongs to a table that is not an Insurer_infoTable, this cast throws
    ' InvalidCastException here, before any property can be used.
    Me.m_Insurer_infoTable = CType(Me.Table, Insurer_infoTable)
  End Sub

  ''' <summary>
  ''' Accessor to [insurer_no]
  ''' </summary>
  Public Property Insurer_no() As String
    Get
      ' The indexer returns Object, and a DBNull there makes this cast throw InvalidCastException
      ' rather than return Nothing. Check IsInsurer_noColumnNull first when the column can be
      ' empty; the same holds for every getter below.
      Return CType(Me(Me.m_Insurer_infoTable.Insurer_noColumn), String)
    End Get
    Set
      ' Writing through the DataRow indexer lets the table check the value against the column's
      ' DataType and raise its column-change events. An Unchanged row becomes Modified until
      ' AcceptChanges is called.
      Me(Me.m_Insurer_infoTable.Insurer_noColumn) = value
    End Set
  End Property

  ''' <summary>
  ''' Accessor to [insurer_name]
  ''' </summary>
  Public Property Insurer_name() As String
    Get
      Return CType(Me(Me.m_Insurer_infoTable.Insurer_nameColumn), String)
    End Get
    Set
      Me(Me.m_Insurer_infoTable.Insurer_nameColumn) = value
    End Set
  End Property

  ''' <summary>
  ''' Accessor to [insurer_name_short1]
  ''' </summary>
  Public Property Insurer_name_short1() As String
    Get
      Return CType(Me(Me.m_Insurer_infoTable.Insurer_name_short1Column), String)
    End Get
    Set
      Me(Me.m_Insurer_infoTable.Insurer_name_short1Column) = value
    End Set
  End Property

  ''' <summary>
  ''' Accessor to [insurer_name_short2]
  ''' </summary>
  Public Property Insurer_name_short2() As String
    Get
      Return CType(Me(Me.m_Insurer_infoTable.Insurer_name_short2Column), String)
    End Get
    Set
      Me(Me.m_Insurer_infoTable.Insurer_name_short2Column) = value
    End Set
  End Property

  ''' <summary>
  ''' Accessor to [insurer_name_short3]
  ''' </summary>
  Public Property Insurer_name_short3() As String
    Get
      Return CType(Me(Me.m_Insurer_infoTable.Insurer_name_short3Column), String)
    End Get
    Set
      Me(Me.m_Insurer_infoTable.Insurer_name_short3Column) = value
    End Set
  End Property

  ''' <summary>
  ''' Accessor to [insurance_no]
  ''' </summary>
  Public Property Insurance_no() As String
    Get
      Return CType(Me(Me.m_Insurer_infoTable.Insurance_noColumn), String)
    End Get
    Set
      Me(Me.m_Insurer_infoTable.Insurance_noColumn) = value
    End Set
  End Property

  ''' <summary>
  ''' Accessor to [outpatient_rate]
  ''' </summary>
  Public Property Outpatient_rate() As Integer
    Get
      ' Integer is a value type, so this property cannot express an empty column: reading DBNull
      ' throws, and writing can only store a number. Use IsOutpatient_rateColumnNull and
      ' SetOutpatient_rateColumnNull for the empty case.
      Return CType(Me(Me.m_Insurer_infoTable.Outpatient_rateColumn), Integer)
    End Get
    Set
      Me(Me.m_Insurer_infoTable.Outpatient_rateColumn) = value
    End Set
  End Property

  ''' <summary>
  ''' Accessor to [hosp_rate]
  ''' </summary>
  Public Property Hosp_rate() As Integer
    Get
      Return CType(Me(Me.m_Insurer_infoTable.Hosp_rateColumn), Integer)
    End Get
    Set
      Me(Me.m_Insurer_infoTable.Hosp_rateColumn) = value
    End Set
  End Property

  ''' <summary>
  ''' Accessor to [f_outpatient_rate]
  ''' </summary>
  Public Property F_outpatient_rate() As Integer
    Get
      ' Read and written independently of Outpatient_rate; nothing in this row derives one rate
      ' from the other.
      Return CType(Me(Me.m_Insurer_infoTable.F_outpatient_rateColumn), Integer)
    End Get
    Set
      Me(Me.m_Insurer_infoTable.F_outpatient_rateColumn) = value
    End Set
  End Property

  ''' <summary>
  ''' Accessor to [f_hosp_rate]
  ''' </summary>
  Public Property F_hosp_rate() As Integer
    Get
      Return CType(Me(Me.m_Insurer_infoTable.F_hosp_rateColumn), Integer)
    End Get
    Set
      Me(Me.m_Insurer_infoTable.F_hosp_rateColumn) = value
    End Set
  End Property

  ''' <summary>
  ''' Accessor to [post]
  ''' </summary>
  Public Property Post() As String
    Get
      Return CType(Me(Me.m_Insurer_infoTable.PostColumn), String)
    End Get
    Set
      Me(Me.m_Insurer_infoTable.PostColumn) = value
    End Set
  End Property

  ''' <summary>
  ''' Accessor to [address1]
  ''' </summary>
  Public Property Address1() As String
    Get
      Return CType(Me(Me.m_Insurer_infoTable.Address1Column), String)
    End Get
    Set
      Me(Me.m_Insurer_infoTable.Address1Column) = value
    End Set
  End Property

  ''' <summary>
  ''' Accessor to [address2]
  ''' </summary>
  Public Property Address2() As String
    Get
      Return CType(Me(Me.m_Insurer_infoTable.Address2Column), String)
    End Get
    Set
      Me(Me.m_Insurer_infoTable.Address2Column) = value
    End Set
  End Property

  ''' <summary>
  ''' Accessor to [tel]
  ''' </summary>
  Public Property Tel() As String
    Get
      Return CType(Me(Me.m_Insurer_infoTable.TelColumn), String)
    End Get
    Set
      Me(Me.m_Insurer_infoTable.TelColumn) = value
    End Set
  End Property

  ''' <summary>
  ''' Accessor to [insure_code]
  ''' </summary>
  Public Property Insure_code() As String
    Get
      Return CType(Me(Me.m_Insurer_infoTable.Insure_codeColumn), String)
    End Get
    Set
      Me(Me.m_Insurer_infoTable.Insure_codeColumn) = value
    End Set
  End Property

  ''' <summary>
  ''' Accessor to [move]
  ''' </summary>
  Public Property Move() As String
    Get
      ' Move is read as a String, not a date. Move_date is a separate DateTime column, and the row
      ' does not check that the two agree.
      Return CType(Me(Me.m_Insurer_infoTable.MoveColumn), String)
    End Get
    Set
      Me(Me.m_Insurer_infoTable.MoveColumn) = value
    End Set
  End Property

  ''' <summary>
  ''' Accessor to [move_date]
  ''' </summary>
  Public Property Move_date() As DateTime
    Get
      ' An unset Move_date is not reported as DateTime.MinValue. The cast throws on DBNull
      ' instead, which is why IsMove_dateColumnNull exists.
      Return CType(Me(Me.m_Insurer_infoTable.Move_dateColumn), DateTime)
    End Get
    Set
      Me(Me.m_Insurer_infoTable.Move_dateColumn) = value
    End Set
  End Property

  ''' <summary>
  ''' Accessor to [start_date]
  ''' </summary>
  Public Property Start_date() As DateTime
    Get
      Return CType(Me(Me.m_Insurer_infoTable.Start_dateColumn), DateTime)
    End Get
    Set
      Me(Me.m_Insurer_infoTable.Start_dateColumn) = value
    End Set
  End Property

  ''' <summary>
  ''' Accessor to [end_date]
  ''' </summary>
  Public Property End_date() As DateTime
    Get
      Return CType(Me(Me.m_Insurer_infoTable.End_dateColumn), DateTime)
    End Get
    Set
      Me(Me.m_Insurer_infoTable.End_dateColumn) = value
    End Set
  End Property

  ''' <summary>
  ''' Accessor to [user_flg]
  ''' </summary>
  Public Property User_flg() As Boolean
    Get
      ' Returns the stored flag as a Boolean; a DBNull value throws rather than reading as False.
      Return CType(Me(Me.m_Insurer_infoTable.User_flgColumn), Boolean)
    End Get
    Set
      Me(Me.m_Insurer_infoTable.User_flgColumn) = value
    End Set
  End Property

  ''' <summary>
  ''' Accessor to [create_date]
  ''' </summary>
  Public Property Create_date() As DateTime
    Get
      Return CType(Me(Me.m_Insurer_infoTable.Create_dateColumn), DateTime)
    End Get
    Set
      Me(Me.m_Insurer_infoTable.Create_dateColumn) = value
    End Set
  End Property

  ''' <summary>
  ''' Accessor to [create_user_id]
  ''' </summary>
  Public Property Create_user_id() As Integer
    Get
      ' The audit columns (create and update date and user id) are plain read/write properties.
      ' Nothing in this row fills them, so the caller must set them.
      Return CType(Me(Me.m_Insurer_infoTable.Create_user_idColumn), Integer)
    End Get
    Set
      Me(Me.m_Insurer_infoTable.Create_user_idColumn) = value
    End Set
  End Property

  ''' <summary>
  ''' Accessor to [update_date]
  ''' </summary>
  Public Property Update_date() As DateTime
    Get
      Return CType(Me(Me.m_Insurer_infoTable.Update_dateColumn), DateTime)
    End Get
    Set
      Me(Me.m_Insurer_infoTable.Update_dateColumn) = value
    End Set
  End Property

  ''' <summary>
  ''' Accessor to [update_user_id]
  ''' </summary>
  Public Property Update_user_id() As Integer
    Get
      Return CType(Me(Me.m_Insurer_infoTable.Update_user_idColumn), Integer)
    End Get
    Set
      Me(Me.m_Insurer_infoTable.Update_user_idColumn) = value
    End Set
  End Property

  ''' <summary>
  ''' Accessor to [data_state]
  ''' </summary>
  Public Property Data_state() As Enums.DataState
    Get
      ' The stored object is converted to Enums.DataState, so it must be an enum value or a number
      ' of a compatible type. A number that matches no defined member still converts without
      ' error.
      Return CType(Me(Me.m_Insurer_infoTable.Data_stateColumn), Enums.DataState)
    End Get
    Set
      ' Stores the enum value as given; the column's declared DataType decides whether the table
      ' keeps it as the enum or as its number.
      Me(Me.m_Insurer_infoTable.Data_stateColumn) = value
    End Set
  End Property

  ''' <summary>
  ''' True when the column holds DBNull in the row's default version. Call this before the matching
  ''' getter, whose cast would otherwise throw.
  ''' </summary>
  Public Function IsInsurer_noColumnNull() As Boolean
    Return Me.IsNull(Me.m_Insurer_infoTable.Insurer_noColumn)
  End Function

  Public Function IsInsurer_nameColumnNull() As Boolean
    Return Me.IsNull(Me.m_Insurer_infoTable.Insurer_nameColumn)
  End Function

  Public Function IsInsurer_name_short1ColumnNull() As Boolean
    Return Me.IsNull(Me.m_Insurer_infoTable.Insurer_name_short1Column)
  End Function

  Public Function IsInsurer_name_short2ColumnNull() As Boolean
    Return Me.IsNull(Me.m_Insurer_infoTable.Insurer_name_short2Column)
  End Function

  Public Function IsInsurer_name_short3ColumnNull() As Boolean
    Return Me.IsNull(Me.m_Insurer_infoTable.Insurer_name_short3Column)
  End Function

  Public Function IsInsurance_noColumnNull() As Boolean
    Return Me.IsNull(Me.m_Insurer_infoTable.Insurance_noColumn)
  End Function

  Public Function IsOutpatient_rateColumnNull() As Boolean
    Return Me.IsNull(Me.m_Insurer_infoTable.Outpatient_rateColumn)
  End Function

  Public Function IsHosp_rateColumnNull() As Boolean
    Return Me.IsNull(Me.m_Insurer_infoTable.Hosp_rateColumn)
  End Function

  Public Function IsF_outpatient_rateColumnNull() As Boolean
    Return Me.IsNull(Me.m_Insurer_infoTable.F_outpatient_rateColumn)
  End Function

  Public Function IsF_hosp_rateColumnNull() As Boolean
    Return Me.IsNull(Me.m_Insurer_infoTable.F_hosp_rateColumn)
  End Function

  Public Function IsPostColumnNull() As Boolean
    Return Me.IsNull(Me.m_Insurer_infoTable.PostColumn)
  End Function

  Public Function IsAddress1ColumnNull() As Boolean
    Return Me.IsNull(Me.m_Insurer_infoTable.Address1Column)
  End Function

  Public Function IsAddress2ColumnNull() As Boolean
    Return Me.IsNull(Me.m_Insurer_infoTable.Address2Column)
  End Function

  Public Function IsTelColumnNull() As Boolean
    Return Me.IsNull(Me.m_Insurer_infoTable.TelColumn)
  End Function

  Public Function IsInsure_codeColumnNull() As Boolean
    Return Me.IsNull(Me.m_Insurer_infoTable.Insure_codeColumn)
  End Function

  Public Function IsMoveColumnNull() As Boolean
    Return Me.IsNull(Me.m_Insurer_infoTable.MoveColumn)
  End Function

  Public Function IsMove_dateColumnNull() As Boolean
    Return Me.IsNull(Me.m_Insurer_infoTable.Move_dateColumn)
  End Function

  Public Function IsStart_dateColumnNull() As Boolean
    Return Me.IsNull(Me.m_Insurer_infoTable.Start_dateColumn)
  End Function

  Public Function IsEnd_dateColumnNull() As Boolean
    Return Me.IsNull(Me.m_Insurer_infoTable.End_dateColumn)
  End Function

  Public Function IsUser_flgColumnNull() As Boolean
    Return Me.IsNull(Me.m_Insurer_infoTable.User_flgColumn)
  End Function

  Public Function IsCreate_dateColumnNull() As Boolean
    Return Me.IsNull(Me.m_Insurer_infoTable.Create_dateColumn)
  End Function

  Public Function IsCreate_user_idColumnNull() As Boolean
    Return Me.IsNull(Me.m_Insurer_infoTable.Create_user_idColumn)
  End Function

  Public Function IsUpdate_dateColumnNull() As Boolean
    Return Me.IsNull(Me.m_Insurer_infoTable.Update_dateColumn)
  End Function

  Public Function IsUpdate_user_idColumnNull() As Boolean
    Return Me.IsNull(Me.m_Insurer_infoTable.Update_user_idColumn)
  End Function

  Public Function IsData_stateColumnNull() As Boolean
    Return Me.IsNull(Me.m_Insurer_infoTable.Data_stateColumn)
  End Function

  ''' <summary>
  ''' Convert.DBNull is DBNull.Value, the marker DataRow uses for an empty column. Assigning it
  ''' throws NoNullAllowedException if the column's AllowDBNull is False; otherwise it marks an
  ''' Unchanged row as Modified like any other write.
  ''' </summary>
  Public Sub SetInsurer_noColumnNull()
    Me(Me.m_Insurer_infoTable.Insurer_noColumn) = Convert.DBNull
  End Sub

  Public Sub SetInsurer_nameColumnNull()
    Me(Me.m_Insurer_infoTable.Insurer_nameColumn) = Convert.DBNull
  End Sub

  Public Sub SetInsurer_name_short1ColumnNull()
    Me(Me.m_Insurer_infoTable.Insurer_name_short1Column) = Convert.DBNull
  End Sub

  Public Sub SetInsurer_name_short2ColumnNull()
    Me(Me.m_Insurer_infoTable.Insurer_name_short2Column) = Convert.DBNull
  End Sub

  Public Sub SetInsurer_name_short3ColumnNull()
    Me(Me.m_Insurer_infoTable.Insurer_name_short3Column) = Convert.DBNull
  End Sub

  Public Sub SetInsurance_noColumnNull()
    Me(Me.m_Insurer_infoTable.Insurance_noColumn) = Convert.DBNull
  End Sub

  Public Sub SetOutpatient_rateColumnNull()
    Me(Me.m_Insurer_infoTable.Outpatient_rateColumn) = Convert.DBNull
  End Sub

  Public Sub SetHosp_rateColumnNull()
    Me(Me.m_Insurer_infoTable.Hosp_rateColumn) = Convert.DBNull
  End Sub

  Public Sub SetF_outpatient_rateColumnNull()
    Me(Me.m_Insurer_infoTable.F_outpatient_rateColumn) = Convert.DBNull
  End Sub

  Public Sub SetF_hosp_rateColumnNull()
    Me(Me.m_Insurer_infoTable.F_hosp_rateColumn) = Convert.DBNull
  End Sub

  Public Sub SetPostColumnNull()
    Me(Me.m_Insurer_infoTable.PostColumn) = Convert.DBNull
  End Sub

  Public Sub SetAddress1ColumnNull()
    Me(Me.m_Insurer_infoTable.Address1Column) = Convert.DBNull
  End Sub

  Public Sub SetAddress2ColumnNull()
    Me(Me.m_Insurer_infoTable.Address2Column) = Convert.DBNull
  End Sub

  Public Sub SetTelColumnNull()
    Me(Me.m_Insurer_infoTable.TelColumn) = Convert.DBNull
  End Sub

  Public Sub SetInsure_codeColumnNull()
    Me(Me.m_Insurer_infoTable.Insure_codeColumn) = Convert.DBNull
  End Sub

  Public Sub SetMoveColumnNull()
    Me(Me.m_Insurer_infoTable.MoveColumn) = Convert.DBNull
  End Sub

  Public Sub SetMove_dateColumnNull()
    Me(Me.m_Insurer_infoTable.Move_dateColumn) = Convert.DBNull
  End Sub

  Public Sub SetStart_dateColumnNull()
    Me(Me.m_Insurer_infoTable.Start_dateColumn) = Convert.DBNull
  End Sub

  ''' <summary>
  ''' Clearing End_date leaves Start_date untouched; no rule in this row ties the two dates
  ''' together.
  ''' </summary>
  Public Sub SetEnd_dateColumnNull()
    Me(Me.m_Insurer_infoTable.End_dateColumn) = Convert.DBNull
  End Sub

  Public Sub SetUser_flgColumnNull()
    Me(Me.m_Insurer_infoTable.User_flgColumn) = Convert.DBNull
  End Sub

  Public Sub SetCreate_dateColumnNull()
    Me(Me.m_Insurer_infoTable.Create_dateColumn) = Convert.DBNull
  End Sub

  Public Sub SetCreate_user_idColumnNull()
    Me(Me.m_Insurer_infoTable.Create_user_idColumn) = Convert.DBNull
  End Sub

  Public Sub SetUpdate_dateColumnNull()
    Me(Me.m_Insurer_infoTable.Update_dateColumn) = Convert.DBNull
  End Sub

  Public Sub SetUpdate_user_idColumnNull()
    Me(Me.m_Insurer_infoTable.Update_user_idColumn) = Convert.DBNull
  End Sub

  ''' <summary>
  ''' After this, reading Data_state throws until a value is written again, and
  ''' IsData_stateColumnNull returns True in the meantime.
  ''' </summary>
  Public Sub SetData_stateColumnNull()
    Me(Me.m_Insurer_infoTable.Data_stateColumn) = Convert.DBNull
  End Sub
End Class

End Namespace
