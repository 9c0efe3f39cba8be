' Wraps one DataRow of a Patient_pconnectTable in typed properties. Each column has a getter and
' setter, an IsXColumnNull test and a SetXColumnNull writer. The constructor keeps the owning
' table cast to its typed form, and all of these members locate their cell through that table's
' DataColumn objects. Reads go through CType and fail on DBNull, so callers check the matching
' Is...Null function first. Writes, including the null writers, pass through the DataRow indexer,
' which converts the value to the column type and records the change in the row state.
Option Strict On
Option Explicit On

Imports FENDAZA.Common


Namespace Schema
'''<summary>
'''Patient_pconnectRow
'''</summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Patient_pconnectRow
    Inherits System.Data.DataRow
    ''' <summary>
    ''' Cached typed view of Table; every property and null helper below reads its column objects
    ''' from here, so it must be set before any of them runs.
    ''' </summary>
    Private m_Patient_pconnectTable As Patient_pconnectTable

    ''' <summary>
    ''' Only reachable with a DataRowBuilder handed out by the table when it creates a row, so
    ''' instances always belong to a table from birth.
    ''' </summary>
    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        ' The cast depends on MyBase.New having bound the row to its table; a table of any other
        ' type makes this throw InvalidCastException.
        m_Patient_pconnectTable = CType(Table, Patient_pconnectTable)
    End Sub

    ' Patient_pconnect_id プロパティ
    Public Property [Patient_pconnect_id]() As Integer
        Get
            ' An unset Patient_pconnect_id is DBNull, and converting that to Integer throws;
            ' IsPatient_pconnect_idColumnNull tells whether the read is possible.
            Return CType(Me(m_Patient_pconnectTable.Patient_pconnect_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            ' Writing through the indexer marks an Unchanged row Modified and fires the
            ' column-change events; a value the column type cannot take makes the write throw.
            Me(Me.m_Patient_pconnectTable.Patient_pconnect_idColumn) = value
        End Set
    End Property

    ' Patient_id プロパティ
    Public Property [Patient_id]() As Integer
        Get
            Return CType(Me(m_Patient_pconnectTable.Patient_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Patient_pconnectTable.Patient_idColumn) = value
        End Set
    End Property

    ' Member_id プロパティ
    Public Property [Member_id]() As Integer
        Get
            Return CType(Me(m_Patient_pconnectTable.Member_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Patient_pconnectTable.Member_idColumn) = value
        End Set
    End Property

    ' Bpass_id プロパティ
    Public Property [Bpass_id]() As String
        Get
            ' Bpass_id is held as a String, unlike the integer ids around it; a DBNull cell still
            ' makes this conversion fail rather than return Nothing.
            Return CType(Me(m_Patient_pconnectTable.Bpass_idColumn), String)
        End Get
        Set(ByVal Value As String)
            ' Any string is accepted here; length or format limits, if any, come only from the
            ' column definition.
            Me(Me.m_Patient_pconnectTable.Bpass_idColumn) = value
        End Set
    End Property

    ' Base_id プロパティ
    Public Property [Base_id]() As Integer
        Get
            Return CType(Me(m_Patient_pconnectTable.Base_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Patient_pconnectTable.Base_idColumn) = value
        End Set
    End Property

    ' Create_date プロパティ
    Public Property [Create_date]() As Date
        Get
            ' Date columns follow the same rule: DBNull throws on read, so check
            ' IsCreate_dateColumnNull when the value may be missing.
            Return CType(Me(m_Patient_pconnectTable.Create_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            Me(Me.m_Patient_pconnectTable.Create_dateColumn) = value
        End Set
    End Property

    ' Create_user_id プロパティ
    Public Property [Create_user_id]() As Integer
        Get
            Return CType(Me(m_Patient_pconnectTable.Create_user_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Patient_pconnectTable.Create_user_idColumn) = value
        End Set
    End Property

    ' Update_date プロパティ
    Public Property [Update_date]() As Date
        Get
            Return CType(Me(m_Patient_pconnectTable.Update_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            Me(Me.m_Patient_pconnectTable.Update_dateColumn) = value
        End Set
    End Property

    ' Update_user_id プロパティ
    Public Property [Update_user_id]() As Integer
        Get
            Return CType(Me(m_Patient_pconnectTable.Update_user_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_Patient_pconnectTable.Update_user_idColumn) = value
        End Set
    End Property

    ' Data_state プロパティ
    Public Property [Data_state]() As Enums.DataState
        Get
            ' CType turns the stored value into Enums.DataState; no check is made that the number
            ' matches a defined member.
            Return CType(Me(m_Patient_pconnectTable.Data_stateColumn), Enums.DataState)
        End Get
        Set(ByVal Value As Enums.DataState)
            ' The enum value is handed to the indexer, which converts it to whatever type the
            ' Data_state column holds.
            Me(Me.m_Patient_pconnectTable.Data_stateColumn) = value
        End Set
    End Property

    ' Patient_pconnect_idがNULLかの判定
    Public Function IsPatient_pconnect_idColumnNull() As Boolean
        ' Wraps DataRow.IsNull for this column: True for a DBNull cell, False once any value has
        ' been assigned.
        Return IsNull(Me.m_Patient_pconnectTable.Patient_pconnect_idColumn)
    End Function

    ' Patient_idがNULLかの判定
    Public Function IsPatient_idColumnNull() As Boolean
        Return IsNull(Me.m_Patient_pconnectTable.Patient_idColumn)
    End Function

    ' Member_idがNULLかの判定
    Public Function IsMember_idColumnNull() As Boolean
        Return IsNull(Me.m_Patient_pconnectTable.Member_idColumn)
    End Function

    ' Bpass_idがNULLかの判定
    Public Function IsBpass_idColumnNull() As Boolean
        ' Pairs with the Bpass_id getter; an empty string is a value, so only DBNull makes this
        ' return True.
        Return IsNull(Me.m_Patient_pconnectTable.Bpass_idColumn)
    End Function

    ' Base_idがNULLかの判定
    Public Function IsBase_idColumnNull() As Boolean
        Return IsNull(Me.m_Patient_pconnectTable.Base_idColumn)
    End Function

    ' Create_dateがNULLかの判定
    Public Function IsCreate_dateColumnNull() As Boolean
        Return IsNull(Me.m_Patient_pconnectTable.Create_dateColumn)
    End Function

    ' Create_user_idがNULLかの判定
    Public Function IsCreate_user_idColumnNull() As Boolean
        Return IsNull(Me.m_Patient_pconnectTable.Create_user_idColumn)
    End Function

    ' Update_dateがNULLかの判定
    Public Function IsUpdate_dateColumnNull() As Boolean
        Return IsNull(Me.m_Patient_pconnectTable.Update_dateColumn)
    End Function

    ' Update_user_idがNULLかの判定
    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return IsNull(Me.m_Patient_pconnectTable.Update_user_idColumn)
    End Function

    ' Data_stateがNULLかの判定
    Public Function IsData_stateColumnNull() As Boolean
        Return IsNull(Me.m_Patient_pconnectTable.Data_stateColumn)
    End Function

    ' Patient_pconnect_idをNULLに設定
    Public Sub SetPatient_pconnect_idColumnNull()
        ' Stores DBNull.Value via the indexer, going through the same change tracking and events
        ' as an ordinary assignment; a column that disallows nulls throws NoNullAllowedException
        ' instead.
        Me(Me.m_Patient_pconnectTable.Patient_pconnect_idColumn) = System.Convert.DBNull
    End Sub

    ' Patient_idをNULLに設定
    Public Sub SetPatient_idColumnNull()
        Me(Me.m_Patient_pconnectTable.Patient_idColumn) = System.Convert.DBNull
    End Sub

    ' Member_idをNULLに設定
    Public Sub SetMember_idColumnNull()
        Me(Me.m_Patient_pconnectTable.Member_idColumn) = System.Convert.DBNull
    End Sub

    ' Bpass_idをNULLに設定
    Public Sub SetBpass_idColumnNull()
        ' After this call IsBpass_idColumnNull returns True and the Bpass_id getter throws until a
        ' new string is assigned.
        Me(Me.m_Patient_pconnectTable.Bpass_idColumn) = System.Convert.DBNull
    End Sub

    ' Base_idをNULLに設定
    Public Sub SetBase_idColumnNull()
        Me(Me.m_Patient_pconnectTable.Base_idColumn) = System.Convert.DBNull
    End Sub

    ' Create_dateをNULLに設定
    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Patient_pconnectTable.Create_dateColumn) = System.Convert.DBNull
    End Sub

    ' Create_user_idをNULLに設定
    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Patient_pconnectTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub

    ' Update_dateをNULLに設定
    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Patient_pconnectTable.Update_dateColumn) = System.Convert.DBNull
    End Sub

    ' Update_user_idをNULLに設定
    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Patient_pconnectTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub

    ' Data_stateをNULLに設定
    Public Sub SetData_stateColumnNull()
        ' Clears Data_state to DBNull; reading Data_state afterwards throws until it is set again.
        Me(Me.m_Patient_pconnectTable.Data_stateColumn) = System.Convert.DBNull
    End Sub

End Class
End Namespace
