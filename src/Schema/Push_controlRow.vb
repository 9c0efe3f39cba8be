' Gives typed access to one row of a Push_controlTable: each property reads or writes one column
' of the underlying DataRow through a DataColumn object held by that table, converting between the
' stored Object and the property's declared type. Each column also has an IsXColumnNull check and
' a SetXColumnNull writer. The getters cast the stored value directly, so callers reading a column
' that may hold DBNull must call the matching IsXColumnNull first.
Option Strict On

Imports FENDAZA.Common.Enums

Namespace Schema

    ''' <summary>
    ''' With this attribute the debugger steps over these accessors, so stepping through calling
    ''' code does not stop inside every column read or write.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class Push_controlRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Typed reference to the owning table, cached once in the constructor, so every accessor
        ''' indexes the row by a DataColumn object instead of looking the column up by name on each
        ''' call.
        ''' </summary>
        Private m_Push_controlTable As Push_controlTable

        ''' <summary>
        ''' Friend and taking a DataRowBuilder, so rows come from the table's own row creation, such
        ''' as NewRow, rather than from direct construction by other code.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' This cast assumes the row belongs to a Push_controlTable; if the builder came from
            ' another table type, CType throws InvalidCastException and no row is created.
            Me.m_Push_controlTable = CType(Me.Table, Push_controlTable)
        End Sub

        Public Property Push_control_id() As Integer
            Get
                ' The cast has no null test, so reading a column that holds DBNull throws
                ' InvalidCastException instead of returning 0.
                Return CType(Me(Me.m_Push_controlTable.Push_control_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                ' Writing through the DataRow indexer records the change on the row, so an
                ' attached Unchanged row becomes Modified, and any constraint on the column is
                ' checked here.
                Me(Me.m_Push_controlTable.Push_control_idColumn) = value
            End Set
        End Property

        Public Property Subject() As String
            Get
                ' String reads also throw on DBNull rather than returning Nothing, so text columns
                ' need the null check as well.
                Return CType(Me(Me.m_Push_controlTable.SubjectColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Push_controlTable.SubjectColumn) = value
            End Set
        End Property

        Public Property Body() As String
            Get
                Return CType(Me(Me.m_Push_controlTable.BodyColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Push_controlTable.BodyColumn) = value
            End Set
        End Property

        Public Property Send_date() As Date
            Get
                Return CType(Me(Me.m_Push_controlTable.Send_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Push_controlTable.Send_dateColumn) = value
            End Set
        End Property

        Public Property Pconnect_msg_id() As Integer
            Get
                Return CType(Me(Me.m_Push_controlTable.Pconnect_msg_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Push_controlTable.Pconnect_msg_idColumn) = value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Push_controlTable.Base_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Push_controlTable.Base_idColumn) = value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Push_controlTable.Create_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Push_controlTable.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Push_controlTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Push_controlTable.Create_user_idColumn) = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Push_controlTable.Update_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Push_controlTable.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Push_controlTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Push_controlTable.Update_user_idColumn) = value
            End Set
        End Property

        Public Property Data_state() As DataState
            Get
                ' The stored number is converted to DataState without checking that it is a
                ' defined member; an out-of-range value comes back as an undefined DataState
                ' rather than raising an error.
                Return CType(Me(Me.m_Push_controlTable.Data_stateColumn), DataState)
            End Get
            Set(ByVal value As DataState)
                Me(Me.m_Push_controlTable.Data_stateColumn) = value
            End Set
        End Property

        Public Function IsPush_control_idColumnNull() As Boolean
            ' IsNull reports whether the current value is DBNull. This is the guard to call before
            ' the matching getter.
            Return Me.IsNull(Me.m_Push_controlTable.Push_control_idColumn)
        End Function

        Public Function IsSubjectColumnNull() As Boolean
            Return Me.IsNull(Me.m_Push_controlTable.SubjectColumn)
        End Function

        Public Function IsBodyColumnNull() As Boolean
            Return Me.IsNull(Me.m_Push_controlTable.BodyColumn)
        End Function

        Public Function IsSend_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Push_controlTable.Send_dateColumn)
        End Function

        Public Function IsPconnect_msg_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Push_controlTable.Pconnect_msg_idColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Push_controlTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Push_controlTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Push_controlTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Push_controlTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Push_controlTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Push_controlTable.Data_stateColumn)
        End Function

        Public Sub SetPush_control_idColumnNull()
            ' Goes through the same indexer as the setters, so it marks the row changed like any
            ' other write, and it throws if the column disallows nulls.
            Me(Me.m_Push_controlTable.Push_control_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetSubjectColumnNull()
            Me(Me.m_Push_controlTable.SubjectColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetBodyColumnNull()
            Me(Me.m_Push_controlTable.BodyColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetSend_dateColumnNull()
            Me(Me.m_Push_controlTable.Send_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetPconnect_msg_idColumnNull()
            Me(Me.m_Push_controlTable.Pconnect_msg_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_Push_controlTable.Base_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Push_controlTable.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Push_controlTable.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Push_controlTable.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Push_controlTable.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetData_stateColumnNull()
            Me(Me.m_Push_controlTable.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

End Namespace
