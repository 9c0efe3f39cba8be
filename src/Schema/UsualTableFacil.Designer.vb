Option Strict Off
Option Explicit On

Namespace Schema
<Global.System.Diagnostics.DebuggerStepThrough()>
Public Class Wrdtbl_j1_123Row
    Inherits Global.System.Data.DataRow

    Private m_Wrdtbl_j1_123Table As Wrdtbl_j1_123Table


    Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
        MyBase.New(rb)
        m_Wrdtbl_j1_123Table = CType(Me.Table, Wrdtbl_j1_123Table)
    End Sub

    Public Property Wrd_wrd_code1() As String
        Get
            Return Me(m_Wrdtbl_j1_123Table.Wrd_wrd_code1Column)
        End Get
        Set(value As String)
            Me(m_Wrdtbl_j1_123Table.Wrd_wrd_code1Column) = value
        End Set
    End Property


    Public Property Wrd_wrd_code2() As String
        Get
            Return Me(m_Wrdtbl_j1_123Table.Wrd_wrd_code2Column)
        End Get
        Set(value As String)
            Me(m_Wrdtbl_j1_123Table.Wrd_wrd_code2Column) = value
        End Set
    End Property


    Public Property Wrd_wrd_code3() As String
        Get
            Return Me(m_Wrdtbl_j1_123Table.Wrd_wrd_code3Column)
        End Get
        Set(value As String)
            Me(m_Wrdtbl_j1_123Table.Wrd_wrd_code3Column) = value
        End Set
    End Property


    Public Property Wrd_wrd_code() As String
        Get
            Return Me(m_Wrdtbl_j1_123Table.Wrd_wrd_codeColumn)
        End Get
        Set(value As String)
            Me(m_Wrdtbl_j1_123Table.Wrd_wrd_codeColumn) = value
        End Set
    End Property


    Public Property Wrd_name() As String
        Get
            Return Me(m_Wrdtbl_j1_123Table.Wrd_nameColumn)
        End Get
        Set(value As String)
            Me(m_Wrdtbl_j1_123Table.Wrd_nameColumn) = value
        End Set
    End Property


    Public Property Base_id() As Integer
        Get
            Return Me(m_Wrdtbl_j1_123Table.Base_idColumn)
        End Get
        Set(value As Integer)
            Me(m_Wrdtbl_j1_123Table.Base_idColumn) = value
        End Set
    End Property


    Public Property Create_date() As Date
        Get
            Return Me(m_Wrdtbl_j1_123Table.Create_dateColumn)
        End Get
        Set(value As Date)
            Me(m_Wrdtbl_j1_123Table.Create_dateColumn) = value
        End Set
    End Property


    Public Property Create_user_id() As Integer
        Get
            Return Me(m_Wrdtbl_j1_123Table.Create_user_idColumn)
        End Get
        Set(value As Integer)
            Me(m_Wrdtbl_j1_123Table.Create_user_idColumn) = value
        End Set
    End Property


    Public Property Update_date() As Date
        Get
            Return Me(m_Wrdtbl_j1_123Table.Update_dateColumn)
        End Get
        Set(value As Date)
            Me(m_Wrdtbl_j1_123Table.Update_dateColumn) = value
        End Set
    End Property


    Public Property Update_user_id() As Integer
        Get
            Return Me(m_Wrdtbl_j1_123Table.Update_user_idColumn)
        End Get
        Set(value As Integer)
            Me(m_Wrdtbl_j1_123Table.Update_user_idColumn) = value
        End Set
    End Property


    Public Property Data_state() As FENDAZA.Common.Enums.DataState
        Get
            Return CType(Me(m_Wrdtbl_j1_123Table.Data_stateColumn), FENDAZA.Common.Enums.DataState)
        End Get
        Set(value As FENDAZA.Common.Enums.DataState)
            Me(m_Wrdtbl_j1_123Table.Data_stateColumn) = value
        End Set
    End Property


    Public Function IsWrd_wrd_code1ColumnNull() As Boolean
        Return Me.IsNull(m_Wrdtbl_j1_123Table.Wrd_wrd_code1Column)
    End Function


    Public Function IsWrd_wrd_code2ColumnNull() As Boolean
        Return Me.IsNull(m_Wrdtbl_j1_123Table.Wrd_wrd_code2Column)
    End Function


    Public Function IsWrd_wrd_code3ColumnNull() As Boolean
        Return Me.IsNull(m_Wrdtbl_j1_123Table.Wrd_wrd_code3Column)
    End Function


    Public Function IsWrd_wrd_codeColumnNull() As Boolean
        Return Me.IsNull(m_Wrdtbl_j1_123Table.Wrd_wrd_codeColumn)
    End Function


    Public Function IsWrd_nameColumnNull() As Boolean
        Return Me.IsNull(m_Wrdtbl_j1_123Table.Wrd_nameColumn)
    End Function


    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(m_Wrdtbl_j1_123Table.Base_idColumn)
    End Function


    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(m_Wrdtbl_j1_123Table.Create_dateColumn)
    End Function


    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(m_Wrdtbl_j1_123Table.Create_user_idColumn)
    End Function


    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(m_Wrdtbl_j1_123Table.Update_dateColumn)
    End Function


    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(m_Wrdtbl_j1_123Table.Update_user_idColumn)
    End Function


    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(m_Wrdtbl_j1_123Table.Data_stateColumn)
    End Function


    Public Sub SetWrd_wrd_code1ColumnNull()
        Me(m_Wrdtbl_j1_123Table.Wrd_wrd_code1Column) = Global.System.Convert.DBNull
    End Sub


    Public Sub SetWrd_wrd_code2ColumnNull()
        Me(m_Wrdtbl_j1_123Table.Wrd_wrd_code2Column) = Global.System.Convert.DBNull
    End Sub


    Public Sub SetWrd_wrd_code3ColumnNull()
        Me(m_Wrdtbl_j1_123Table.Wrd_wrd_code3Column) = Global.System.Convert.DBNull
    End Sub


    Public Sub SetWrd_wrd_codeColumnNull()
        Me(m_Wrdtbl_j1_123Table.Wrd_wrd_codeColumn) = Global.System.Convert.DBNull
    End Sub


    Public Sub SetWrd_nameColumnNull()
        Me(m_Wrdtbl_j1_123Table.Wrd_nameColumn) = Global.System.Convert.DBNull
    End Sub


    Public Sub SetBase_idColumnNull()
        Me(m_Wrdtbl_j1_123Table.Base_idColumn) = Global.System.Convert.DBNull
    End Sub


    Public Sub SetCreate_dateColumnNull()
        Me(m_Wrdtbl_j1_123Table.Create_dateColumn) = Global.System.Convert.DBNull
    End Sub


    Public Sub SetCreate_user_idColumnNull()
        Me(m_Wrdtbl_j1_123Table.Create_user_idColumn) = Global.System.Convert.DBNull
    End Sub


    Public Sub SetUpdate_dateColumnNull()
        Me(m_Wrdtbl_j1_123Table.Update_dateColumn) = Global.System.Convert.DBNull
    End Sub


    Public Sub SetUpdate_user_idColumnNull()
        Me(m_Wrdtbl_j1_123Table.Update_user_idColumn) = Global.System.Convert.DBNull
    End Sub


    Public Sub SetData_stateColumnNull()
        Me(m_Wrdtbl_j1_123Table.Data_stateColumn) = Global.System.Convert.DBNull
    End Sub
