' Exposes one Dr_diagnosisTable row as typed properties, so callers read and write a diagnosis
' record's fields without column names or casts of their own. The constructor caches the owning
' typed table, and every getter, setter and null helper reaches its value through that table's
' column object rather than by name or ordinal. Getters cast the stored object straight to the
' property type, so a field holding DBNull must be checked with its IsXxxColumnNull function
' before it is read, and SetXxxColumnNull writes DBNull back through the same column.
Option Strict On
Option Explicit On

Imports FENDAZA.Common

Namespace Schema
''' <summary>
''' Tells the debugger to step over this class's code instead of into it, so stepping from a caller
''' does not stop inside these accessors.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Dr_diagnosisRow
    Inherits System.Data.DataRow

    ''' <summary>
    ''' Typed handle on Me.Table, set once in the constructor and used by every accessor to fetch
    ''' its column object; nothing in this class reassigns it.
    ''' </summary>
    Private m_Dr_diagnosisTable As Dr_diagnosisTable

    ''' <summary>
    ''' Friend, so code outside the assembly cannot build a row; rows come through the table's
    ''' row-building path, which supplies the DataRowBuilder.
    ''' </summary>
    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        ' The cast requires the row's table to be a Dr_diagnosisTable; with any other DataTable,
        ' CType throws InvalidCastException here, before any accessor can run.
        Me.m_Dr_diagnosisTable = CType(Me.Table, Dr_diagnosisTable)
    End Sub
    '主キー
    Public Property Dr_diagnosis_id() As Integer
        Get
            ' While the id is still DBNull, this CType throws InvalidCastException, so a row whose
            ' key has not been assigned yet should be tested with IsDr_diagnosis_idColumnNull
            ' first.
            Return CType(Me(Me.m_Dr_diagnosisTable.Dr_diagnosis_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            ' Writing through the row indexer uses DataRow's change handling: column change events
            ' fire, and an attached unchanged row becomes Modified.
            Me(Me.m_Dr_diagnosisTable.Dr_diagnosis_idColumn) = value
        End Set
    End Property
    '患者ＩＤ
    Public Property Patient_id() As Integer
        Get
            Return CType(Me(Me.m_Dr_diagnosisTable.Patient_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Dr_diagnosisTable.Patient_idColumn) = value
        End Set
    End Property
    '登録名
    Public Property Title() As String
        Get
            ' String is no exception: CType of DBNull to String throws rather than giving Nothing,
            ' so IsTitleColumnNull is the guard for a missing title.
            Return CType(Me(Me.m_Dr_diagnosisTable.TitleColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Dr_diagnosisTable.TitleColumn) = value
        End Set
    End Property
    Public Property Disp_date() As Date
        Get
            Return CType(Me(Me.m_Dr_diagnosisTable.Disp_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Dr_diagnosisTable.Disp_dateColumn) = value
        End Set
    End Property
    Public Property Disp_flag() As Boolean
        Get
            ' A DBNull flag throws instead of reading as False; callers that want absent to mean
            ' off must test IsDisp_flagColumnNull themselves.
            Return CType(Me(Me.m_Dr_diagnosisTable.Disp_flagColumn), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me(Me.m_Dr_diagnosisTable.Disp_flagColumn) = value
        End Set
    End Property
    'データ元ＩＤ
    Public Property Base_id() As Integer
        Get
            Return CType(Me(Me.m_Dr_diagnosisTable.Base_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Dr_diagnosisTable.Base_idColumn) = value
        End Set
    End Property
    '作成日
    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.m_Dr_diagnosisTable.Create_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Dr_diagnosisTable.Create_dateColumn) = value
        End Set
    End Property
    '作成者ＩＤ
    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_Dr_diagnosisTable.Create_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Dr_diagnosisTable.Create_user_idColumn) = value
        End Set
    End Property
    '更新日
    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_Dr_diagnosisTable.Update_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Dr_diagnosisTable.Update_dateColumn) = value
        End Set
    End Property
    '更新者ＩＤ
    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_Dr_diagnosisTable.Update_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Dr_diagnosisTable.Update_user_idColumn) = value
        End Set
    End Property
    '状態
    Public Property Data_state() As Enums.DataState
        Get
            ' The stored object is cast to Enums.DataState with no check against the enum's
            ' defined members, so a stored number outside them comes back as an undefined
            ' DataState rather than failing.
            Return CType(Me(Me.m_Dr_diagnosisTable.Data_stateColumn), Enums.DataState)
        End Get
        Set(ByVal value As Enums.DataState)
            Me(Me.m_Dr_diagnosisTable.Data_stateColumn) = value
        End Set
    End Property

    ''' <summary>
    ''' Each IsXxxColumnNull function asks DataRow.IsNull about the same column object its property
    ''' uses, which makes it the check to run before reading that property.
    ''' </summary>
    Public Function IsDr_diagnosis_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Dr_diagnosisTable.Dr_diagnosis_idColumn)
    End Function

    Public Function IsPatient_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Dr_diagnosisTable.Patient_idColumn)
    End Function

    Public Function IsTitleColumnNull() As Boolean
        Return Me.IsNull(Me.m_Dr_diagnosisTable.TitleColumn)
    End Function

    Public Function IsDisp_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Dr_diagnosisTable.Disp_dateColumn)
    End Function

    Public Function IsDisp_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Dr_diagnosisTable.Disp_flagColumn)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Dr_diagnosisTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Dr_diagnosisTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Dr_diagnosisTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Dr_diagnosisTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Dr_diagnosisTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Dr_diagnosisTable.Data_stateColumn)
    End Function

    ''' <summary>
    ''' Each SetXxxColumnNull writes System.Convert.DBNull, the value IsNull tests for, so
    ''' afterwards the matching IsXxxColumnNull returns True and the property getter throws; the
    ''' write fails if the column does not allow nulls.
    ''' </summary>
    Public Sub SetDr_diagnosis_idColumnNull()
        Me(Me.m_Dr_diagnosisTable.Dr_diagnosis_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPatient_idColumnNull()
        Me(Me.m_Dr_diagnosisTable.Patient_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetTitleColumnNull()
        Me(Me.m_Dr_diagnosisTable.TitleColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetDisp_dateColumnNull()
        Me(Me.m_Dr_diagnosisTable.Disp_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetDisp_flagColumnNull()
        Me(Me.m_Dr_diagnosisTable.Disp_flagColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetBase_idColumnNull()
        Me(Me.m_Dr_diagnosisTable.Base_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Dr_diagnosisTable.Create_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Dr_diagnosisTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Dr_diagnosisTable.Update_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Dr_diagnosisTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetData_stateColumnNull()
        Me(Me.m_Dr_diagnosisTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class
End Namespace
