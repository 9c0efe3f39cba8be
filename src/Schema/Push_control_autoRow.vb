' Wraps one row of a Push_control_autoTable in typed properties, one per column. These include
' patient, reservation and push-count fields besides subject, body, send date and audit columns.
' Every getter casts the boxed column value straight to its declared type, and every setter writes
' back through the DataRow indexer. Each column has an IsXColumnNull test and a SetXColumnNull
' writer, and that test is the only way to read a possibly missing value without an exception. All
' column objects come from the table instance cached when the row is built.
Option Strict On

Imports FENDAZA.Common.Enums

Namespace Schema

    ''' <summary>
    ''' The debugger skips stepping into these members, so breakpoints set inside the accessors are
    ''' the way to stop in them.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class Push_control_autoRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Set once in the constructor and never reassigned. Every accessor below depends on it to
        ''' reach the table's typed column objects.
        ''' </summary>
        Private m_Push_control_autoTable As Push_control_autoTable

        ''' <summary>
        ''' Only the framework's row-building path can supply a DataRowBuilder, so this constructor
        ''' runs when the table creates a row, not when other code calls New.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The row's Table must be a Push_control_autoTable; any other table type makes this
            ' CType throw, and the row is not built.
            Me.m_Push_control_autoTable = CType(Me.Table, Push_control_autoTable)
        End Sub

        Public Property Push_control_auto_id() As Integer
            Get
                ' The direct cast means a DBNull id throws InvalidCastException. A newly added row
                ' may hold DBNull here until a value is assigned, unless the column supplies one.
                Return CType(Me(Me.m_Push_control_autoTable.Push_control_auto_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                ' The assignment goes through DataRow, so column type, nullability and uniqueness
                ' rules on the table are enforced at this point. An attached row's RowState
                ' changes as with any DataRow write.
                Me(Me.m_Push_control_autoTable.Push_control_auto_idColumn) = value
            End Set
        End Property

        Public Property Subject() As String
            Get
                ' A DBNull subject makes this cast throw instead of yielding Nothing, so callers
                ' showing the text should check IsSubjectColumnNull first.
                Return CType(Me(Me.m_Push_control_autoTable.SubjectColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Push_control_autoTable.SubjectColumn) = value
            End Set
        End Property

        Public Property Body() As String
            Get
                Return CType(Me(Me.m_Push_control_autoTable.BodyColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Push_control_autoTable.BodyColumn) = value
            End Set
        End Property

        Public Property Send_date() As Date
            Get
                ' The stored Date is returned as held. No time-zone or DateTimeKind adjustment
                ' happens in this getter.
                Return CType(Me(Me.m_Push_control_autoTable.Send_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Push_control_autoTable.Send_dateColumn) = value
            End Set
        End Property

        Public Property Patient_id() As Integer
            Get
                ' Only the integer is read and written here. This class checks no relation between
                ' this id and any other row.
                Return CType(Me(Me.m_Push_control_autoTable.Patient_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Push_control_autoTable.Patient_idColumn) = value
            End Set
        End Property

        Public Property Mail_kbn() As Integer
            Get
                ' Returned as whatever integer the column holds. The getter applies no range or
                ' membership check.
                Return CType(Me(Me.m_Push_control_autoTable.Mail_kbnColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Push_control_autoTable.Mail_kbnColumn) = value
            End Set
        End Property

        Public Property Reservation_id() As Integer
            Get
                Return CType(Me(Me.m_Push_control_autoTable.Reservation_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Push_control_autoTable.Reservation_idColumn) = value
            End Set
        End Property

        Public Property Push_count() As Integer
            Get
                ' Nothing here increments the count. A caller tracking pushes must read, add and
                ' write back; for example, a stored 2 becomes 3 only after Push_count = Push_count
                ' + 1.
                Return CType(Me(Me.m_Push_control_autoTable.Push_countColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Push_control_autoTable.Push_countColumn) = value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Push_control_autoTable.Base_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Push_control_autoTable.Base_idColumn) = value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Push_control_autoTable.Create_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Push_control_autoTable.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Push_control_autoTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Push_control_autoTable.Create_user_idColumn) = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Push_control_autoTable.Update_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Push_control_autoTable.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Push_control_autoTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Push_control_autoTable.Update_user_idColumn) = value
            End Set
        End Property

        Public Property Data_state() As DataState
            Get
                ' The cast to DataState does not confirm the number is a defined member, so an
                ' unexpected stored integer passes through unchanged.
                Return CType(Me(Me.m_Push_control_autoTable.Data_stateColumn), DataState)
            End Get
            Set(ByVal value As DataState)
                Me(Me.m_Push_control_autoTable.Data_stateColumn) = value
            End Set
        End Property

        Public Function IsPush_control_auto_idColumnNull() As Boolean
            ' Use this before reading Push_control_auto_id, because the getter throws when the
            ' column is DBNull.
            Return Me.IsNull(Me.m_Push_control_autoTable.Push_control_auto_idColumn)
        End Function

        Public Function IsSubjectColumnNull() As Boolean
            Return Me.IsNull(Me.m_Push_control_autoTable.SubjectColumn)
        End Function

        Public Function IsBodyColumnNull() As Boolean
            Return Me.IsNull(Me.m_Push_control_autoTable.BodyColumn)
        End Function

        Public Function IsSend_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Push_control_autoTable.Send_dateColumn)
        End Function

        Public Function IsPatient_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Push_control_autoTable.Patient_idColumn)
        End Function

        Public Function IsMail_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Push_control_autoTable.Mail_kbnColumn)
        End Function

        Public Function IsReservation_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Push_control_autoTable.Reservation_idColumn)
        End Function

        Public Function IsPush_countColumnNull() As Boolean
            ' A row added without a push count reads DBNull unless the column has a default, so
            ' check here before using the getter.
            Return Me.IsNull(Me.m_Push_control_autoTable.Push_countColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Push_control_autoTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Push_control_autoTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Push_control_autoTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Push_control_autoTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Push_control_autoTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Push_control_autoTable.Data_stateColumn)
        End Function

        Public Sub SetPush_control_auto_idColumnNull()
            ' Writes DBNull, not zero. IsPush_control_auto_idColumnNull then returns True, and the
            ' getter throws until a value is set again.
            Me(Me.m_Push_control_autoTable.Push_control_auto_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetSubjectColumnNull()
            Me(Me.m_Push_control_autoTable.SubjectColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetBodyColumnNull()
            Me(Me.m_Push_control_autoTable.BodyColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetSend_dateColumnNull()
            Me(Me.m_Push_control_autoTable.Send_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetPatient_idColumnNull()
            Me(Me.m_Push_control_autoTable.Patient_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetMail_kbnColumnNull()
            Me(Me.m_Push_control_autoTable.Mail_kbnColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetReservation_idColumnNull()
            Me(Me.m_Push_control_autoTable.Reservation_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetPush_countColumnNull()
            ' After this call Push_count reads as missing rather than as 0, so counting code has
            ' to treat null separately from zero.
            Me(Me.m_Push_control_autoTable.Push_countColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_Push_control_autoTable.Base_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Push_control_autoTable.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Push_control_autoTable.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Push_control_autoTable.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Push_control_autoTable.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetData_stateColumnNull()
            ' Like every SetXColumnNull method, this assigns DBNull through the row indexer and
            ' fails if the column forbids nulls.
            Me(Me.m_Push_control_autoTable.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

End Namespace
