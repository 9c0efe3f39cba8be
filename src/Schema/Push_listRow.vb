Option Strict On

Imports FENDAZA.Common.Enums

Namespace Schema

    ''' <summary>
    ''' Typed row over Push_listTable. Getters throw on DBNull, so test Is...ColumnNull before
    ''' reading.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class Push_listRow
        Inherits Global.System.Data.DataRow

        Private m_Push_listTable As Push_listTable

        ''' <summary>
        ''' Friend, so rows come from the table's builder. Me.Table must be a Push_listTable for the
        ''' cast to succeed.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' MyBase.New must run first because it attaches the row to its table. Only after that
            ' does Me.Table return something to cast. If the builder belongs to another kind of
            ' DataTable, this CType throws InvalidCastException and no row is made.
            Me.m_Push_listTable = CType(Me.Table, Push_listTable)
        End Sub

        ''' <summary>
        ''' Every column property below has the same shape. The getter reads the cell through the
        ''' DataRow indexer and converts it with CType. The setter writes through the same indexer.
        ''' </summary>
        Public Property Push_list_id() As Integer
            Get
                ' CType turns the boxed cell value into an Integer. A DBNull cell can't be
                ' converted, so the read fails with InvalidCastException.
                Return CType(Me(Me.m_Push_listTable.Push_list_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                ' If the row belongs to a table and no explicit edit is open, writing a value
                ' marks an Unchanged row as Modified. Change tracking such as DataTable.GetChanges
                ' then picks it up.
                Me(Me.m_Push_listTable.Push_list_idColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Same name as Push_controlRow's id column. This row only stores the number, with no
        ''' navigation and no check that such a row exists.
        ''' </summary>
        Public Property Push_control_id() As Integer
            Get
                Return CType(Me(Me.m_Push_listTable.Push_control_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Push_listTable.Push_control_idColumn) = value
            End Set
        End Property

        Public Property Patient_id() As Integer
            Get
                Return CType(Me(Me.m_Push_listTable.Patient_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Push_listTable.Patient_idColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String, unlike Patient_id. The two are separate columns and nothing here keeps them
        ''' consistent.
        ''' </summary>
        Public Property Ex_patient_id() As String
            Get
                ' A null cell throws here rather than returning Nothing or an empty string.
                Return CType(Me(Me.m_Push_listTable.Ex_patient_idColumn), String)
            End Get
            Set(ByVal value As String)
                ' The string is stored as given, with no trimming or length check in this
                ' property. Any MaxLength on the column is enforced by the indexer during this
                ' assignment.
                Me(Me.m_Push_listTable.Ex_patient_idColumn) = value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Push_listTable.Base_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Push_listTable.Base_idColumn) = value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                ' The same DBNull rule applies to dates. Check IsCreate_dateColumnNull before
                ' reading, and don't expect Date.MinValue for a date that was never filled.
                Return CType(Me(Me.m_Push_listTable.Create_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Push_listTable.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Push_listTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Push_listTable.Create_user_idColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Update_date and Update_user_id are separate cells from their Create counterparts.
        ''' Nothing in this class fills any of them when other columns change, so callers must set
        ''' them.
        ''' </summary>
        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Push_listTable.Update_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Push_listTable.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Push_listTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Push_listTable.Update_user_idColumn) = value
            End Set
        End Property

        Public Property Data_state() As DataState
            Get
                ' CType only converts the stored number to DataState and doesn't check it against
                ' the enum's defined members. A stored number with no matching member comes back
                ' as that number rather than failing.
                Return CType(Me(Me.m_Push_listTable.Data_stateColumn), DataState)
            End Get
            Set(ByVal value As DataState)
                ' Every setter runs through the DataRow indexer, raising column-change events and
                ' applying column constraints.
                Me(Me.m_Push_listTable.Data_stateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Each Is...ColumnNull function returns True only when the cell holds DBNull. A zero in an
        ''' id column is not null by this test.
        ''' </summary>
        Public Function IsPush_list_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Push_listTable.Push_list_idColumn)
        End Function

        Public Function IsPush_control_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Push_listTable.Push_control_idColumn)
        End Function

        Public Function IsPatient_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Push_listTable.Patient_idColumn)
        End Function

        ''' <summary>
        ''' Ex_patient_id is the only String column. For it, this is the only way to tell a missing
        ''' value from an empty string, because the getter throws instead of returning either.
        ''' </summary>
        Public Function IsEx_patient_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Push_listTable.Ex_patient_idColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Push_listTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Push_listTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Push_listTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Push_listTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Push_listTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Push_listTable.Data_stateColumn)
        End Function

        ''' <summary>
        ''' Each Set...ColumnNull method stores Convert.DBNull, which is DBNull.Value, through the
        ''' same indexer the setters use. It therefore also marks the row changed. On a column whose
        ''' AllowDBNull is False, it throws NoNullAllowedException instead.
        ''' </summary>
        Public Sub SetPush_list_idColumnNull()
            Me(Me.m_Push_listTable.Push_list_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetPush_control_idColumnNull()
            Me(Me.m_Push_listTable.Push_control_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetPatient_idColumnNull()
            Me(Me.m_Push_listTable.Patient_idColumn) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' After this, Ex_patient_id throws on read until a value is set again.
        ''' </summary>
        Public Sub SetEx_patient_idColumnNull()
            Me(Me.m_Push_listTable.Ex_patient_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_Push_listTable.Base_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Push_listTable.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Push_listTable.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Push_listTable.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Push_listTable.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetData_stateColumnNull()
            ' After this, the Data_state getter throws too, because DBNull can't be converted to
            ' DataState. Check IsData_stateColumnNull before reading it again.
            Me(Me.m_Push_listTable.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

End Namespace