End Class

<Global.System.Diagnostics.DebuggerStepThrough()>
Public Class YakgrpRow
    Inherits Global.System.Data.DataRow

    Private m_YakgrpTable As YakgrpTable


    Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
        MyBase.New(rb)
        m_YakgrpTable = CType(Me.Table, YakgrpTable)
    End Sub

    Public Property Yak_grp_code() As String
        Get
            Return Me(m_YakgrpTable.Yak_grp_codeColumn)
        End Get
        Set(value As String)
            Me(m_YakgrpTable.Yak_grp_codeColumn) = value
        End Set
    End Property


    Public Property Yak_toroku_code() As String
        Get
            Return Me(m_YakgrpTable.Yak_toroku_codeColumn)
        End Get
        Set(value As String)
            Me(m_YakgrpTable.Yak_toroku_codeColumn) = value
        End Set
    End Property


    Public Property Base_id() As Integer
        Get
            Return Me(m_YakgrpTable.Base_idColumn)
        End Get
        Set(value As Integer)
            Me(m_YakgrpTable.Base_idColumn) = value
        End Set
    End Property


    Public Property Create_date() As Date
        Get
            Return Me(m_YakgrpTable.Create_dateColumn)
        End Get
        Set(value As Date)
            Me(m_YakgrpTable.Create_dateColumn) = value
        End Set
    End Property


    Public Property Create_user_id() As Integer
        Get
            Return Me(m_YakgrpTable.Create_user_idColumn)
        End Get
        Set(value As Integer)
            Me(m_YakgrpTable.Create_user_idColumn) = value
        End Set
    End Property


    Public Property Update_date() As Date
        Get
            Return Me(m_YakgrpTable.Update_dateColumn)
        End Get
        Set(value As Date)
            Me(m_YakgrpTable.Update_dateColumn) = value
        End Set
    End Property


    Public Property Update_user_id() As Integer
        Get
            Return Me(m_YakgrpTable.Update_user_idColumn)
        End Get
        Set(value As Integer)
            Me(m_YakgrpTable.Update_user_idColumn) = value
        End Set
    End Property


    Public Property Data_state() As FENDAZA.Common.Enums.DataState
        Get
            Return CType(Me(m_YakgrpTable.Data_stateColumn), FENDAZA.Common.Enums.DataState)
        End Get
        Set(value As FENDAZA.Common.Enums.DataState)
            Me(m_YakgrpTable.Data_stateColumn) = value
        End Set
    End Property


    Public Function IsYak_grp_codeColumnNull() As Boolean
        Return Me.IsNull(m_YakgrpTable.Yak_grp_codeColumn)
    End Function


    Public Function IsYak_toroku_codeColumnNull() As Boolean
        Return Me.IsNull(m_YakgrpTable.Yak_toroku_codeColumn)
    End Function


    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(m_YakgrpTable.Base_idColumn)
    End Function


    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(m_YakgrpTable.Create_dateColumn)
    End Function


    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(m_YakgrpTable.Create_user_idColumn)
    End Function


    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(m_YakgrpTable.Update_dateColumn)
    End Function


    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(m_YakgrpTable.Update_user_idColumn)
    End Function


    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(m_YakgrpTable.Data_stateColumn)
    End Function


    Public Sub SetYak_grp_codeColumnNull()
        Me(m_YakgrpTable.Yak_grp_codeColumn) = Global.System.Convert.DBNull
    End Sub


    Public Sub SetYak_toroku_codeColumnNull()
        Me(m_YakgrpTable.Yak_toroku_codeColumn) = Global.System.Convert.DBNull
    End Sub


    Public Sub SetBase_idColumnNull()
        Me(m_YakgrpTable.Base_idColumn) = Global.System.Convert.DBNull
    End Sub


    Public Sub SetCreate_dateColumnNull()
        Me(m_YakgrpTable.Create_dateColumn) = Global.System.Convert.DBNull
    End Sub


    Public Sub SetCreate_user_idColumnNull()
        Me(m_YakgrpTable.Create_user_idColumn) = Global.System.Convert.DBNull
    End Sub


    Public Sub SetUpdate_dateColumnNull()
        Me(m_YakgrpTable.Update_dateColumn) = Global.System.Convert.DBNull
    End Sub


    Public Sub SetUpdate_user_idColumnNull()
        Me(m_YakgrpTable.Update_user_idColumn) = Global.System.Convert.DBNull
    End Sub


    Public Sub SetData_stateColumnNull()
        Me(m_YakgrpTable.Data_stateColumn) = Global.System.Convert.DBNull
    End Sub
