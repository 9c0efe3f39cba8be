' Wraps one record of the Rece_yj_kikaku table as a strongly typed System.Data.DataRow, so callers
' read and write each column through a property of its own .NET type instead of indexing by column
' name and casting. Every accessor goes through the typed table reference captured in the
' constructor, which supplies the DataColumn objects. The typed getters convert the stored object
' with CType, so a column holding DBNull throws InvalidCastException. The IsXxxColumnNull
' functions are the test to run before reading, and the SetXxxColumnNull subs are the way to store
' a null.
Option Strict Off
Option Explicit On

Namespace Schema
''' ------------------------------------------------------------------------------
''' <summary>
'''Rece_yj_kikakuRow クラス
''' </summary>
''' <remarks>
'''【機能】 Rece_yj_kikakuRow クラス
'''【備考】 なし
''' </remarks>
''' ----------------------------------------------------------------------------
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Rece_yj_kikakuRow
    Inherits System.Data.DataRow
    ''' <summary>
    ''' The owning table is cast to its typed form once, so each property reaches its DataColumn
    ''' object directly rather than looking the column up by name on every access. Every accessor
    ''' below depends on the constructor having set it.
    ''' </summary>
    Private m_Rece_yj_kikakuTable As Rece_yj_kikakuTable

    ''' <summary>
    ''' The constructor is Friend because a DataRowBuilder can only be produced by a DataTable while
    ''' it creates a row. MyBase.New must run first, because Me.Table is not available until the
    ''' base row is attached to its builder.
    ''' </summary>
    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        ' CType throws InvalidCastException if the row belongs to a table of any other type, so
        ' this class works only as the row type of Rece_yj_kikakuTable.
        Me.m_Rece_yj_kikakuTable = CType(Me.Table, Rece_yj_kikakuTable)
    End Sub

    Public Property Rece_yj_kikaku_id() As Integer
        Get
            ' For a null cell the indexer returns DBNull.Value, which CType cannot turn into an
            ' Integer. This line therefore throws instead of returning 0; test with
            ' IsRece_yj_kikaku_idColumnNull first when the id may not be assigned yet.
            Return CType(Me(Me.m_Rece_yj_kikakuTable.Rece_yj_kikaku_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            ' The DataColumn converts the value to its DataType before storing it. On an attached
            ' row in the Unchanged state, the write moves RowState to Modified, the same as any
            ' indexer write.
            Me(Me.m_Rece_yj_kikakuTable.Rece_yj_kikaku_idColumn) = value
        End Set
    End Property

    Public Property Hot13_code() As String
        Get
            ' String columns follow the same rule as the numeric ones: a DBNull cell throws here
            ' rather than yielding Nothing or an empty string. Columns that may be blank need
            ' IsHot13_codeColumnNull checked first.
            Return CType(Me(Me.m_Rece_yj_kikakuTable.Hot13_codeColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Rece_yj_kikakuTable.Hot13_codeColumn) = value
        End Set
    End Property

    Public Property Drug_code() As String
        Get
            Return CType(Me(Me.m_Rece_yj_kikakuTable.Drug_codeColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Rece_yj_kikakuTable.Drug_codeColumn) = value
        End Set
    End Property

    Public Property Rece_name() As String
        Get
            Return CType(Me(Me.m_Rece_yj_kikakuTable.Rece_nameColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Rece_yj_kikakuTable.Rece_nameColumn) = value
        End Set
    End Property

    Public Property Packing_form() As String
        Get
            Return CType(Me(Me.m_Rece_yj_kikakuTable.Packing_formColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Rece_yj_kikakuTable.Packing_formColumn) = value
        End Set
    End Property

    Public Property Packing_num() As String
        Get
            Return CType(Me(Me.m_Rece_yj_kikakuTable.Packing_numColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Rece_yj_kikakuTable.Packing_numColumn) = value
        End Set
    End Property

    Public Property Packing_unit() As String
        Get
            Return CType(Me(Me.m_Rece_yj_kikakuTable.Packing_unitColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Rece_yj_kikakuTable.Packing_unitColumn) = value
        End Set
    End Property

    Public Property Record_kbn() As String
        Get
            Return CType(Me(Me.m_Rece_yj_kikakuTable.Record_kbnColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Rece_yj_kikakuTable.Record_kbnColumn) = value
        End Set
    End Property

    Public Property Master_update_date() As String
        Get
            ' Unlike Start_date and End_date, this value is typed String. No parsing or date check
            ' happens, and whatever text the column holds is returned unchanged.
            Return CType(Me(Me.m_Rece_yj_kikakuTable.Master_update_dateColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Rece_yj_kikakuTable.Master_update_dateColumn) = value
        End Set
    End Property

    Public Property Start_date() As Date
        Get
            ' The DateTime is returned exactly as stored, including any time-of-day part. Nothing
            ' in this class compares Start_date with End_date, so any ordering between them is not
            ' enforced here.
            Return CType(Me(Me.m_Rece_yj_kikakuTable.Start_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Rece_yj_kikakuTable.Start_dateColumn) = value
        End Set
    End Property

    Public Property End_date() As Date
        Get
            Return CType(Me(Me.m_Rece_yj_kikakuTable.End_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Rece_yj_kikakuTable.End_dateColumn) = value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return CType(Me(Me.m_Rece_yj_kikakuTable.Base_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Rece_yj_kikakuTable.Base_idColumn) = value
        End Set
    End Property

    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.m_Rece_yj_kikakuTable.Create_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Rece_yj_kikakuTable.Create_dateColumn) = value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_Rece_yj_kikakuTable.Create_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Rece_yj_kikakuTable.Create_user_idColumn) = value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_Rece_yj_kikakuTable.Update_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Rece_yj_kikakuTable.Update_dateColumn) = value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_Rece_yj_kikakuTable.Update_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Rece_yj_kikakuTable.Update_user_idColumn) = value
        End Set
    End Property

    Public Property Data_state() As FENDAZA.Common.Enums.DataState
        Get
            ' The stored value is converted to DataState with CType. A numeric value that matches
            ' no named member still converts without error, because enum conversion does not check
            ' that the value is defined.
            Return CType(Me(Me.m_Rece_yj_kikakuTable.Data_stateColumn), FENDAZA.Common.Enums.DataState)
        End Get
        Set(ByVal value As FENDAZA.Common.Enums.DataState)
            ' The enum value is boxed and handed to the indexer, which converts it to whatever
            ' DataType the Data_state column declares.
            Me(Me.m_Rece_yj_kikakuTable.Data_stateColumn) = value
        End Set
    End Property

    Public Function IsRece_yj_kikaku_idColumnNull() As Boolean
        ' Tests the same DataColumn that the Rece_yj_kikaku_id getter reads and returns True for
        ' DBNull. This is the guard that keeps the getter from throwing.
        Return Me.IsNull(Me.m_Rece_yj_kikakuTable.Rece_yj_kikaku_idColumn)
    End Function

    Public Function IsHot13_codeColumnNull() As Boolean
        Return Me.IsNull(Me.m_Rece_yj_kikakuTable.Hot13_codeColumn)
    End Function

    Public Function IsDrug_codeColumnNull() As Boolean
        Return Me.IsNull(Me.m_Rece_yj_kikakuTable.Drug_codeColumn)
    End Function

    Public Function IsRece_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Rece_yj_kikakuTable.Rece_nameColumn)
    End Function

    Public Function IsPacking_formColumnNull() As Boolean
        Return Me.IsNull(Me.m_Rece_yj_kikakuTable.Packing_formColumn)
    End Function

    Public Function IsPacking_numColumnNull() As Boolean
        Return Me.IsNull(Me.m_Rece_yj_kikakuTable.Packing_numColumn)
    End Function

    Public Function IsPacking_unitColumnNull() As Boolean
        Return Me.IsNull(Me.m_Rece_yj_kikakuTable.Packing_unitColumn)
    End Function

    Public Function IsRecord_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.m_Rece_yj_kikakuTable.Record_kbnColumn)
    End Function

    Public Function IsMaster_update_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Rece_yj_kikakuTable.Master_update_dateColumn)
    End Function

    Public Function IsStart_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Rece_yj_kikakuTable.Start_dateColumn)
    End Function

    Public Function IsEnd_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Rece_yj_kikakuTable.End_dateColumn)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Rece_yj_kikakuTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Rece_yj_kikakuTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Rece_yj_kikakuTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Rece_yj_kikakuTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Rece_yj_kikakuTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Rece_yj_kikakuTable.Data_stateColumn)
    End Function

    Public Sub SetRece_yj_kikaku_idColumnNull()
        ' Convert.DBNull is the same object as DBNull.Value. Storing it is the only way to clear
        ' this column through the row, since the typed Integer setter cannot accept a null. If the
        ' column disallows nulls, the table rejects the write with an exception.
        Me(Me.m_Rece_yj_kikakuTable.Rece_yj_kikaku_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetHot13_codeColumnNull()
        Me(Me.m_Rece_yj_kikakuTable.Hot13_codeColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetDrug_codeColumnNull()
        Me(Me.m_Rece_yj_kikakuTable.Drug_codeColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetRece_nameColumnNull()
        Me(Me.m_Rece_yj_kikakuTable.Rece_nameColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPacking_formColumnNull()
        Me(Me.m_Rece_yj_kikakuTable.Packing_formColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPacking_numColumnNull()
        Me(Me.m_Rece_yj_kikakuTable.Packing_numColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPacking_unitColumnNull()
        Me(Me.m_Rece_yj_kikakuTable.Packing_unitColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetRecord_kbnColumnNull()
        Me(Me.m_Rece_yj_kikakuTable.Record_kbnColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetMaster_update_dateColumnNull()
        Me(Me.m_Rece_yj_kikakuTable.Master_update_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetStart_dateColumnNull()
        Me(Me.m_Rece_yj_kikakuTable.Start_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetEnd_dateColumnNull()
        Me(Me.m_Rece_yj_kikakuTable.End_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetBase_idColumnNull()
        ' Base_id is cleared the same way. After this call, the Base_id getter throws until a
        ' value is assigned again.
        Me(Me.m_Rece_yj_kikakuTable.Base_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Rece_yj_kikakuTable.Create_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Rece_yj_kikakuTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Rece_yj_kikakuTable.Update_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Rece_yj_kikakuTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetData_stateColumnNull()
        ' Once Data_state is cleared, the enum getter throws InvalidCastException until a value is
        ' assigned, because CType cannot convert DBNull to DataState.
        Me(Me.m_Rece_yj_kikakuTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class
End Namespace
