' Gives typed access to one row of the Mask table, which holds a clinic and base id, a set of
' Boolean flags for personal-data fields and the usual create and update audit columns. The
' constructor caches the owning MaskTable, and every property and null helper reads and writes
' through that table's column objects and the base DataRow indexer. A getter converts the raw
' value with CType, so DBNull in a column makes the read fail; a caller tests the matching
' Is...ColumnNull function first and clears a column only through the matching Set...ColumnNull
' method.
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
    Public Class MaskRow
        Inherits System.Data.DataRow

        ''' <summary>
        ''' Typed reference to the owning table, set once when the row is built and used by every
        ''' member for column lookup instead of resolving columns by name.
        ''' </summary>
        Private m_MaskTable As MaskTable

        ''' <summary>
        ''' Only reachable through a DataRowBuilder, so MaskRow instances come from the table's own
        ''' row creation rather than from callers.
        ''' </summary>
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The cast succeeds only when the builder belongs to a MaskTable; any other table type
            ' raises InvalidCastException here.
            Me.m_MaskTable = CType(Me.Table, MaskTable)
        End Sub

        ''' <summary>
        ''' Reading converts the boxed value to Integer; DBNull in Clinic_id throws
        ''' InvalidCastException, so IsClinic_idColumnNull is the guard to use.
        ''' </summary>
        Public Property Clinic_id() As Integer
            Get
                Return CType(Me(Me.m_MaskTable.Clinic_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_MaskTable.Clinic_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' The flag getters convert to Boolean, so a flag column that was never set and holds
        ''' DBNull cannot be read as False; for example, after SetBirthday_flagColumnNull,
        ''' IsBirthday_flagColumnNull returns True and Birthday_flag throws.
        ''' </summary>
        Public Property Birthday_flag() As Boolean
            Get
                Return CType(Me(Me.m_MaskTable.Birthday_flagColumn), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me(Me.m_MaskTable.Birthday_flagColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Same conversion rule as Birthday_flag; the setter stores True or False, and DBNull is
        ''' only reachable through SetHome_phone_flagColumnNull.
        ''' </summary>
        Public Property Home_phone_flag() As Boolean
            Get
                Return CType(Me(Me.m_MaskTable.Home_phone_flagColumn), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me(Me.m_MaskTable.Home_phone_flagColumn) = Value
            End Set
        End Property

        Public Property Mobile_phone_flag() As Boolean
            Get
                Return CType(Me(Me.m_MaskTable.Mobile_phone_flagColumn), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me(Me.m_MaskTable.Mobile_phone_flagColumn) = Value
            End Set
        End Property

        Public Property Fax_flag() As Boolean
            Get
                Return CType(Me(Me.m_MaskTable.Fax_flagColumn), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me(Me.m_MaskTable.Fax_flagColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Each of the flags from here to Address_flag follows the Birthday_flag pattern, so adding
        ''' another flag means adding its property, Is...ColumnNull and Set...ColumnNull together.
        ''' </summary>
        Public Property Mail_personal_flag() As Boolean
            Get
                Return CType(Me(Me.m_MaskTable.Mail_personal_flagColumn), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me(Me.m_MaskTable.Mail_personal_flagColumn) = Value
            End Set
        End Property

        Public Property Mail_mobile_flag() As Boolean
            Get
                Return CType(Me(Me.m_MaskTable.Mail_mobile_flagColumn), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me(Me.m_MaskTable.Mail_mobile_flagColumn) = Value
            End Set
        End Property

        Public Property Address_flag() As Boolean
            Get
                Return CType(Me(Me.m_MaskTable.Address_flagColumn), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me(Me.m_MaskTable.Address_flagColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Integer column like Clinic_id; writing a value replaces any DBNull, so
        ''' IsBase_idColumnNull returns False afterwards.
        ''' </summary>
        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_MaskTable.Base_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_MaskTable.Base_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Converted to Date on read; DBNull throws, and the stored value is returned as held in
        ''' the row without any time-zone handling here.
        ''' </summary>
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_MaskTable.Create_dateColumn), Date)
            End Get
            Set(ByVal Value As Date)
                Me(Me.m_MaskTable.Create_dateColumn) = Value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_MaskTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_MaskTable.Create_user_idColumn) = Value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_MaskTable.Update_dateColumn), Date)
            End Get
            Set(ByVal Value As Date)
                Me(Me.m_MaskTable.Update_dateColumn) = Value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_MaskTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_MaskTable.Update_user_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' The raw value is cast straight to DataState without range checking, so a stored number
        ''' with no matching member still reads back as that number.
        ''' </summary>
        Public Property Data_state() As Common.Enums.DataState
            Get
                Return CType(Me(Me.m_MaskTable.Data_stateColumn), Common.Enums.DataState)
            End Get
            Set(ByVal Value As Common.Enums.DataState)
                Me(Me.m_MaskTable.Data_stateColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Each Is...ColumnNull function checks the current value of its column for DBNull via the
        ''' base DataRow and does not modify the row.
        ''' </summary>
        Public Function IsClinic_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_MaskTable.Clinic_idColumn)
        End Function

        Public Function IsBirthday_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_MaskTable.Birthday_flagColumn)
        End Function

        Public Function IsHome_phone_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_MaskTable.Home_phone_flagColumn)
        End Function

        Public Function IsMobile_phone_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_MaskTable.Mobile_phone_flagColumn)
        End Function

        Public Function IsFax_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_MaskTable.Fax_flagColumn)
        End Function

        Public Function IsMail_personal_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_MaskTable.Mail_personal_flagColumn)
        End Function

        Public Function IsMail_mobile_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_MaskTable.Mail_mobile_flagColumn)
        End Function

        ''' <summary>
        ''' Address_flag is the last flag column; this is the guard to call before reading it.
        ''' </summary>
        Public Function IsAddress_flagColumnNull() As Boolean
            Return Me.IsNull(Me.m_MaskTable.Address_flagColumn)
        End Function

        ''' <summary>
        ''' Guards Base_id in the same way; a True result means the Base_id getter would throw.
        ''' </summary>
        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_MaskTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_MaskTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_MaskTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_MaskTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_MaskTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_MaskTable.Data_stateColumn)
        End Function

        ''' <summary>
        ''' Each Set...ColumnNull method writes DBNull.Value through the indexer; a column that
        ''' disallows DBNull rejects it with an exception, leaving the old value in place.
        ''' </summary>
        Public Sub SetClinic_idColumnNull()
            Me(Me.m_MaskTable.Clinic_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clears a flag to DBNull rather than False; use the Birthday_flag setter with False to
        ''' store a readable value instead.
        ''' </summary>
        Public Sub SetBirthday_flagColumnNull()
            Me(Me.m_MaskTable.Birthday_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetHome_phone_flagColumnNull()
            Me(Me.m_MaskTable.Home_phone_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMobile_phone_flagColumnNull()
            Me(Me.m_MaskTable.Mobile_phone_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetFax_flagColumnNull()
            Me(Me.m_MaskTable.Fax_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMail_personal_flagColumnNull()
            Me(Me.m_MaskTable.Mail_personal_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMail_mobile_flagColumnNull()
            Me(Me.m_MaskTable.Mail_mobile_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetAddress_flagColumnNull()
            Me(Me.m_MaskTable.Address_flagColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_MaskTable.Base_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_MaskTable.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_MaskTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_MaskTable.Update_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_MaskTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clearing Data_state leaves the row unreadable through Data_state until a DataState value
        ''' is assigned again.
        ''' </summary>
        Public Sub SetData_stateColumnNull()
            Me(Me.m_MaskTable.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class

End Namespace