End Class

<Global.System.Diagnostics.DebuggerStepThrough()>
Public Class Yakka_drug_name_linkRow
    Inherits Global.System.Data.DataRow

    Private m_Yakka_drug_name_linkTable As Yakka_drug_name_linkTable


    Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
        MyBase.New(rb)
        m_Yakka_drug_name_linkTable = CType(Me.Table, Yakka_drug_name_linkTable)
    End Sub

    Public Property Yakkakizyun_code() As String
        Get
            Return Me(m_Yakka_drug_name_linkTable.Yakkakizyun_codeColumn)
        End Get
        Set(value As String)
            Me(m_Yakka_drug_name_linkTable.Yakkakizyun_codeColumn) = value
        End Set
    End Property


    Public Property Drug_name_code() As String
        Get
            Return Me(m_Yakka_drug_name_linkTable.Drug_name_codeColumn)
        End Get
        Set(value As String)
            Me(m_Yakka_drug_name_linkTable.Drug_name_codeColumn) = value
        End Set
    End Property


    Public Property Start_date() As Date
        Get
            Return Me(m_Yakka_drug_name_linkTable.Start_dateColumn)
        End Get
        Set(value As Date)
            Me(m_Yakka_drug_name_linkTable.Start_dateColumn) = value
        End Set
    End Property


    Public Property End_date() As Date
        Get
            Return Me(m_Yakka_drug_name_linkTable.End_dateColumn)
        End Get
        Set(value As Date)
            Me(m_Yakka_drug_name_linkTable.End_dateColumn) = value
        End Set
    End Property


    Public Property Base_id() As Integer
        Get
            Return Me(m_Yakka_drug_name_linkTable.Base_idColumn)
        End Get
        Set(value As Integer)
            Me(m_Yakka_drug_name_linkTable.Base_idColumn) = value
        End Set
    End Property


    Public Property Create_date() As Date
        Get
            Return Me(m_Yakka_drug_name_linkTable.Create_dateColumn)
        End Get
        Set(value As Date)
            Me(m_Yakka_drug_name_linkTable.Create_dateColumn) = value
        End Set
    End Property


    Public Property Create_user_id() As Integer
        Get
            Return Me(m_Yakka_drug_name_linkTable.Create_user_idColumn)
        End Get
        Set(value As Integer)
            Me(m_Yakka_drug_name_linkTable.Create_user_idColumn) = value
        End Set
    End Property


    Public Property Update_date() As Date
        Get
            Return Me(m_Yakka_drug_name_linkTable.Update_dateColumn)
        End Get
        Set(value As Date)
            Me(m_Yakka_drug_name_linkTable.Update_dateColumn) = value
        End Set
    End Property


    Public Property Update_user_id() As Integer
        Get
            Return Me(m_Yakka_drug_name_linkTable.Update_user_idColumn)
        End Get
        Set(value As Integer)
            Me(m_Yakka_drug_name_linkTable.Update_user_idColumn) = value
        End Set
    End Property


    Public Property Data_state() As FENDAZA.Common.Enums.DataState
        Get
            Return CType(Me(m_Yakka_drug_name_linkTable.Data_stateColumn), FENDAZA.Common.Enums.DataState)
        End Get
        Set(value As FENDAZA.Common.Enums.DataState)
            Me(m_Yakka_drug_name_linkTable.Data_stateColumn) = value
        End Set
    End Property


    Public Function IsYakkakizyun_codeColumnNull() As Boolean
        Return Me.IsNull(m_Yakka_drug_name_linkTable.Yakkakizyun_codeColumn)
    End Function


    Public Function IsDrug_name_codeColumnNull() As Boolean
        Return Me.IsNull(m_Yakka_drug_name_linkTable.Drug_name_codeColumn)
    End Function


    Public Function IsStart_dateColumnNull() As Boolean
        Return Me.IsNull(m_Yakka_drug_name_linkTable.Start_dateColumn)
    End Function


    Public Function IsEnd_dateColumnNull() As Boolean
        Return Me.IsNull(m_Yakka_drug_name_linkTable.End_dateColumn)
    End Function


    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(m_Yakka_drug_name_linkTable.Base_idColumn)
    End Function


    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(m_Yakka_drug_name_linkTable.Create_dateColumn)
    End Function


    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(m_Yakka_drug_name_linkTable.Create_user_idColumn)
    End Function


    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(m_Yakka_drug_name_linkTable.Update_dateColumn)
    End Function


    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(m_Yakka_drug_name_linkTable.Update_user_idColumn)
    End Function


    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(m_Yakka_drug_name_linkTable.Data_stateColumn)
    End Function


    Public Sub SetYakkakizyun_codeColumnNull()
        Me(m_Yakka_drug_name_linkTable.Yakkakizyun_codeColumn) = Global.System.Convert.DBNull
    End Sub


    Public Sub SetDrug_name_codeColumnNull()
        Me(m_Yakka_drug_name_linkTable.Drug_name_codeColumn) = Global.System.Convert.DBNull
    End Sub


    Public Sub SetStart_dateColumnNull()
        Me(m_Yakka_drug_name_linkTable.Start_dateColumn) = Global.System.Convert.DBNull
    End Sub


    Public Sub SetEnd_dateColumnNull()
        Me(m_Yakka_drug_name_linkTable.End_dateColumn) = Global.System.Convert.DBNull
    End Sub


    Public Sub SetBase_idColumnNull()
        Me(m_Yakka_drug_name_linkTable.Base_idColumn) = Global.System.Convert.DBNull
    End Sub


    Public Sub SetCreate_dateColumnNull()
        Me(m_Yakka_drug_name_linkTable.Create_dateColumn) = Global.System.Convert.DBNull
    End Sub


    Public Sub SetCreate_user_idColumnNull()
        Me(m_Yakka_drug_name_linkTable.Create_user_idColumn) = Global.System.Convert.DBNull
    End Sub


    Public Sub SetUpdate_dateColumnNull()
        Me(m_Yakka_drug_name_linkTable.Update_dateColumn) = Global.System.Convert.DBNull
    End Sub


    Public Sub SetUpdate_user_idColumnNull()
        Me(m_Yakka_drug_name_linkTable.Update_user_idColumn) = Global.System.Convert.DBNull
    End Sub


    Public Sub SetData_stateColumnNull()
        Me(m_Yakka_drug_name_linkTable.Data_stateColumn) = Global.System.Convert.DBNull
    End Sub
