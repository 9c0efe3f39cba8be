Option Strict Off
Option Explicit On

Namespace Schema

    <Global.System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class Calculate_limitRow
        Inherits Global.System.Data.DataRow
        
        Private m_Calculate_limitTable As Calculate_limitTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.m_Calculate_limitTable = CType(Me.Table,Calculate_limitTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Henkou_kbn() As String
            Get
                Return CType(Me(Me.m_Calculate_limitTable.Henkou_kbnColumn),String)
            End Get
            Set
                Me(Me.m_Calculate_limitTable.Henkou_kbnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Master_code() As String
            Get
                Return CType(Me(Me.m_Calculate_limitTable.Master_codeColumn),String)
            End Get
            Set
                Me(Me.m_Calculate_limitTable.Master_codeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Master_name() As String
            Get
                Return CType(Me(Me.m_Calculate_limitTable.Master_nameColumn),String)
            End Get
            Set
                Me(Me.m_Calculate_limitTable.Master_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Calculate_code() As Integer
            Get
                Return CType(Me(Me.m_Calculate_limitTable.Calculate_codeColumn),Integer)
            End Get
            Set
                Me(Me.m_Calculate_limitTable.Calculate_codeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Calculate_name() As String
            Get
                Return CType(Me(Me.m_Calculate_limitTable.Calculate_nameColumn),String)
            End Get
            Set
                Me(Me.m_Calculate_limitTable.Calculate_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Calculate_limit() As Integer
            Get
                Return CType(Me(Me.m_Calculate_limitTable.Calculate_limitColumn),Integer)
            End Get
            Set
                Me(Me.m_Calculate_limitTable.Calculate_limitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Special_case() As String
            Get
                Return CType(Me(Me.m_Calculate_limitTable.Special_caseColumn),String)
            End Get
            Set
                Me(Me.m_Calculate_limitTable.Special_caseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Other1() As Integer
            Get
                Return CType(Me(Me.m_Calculate_limitTable.Other1Column),Integer)
            End Get
            Set
                Me(Me.m_Calculate_limitTable.Other1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Other2() As Integer
            Get
                Return CType(Me(Me.m_Calculate_limitTable.Other2Column),Integer)
            End Get
            Set
                Me(Me.m_Calculate_limitTable.Other2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Other3() As String
            Get
                Return CType(Me(Me.m_Calculate_limitTable.Other3Column),String)
            End Get
            Set
                Me(Me.m_Calculate_limitTable.Other3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Other4() As String
            Get
                Return CType(Me(Me.m_Calculate_limitTable.Other4Column),String)
            End Get
            Set
                Me(Me.m_Calculate_limitTable.Other4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Other5() As String
            Get
                Return CType(Me(Me.m_Calculate_limitTable.Other5Column),String)
            End Get
            Set
                Me(Me.m_Calculate_limitTable.Other5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Henkou_date() As String
            Get
                Return CType(Me(Me.m_Calculate_limitTable.Henkou_dateColumn),String)
            End Get
            Set
                Me(Me.m_Calculate_limitTable.Henkou_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Haishi_date() As String
            Get
                Return CType(Me(Me.m_Calculate_limitTable.Haishi_dateColumn),String)
            End Get
            Set
                Me(Me.m_Calculate_limitTable.Haishi_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Start_date() As Date
            Get
                Return CType(Me(Me.m_Calculate_limitTable.Start_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Calculate_limitTable.Start_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property End_date() As Date
            Get
                Return CType(Me(Me.m_Calculate_limitTable.End_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Calculate_limitTable.End_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Calculate_limitTable.Create_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Calculate_limitTable.Create_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Calculate_limitTable.Create_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Calculate_limitTable.Create_user_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Calculate_limitTable.Update_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Calculate_limitTable.Update_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Calculate_limitTable.Update_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Calculate_limitTable.Update_user_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
            Get
                Return CType(CType(Me(Me.m_Calculate_limitTable.Data_stateColumn),Integer),Global.FENDAZA.Common.Enums.DataState)
            End Get
            Set
                Me(Me.m_Calculate_limitTable.Data_stateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHenkou_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Calculate_limitTable.Henkou_kbnColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMaster_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Calculate_limitTable.Master_codeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMaster_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Calculate_limitTable.Master_nameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCalculate_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Calculate_limitTable.Calculate_codeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCalculate_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Calculate_limitTable.Calculate_nameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCalculate_limitColumnNull() As Boolean
            Return Me.IsNull(Me.m_Calculate_limitTable.Calculate_limitColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSpecial_caseColumnNull() As Boolean
            Return Me.IsNull(Me.m_Calculate_limitTable.Special_caseColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOther1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Calculate_limitTable.Other1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOther2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Calculate_limitTable.Other2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOther3ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Calculate_limitTable.Other3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOther4ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Calculate_limitTable.Other4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOther5ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Calculate_limitTable.Other5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHenkou_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Calculate_limitTable.Henkou_dateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHaishi_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Calculate_limitTable.Haishi_dateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStart_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Calculate_limitTable.Start_dateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEnd_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Calculate_limitTable.End_dateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Calculate_limitTable.Create_dateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Calculate_limitTable.Create_user_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Calculate_limitTable.Update_dateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Calculate_limitTable.Update_user_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Calculate_limitTable.Data_stateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHenkou_kbnColumnNull()
            Me(Me.m_Calculate_limitTable.Henkou_kbnColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMaster_codeColumnNull()
            Me(Me.m_Calculate_limitTable.Master_codeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMaster_nameColumnNull()
            Me(Me.m_Calculate_limitTable.Master_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCalculate_codeColumnNull()
            Me(Me.m_Calculate_limitTable.Calculate_codeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCalculate_nameColumnNull()
            Me(Me.m_Calculate_limitTable.Calculate_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCalculate_limitColumnNull()
            Me(Me.m_Calculate_limitTable.Calculate_limitColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSpecial_caseColumnNull()
            Me(Me.m_Calculate_limitTable.Special_caseColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOther1ColumnNull()
            Me(Me.m_Calculate_limitTable.Other1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOther2ColumnNull()
            Me(Me.m_Calculate_limitTable.Other2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOther3ColumnNull()
            Me(Me.m_Calculate_limitTable.Other3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOther4ColumnNull()
            Me(Me.m_Calculate_limitTable.Other4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOther5ColumnNull()
            Me(Me.m_Calculate_limitTable.Other5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHenkou_dateColumnNull()
            Me(Me.m_Calculate_limitTable.Henkou_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHaishi_dateColumnNull()
            Me(Me.m_Calculate_limitTable.Haishi_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStart_dateColumnNull()
            Me(Me.m_Calculate_limitTable.Start_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEnd_dateColumnNull()
            Me(Me.m_Calculate_limitTable.End_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Calculate_limitTable.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Calculate_limitTable.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Calculate_limitTable.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Calculate_limitTable.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetData_stateColumnNull()
            Me(Me.m_Calculate_limitTable.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class Calculate_mstRow
        Inherits Global.System.Data.DataRow
        
        Private m_Calculate_mstTable As Calculate_mstTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.m_Calculate_mstTable = CType(Me.Table,Calculate_mstTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Henkou_kbn() As String
            Get
                Return CType(Me(Me.m_Calculate_mstTable.Henkou_kbnColumn),String)
            End Get
            Set
                Me(Me.m_Calculate_mstTable.Henkou_kbnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Calculate_id() As Integer
            Get
                Return CType(Me(Me.m_Calculate_mstTable.Calculate_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Calculate_mstTable.Calculate_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Low_count() As Decimal
            Get
                Return CType(Me(Me.m_Calculate_mstTable.Low_countColumn),Decimal)
            End Get
            Set
                Me(Me.m_Calculate_mstTable.Low_countColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property High_count() As Decimal
            Get
                Return CType(Me(Me.m_Calculate_mstTable.High_countColumn),Decimal)
            End Get
            Set
                Me(Me.m_Calculate_mstTable.High_countColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Houkatu_kbn() As String
            Get
                Return CType(Me(Me.m_Calculate_mstTable.Houkatu_kbnColumn),String)
            End Get
            Set
                Me(Me.m_Calculate_mstTable.Houkatu_kbnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Tensu() As Decimal
            Get
                Return CType(Me(Me.m_Calculate_mstTable.TensuColumn),Decimal)
            End Get
            Set
                Me(Me.m_Calculate_mstTable.TensuColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Start_date() As Date
            Get
                Return CType(Me(Me.m_Calculate_mstTable.Start_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Calculate_mstTable.Start_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property End_date() As Date
            Get
                Return CType(Me(Me.m_Calculate_mstTable.End_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Calculate_mstTable.End_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Calculate_mstTable.Base_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Calculate_mstTable.Base_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Calculate_mstTable.Create_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Calculate_mstTable.Create_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Calculate_mstTable.Create_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Calculate_mstTable.Create_user_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Calculate_mstTable.Update_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Calculate_mstTable.Update_dateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Calculate_mstTable.Update_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Calculate_mstTable.Update_user_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
            Get
                Return CType(CType(Me(Me.m_Calculate_mstTable.Data_stateColumn),Integer),Global.FENDAZA.Common.Enums.DataState)
            End Get
            Set
                Me(Me.m_Calculate_mstTable.Data_stateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHenkou_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Calculate_mstTable.Henkou_kbnColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCalculate_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Calculate_mstTable.Calculate_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLow_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Calculate_mstTable.Low_countColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHigh_countColumnNull() As Boolean
            Return Me.IsNull(Me.m_Calculate_mstTable.High_countColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHoukatu_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Calculate_mstTable.Houkatu_kbnColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTensuColumnNull() As Boolean
            Return Me.IsNull(Me.m_Calculate_mstTable.TensuColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStart_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Calculate_mstTable.Start_dateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEnd_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Calculate_mstTable.End_dateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Calculate_mstTable.Base_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Calculate_mstTable.Create_dateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Calculate_mstTable.Create_user_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Calculate_mstTable.Update_dateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Calculate_mstTable.Update_user_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Calculate_mstTable.Data_stateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHenkou_kbnColumnNull()
            Me(Me.m_Calculate_mstTable.Henkou_kbnColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCalculate_idColumnNull()
            Me(Me.m_Calculate_mstTable.Calculate_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLow_countColumnNull()
            Me(Me.m_Calculate_mstTable.Low_countColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHigh_countColumnNull()
            Me(Me.m_Calculate_mstTable.High_countColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHoukatu_kbnColumnNull()
            Me(Me.m_Calculate_mstTable.Houkatu_kbnColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTensuColumnNull()
            Me(Me.m_Calculate_mstTable.TensuColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStart_dateColumnNull()
            Me(Me.m_Calculate_mstTable.Start_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEnd_dateColumnNull()
            Me(Me.m_Calculate_mstTable.End_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBase_idColumnNull()
            Me(Me.m_Calculate_mstTable.Base_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Calculate_mstTable.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Calculate_mstTable.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Calculate_mstTable.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Calculate_mstTable.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetData_stateColumnNull()
            Me(Me.m_Calculate_mstTable.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
End Namespace
