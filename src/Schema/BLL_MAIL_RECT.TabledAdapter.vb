' Wraps one row of the typed Mail_react table so callers read and write its columns as Integer,
' Date and enum values instead of untyped objects. The constructor caches the owning
' Mail_reactTable, and each property, Is...ColumnNull check and Set...ColumnNull call reaches the
' base DataRow indexer through that cached table's column objects. Getters convert the stored
' value directly, so a caller must test the matching Is...ColumnNull function before reading a
' column that may hold DBNull. The Set...ColumnNull methods are the only members here that store
' DBNull, because the typed setters cannot take it.
Option Strict Off
Option Explicit On

Imports System
Imports Microsoft.VisualBasic
Imports System.Data
Imports System.Diagnostics
Imports FENDAZA.Schema.DataSchema

Namespace Schema
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Mail_reactRow
        Inherits System.Data.DataRow

        ''' <summary>
        ''' Typed view of the table that owns this row, assigned once in the constructor; every
        ''' accessor below takes its column object from it.
        ''' </summary>
        Private m_Mail_reactTable As Mail_reactTable

        ''' <summary>
        ''' Friend, and it needs a DataRowBuilder, which only the DataTable row-creation machinery
        ''' can supply, so rows are obtained from the table rather than built directly.
        ''' </summary>
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The builder has already attached the row to its table, so Me.Table is usable here;
            ' if that table is not a Mail_reactTable the CType fails and no row is produced.
            Me.m_Mail_reactTable = CType(Me.Table, Mail_reactTable)
        End Sub

        ''' <summary>
        ''' The getter converts whatever the indexer returns, so a DBNull value makes CType throw
        ''' InvalidCastException; for example, after SetMail_react_idColumnNull this property cannot
        ''' be read until a number is stored again.
        ''' </summary>
        Public Property Mail_react_id() As Integer
            Get
                Return CType(Me(Me.m_Mail_reactTable.Mail_react_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Mail_reactTable.Mail_react_idColumn) = Value
            End Set
        End Property

        Public Property Mail_control_id() As Integer
            Get
                Return CType(Me(Me.m_Mail_reactTable.Mail_control_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Mail_reactTable.Mail_control_idColumn) = Value
            End Set
        End Property

        Public Property Patient_id() As Integer
            Get
                Return CType(Me(Me.m_Mail_reactTable.Patient_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Mail_reactTable.Patient_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' The stored value is converted straight to SendState, and the setter stores the enum
        ''' value as given, so a number with no named member passes through unchecked in either
        ''' direction.
        ''' </summary>
        Public Property Send_state() As Common.Enums.SendState
            Get
                Return CType(Me(Me.m_Mail_reactTable.Send_stateColumn), Common.Enums.SendState)
            End Get
            Set(ByVal Value As Common.Enums.SendState)
                Me(Me.m_Mail_reactTable.Send_stateColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Same pattern as Send_state: no validation of the MailReactKbn value on read or write,
        ''' and DBNull in the column makes the getter throw.
        ''' </summary>
        Public Property Mail_react_kbn() As Common.Enums.MailReactKbn
            Get
                Return CType(Me(Me.m_Mail_reactTable.Mail_react_kbnColumn), Common.Enums.MailReactKbn)
            End Get
            Set(ByVal Value As Common.Enums.MailReactKbn)
                Me(Me.m_Mail_reactTable.Mail_react_kbnColumn) = Value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Mail_reactTable.Base_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Mail_reactTable.Base_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Date columns follow the same rule as the integers: a DBNull value cannot be converted to
        ''' Date, so check IsCreate_dateColumnNull first.
        ''' </summary>
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Mail_reactTable.Create_dateColumn), Date)
            End Get
            Set(ByVal Value As Date)
                Me(Me.m_Mail_reactTable.Create_dateColumn) = Value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Mail_reactTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Mail_reactTable.Create_user_idColumn) = Value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Mail_reactTable.Update_dateColumn), Date)
            End Get
            Set(ByVal Value As Date)
                Me(Me.m_Mail_reactTable.Update_dateColumn) = Value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Mail_reactTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Mail_reactTable.Update_user_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Read through the row's current values like every other property here, so on a row that
        ''' has been deleted but not yet accepted the base indexer raises an error instead of
        ''' returning a value.
        ''' </summary>
        Public Property Data_state() As Common.Enums.DataState
            Get
                Return CType(Me(Me.m_Mail_reactTable.Data_stateColumn), Common.Enums.DataState)
            End Get
            Set(ByVal Value As Common.Enums.DataState)
                Me(Me.m_Mail_reactTable.Data_stateColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Each Is...ColumnNull function asks the base DataRow whether the column's current value
        ''' is DBNull; it is the guard to call before the matching property getter.
        ''' </summary>
        Public Function IsMail_react_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Mail_reactTable.Mail_react_idColumn)
        End Function

        Public Function IsMail_control_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Mail_reactTable.Mail_control_idColumn)
        End Function

        Public Function IsPatient_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Mail_reactTable.Patient_idColumn)
        End Function

        Public Function IsSend_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Mail_reactTable.Send_stateColumn)
        End Function

        Public Function IsMail_react_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Mail_reactTable.Mail_react_kbnColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Mail_reactTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Mail_reactTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Mail_reactTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Mail_reactTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Mail_reactTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Mail_reactTable.Data_stateColumn)
        End Function

        ''' <summary>
        ''' Each Set...ColumnNull method stores DBNull.Value through the indexer; if the column does
        ''' not allow DBNull, the DataRow rejects the assignment with an exception instead of
        ''' clearing the value.
        ''' </summary>
        Public Sub SetMail_react_idColumnNull()
            Me(Me.m_Mail_reactTable.Mail_react_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMail_control_idColumnNull()
            Me(Me.m_Mail_reactTable.Mail_control_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPatient_idColumnNull()
            Me(Me.m_Mail_reactTable.Patient_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetSend_stateColumnNull()
            Me(Me.m_Mail_reactTable.Send_stateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMail_react_kbnColumnNull()
            Me(Me.m_Mail_reactTable.Mail_react_kbnColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_Mail_reactTable.Base_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Mail_reactTable.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Mail_reactTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Mail_reactTable.Update_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Mail_reactTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' After this call IsData_stateColumnNull returns True and reading Data_state throws, until
        ''' a DataState value is assigned again.
        ''' </summary>
        Public Sub SetData_stateColumnNull()
            Me(Me.m_Mail_reactTable.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class

End Namespace