End Class

<Global.System.Diagnostics.DebuggerStepThrough()>
Public Class YJBunshoNoRow
    Inherits Global.System.Data.DataRow

    Private m_YJBunshoNoTable As YJBunshoNoTable


    Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
        MyBase.New(rb)
        m_YJBunshoNoTable = CType(Me.Table, YJBunshoNoTable)
    End Sub

    Public Property Yb_toroku_code() As String
        Get
            Return Me(m_YJBunshoNoTable.Yb_toroku_codeColumn)
        End Get
        Set(value As String)
            Me(m_YJBunshoNoTable.Yb_toroku_codeColumn) = value
        End Set
    End Property


    Public Property Yb_bunsho_no() As String
        Get
            Return Me(m_YJBunshoNoTable.Yb_bunsho_noColumn)
        End Get
        Set(value As String)
            Me(m_YJBunshoNoTable.Yb_bunsho_noColumn) = value
        End Set
    End Property


    Public Property Base_id() As Integer
        Get
            Return Me(m_YJBunshoNoTable.Base_idColumn)
        End Get
        Set(value As Integer)
            Me(m_YJBunshoNoTable.Base_idColumn) = value
        End Set
    End Property


    Public Property Create_date() As Date
        Get
            Return Me(m_YJBunshoNoTable.Create_dateColumn)
        End Get
        Set(value As Date)
            Me(m_YJBunshoNoTable.Create_dateColumn) = value
        End Set
    End Property


    Public Property Create_user_id() As Integer
        Get
            Return Me(m_YJBunshoNoTable.Create_user_idColumn)
        End Get
        Set(value As Integer)
            Me(m_YJBunshoNoTable.Create_user_idColumn) = value
        End Set
    End Property


    Public Property Update_date() As Date
        Get
            Return Me(m_YJBunshoNoTable.Update_dateColumn)
        End Get
        Set(value As Date)
            Me(m_YJBunshoNoTable.Update_dateColumn) = value
        End Set
    End Property


    Public Property Update_user_id() As Integer
        Get
            Return Me(m_YJBunshoNoTable.Update_user_idColumn)
        End Get
        Set(value As Integer)
            Me(m_YJBunshoNoTable.Update_user_idColumn) = value
        End Set
    End Property


    Public Property Data_state() As FENDAZA.Common.Enums.DataState
        Get
            Return CType(Me(m_YJBunshoNoTable.Data_stateColumn), FENDAZA.Common.Enums.DataState)
        End Get
        Set(value As FENDAZA.Common.Enums.DataState)
            Me(m_YJBunshoNoTable.Data_stateColumn) = value
        End Set
    End Property


    Public Function IsYb_toroku_codeColumnNull() As Boolean
        Return Me.IsNull(m_YJBunshoNoTable.Yb_toroku_codeColumn)
    End Function


    Public Function IsYb_bunsho_noColumnNull() As Boolean
        Return Me.IsNull(m_YJBunshoNoTable.Yb_bunsho_noColumn)
    End Function


    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(m_YJBunshoNoTable.Base_idColumn)
    End Function


    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(m_YJBunshoNoTable.Create_dateColumn)
    End Function


    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(m_YJBunshoNoTable.Create_user_idColumn)
    End Function


    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(m_YJBunshoNoTable.Update_dateColumn)
    End Function


    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(m_YJBunshoNoTable.Update_user_idColumn)
    End Function


    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(m_YJBunshoNoTable.Data_stateColumn)
    End Function


    Public Sub SetYb_toroku_codeColumnNull()
        Me(m_YJBunshoNoTable.Yb_toroku_codeColumn) = Global.System.Convert.DBNull
    End Sub


    Public Sub SetYb_bunsho_noColumnNull()
        Me(m_YJBunshoNoTable.Yb_bunsho_noColumn) = Global.System.Convert.DBNull
    End Sub


    Public Sub SetBase_idColumnNull()
        Me(m_YJBunshoNoTable.Base_idColumn) = Global.System.Convert.DBNull
    End Sub


    Public Sub SetCreate_dateColumnNull()
        Me(m_YJBunshoNoTable.Create_dateColumn) = Global.System.Convert.DBNull
    End Sub


    Public Sub SetCreate_user_idColumnNull()
        Me(m_YJBunshoNoTable.Create_user_idColumn) = Global.System.Convert.DBNull
    End Sub


    Public Sub SetUpdate_dateColumnNull()
        Me(m_YJBunshoNoTable.Update_dateColumn) = Global.System.Convert.DBNull
    End Sub


    Public Sub SetUpdate_user_idColumnNull()
        Me(m_YJBunshoNoTable.Update_user_idColumn) = Global.System.Convert.DBNull
    End Sub


    Public Sub SetData_stateColumnNull()
        Me(m_YJBunshoNoTable.Data_stateColumn) = Global.System.Convert.DBNull
    End Sub
End Class

End Namespace
