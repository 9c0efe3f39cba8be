Option Strict Off
Option Explicit On

Imports FENDAZA.Common

Namespace Schema

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Public Class Cg_custom_detailRow
        Inherits Global.System.Data.DataRow
        
        Private m_Cg_custom_detailTable As Cg_custom_detailTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.m_Cg_custom_detailTable = CType(Me.Table,Cg_custom_detailTable)
        End Sub
        
        Public Property Custom_detail_id() As Integer
            Get
                Return CType(Me(Me.m_Cg_custom_detailTable.Custom_detail_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Cg_custom_detailTable.Custom_detail_idColumn) = value
            End Set
        End Property
        
        Public Property Custom_layout_id() As Integer
            Get
                Return CType(Me(Me.m_Cg_custom_detailTable.Custom_layout_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Cg_custom_detailTable.Custom_layout_idColumn) = value
            End Set
        End Property
        
        Public Property Detail_sheet_id() As Integer
            Get
                Return CType(Me(Me.m_Cg_custom_detailTable.Detail_sheet_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Cg_custom_detailTable.Detail_sheet_idColumn) = value
            End Set
        End Property
        
        Public Property Seq() As Integer
            Get
                Return CType(Me(Me.m_Cg_custom_detailTable.SeqColumn),Integer)
            End Get
            Set
                Me(Me.m_Cg_custom_detailTable.SeqColumn) = value
            End Set
        End Property
        
        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Cg_custom_detailTable.Base_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Cg_custom_detailTable.Base_idColumn) = value
            End Set
        End Property
        
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Cg_custom_detailTable.Create_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Cg_custom_detailTable.Create_dateColumn) = value
            End Set
        End Property
        
        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Cg_custom_detailTable.Create_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Cg_custom_detailTable.Create_user_idColumn) = value
            End Set
        End Property
        
        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Cg_custom_detailTable.Update_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Cg_custom_detailTable.Update_dateColumn) = value
            End Set
        End Property
        
        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Cg_custom_detailTable.Update_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Cg_custom_detailTable.Update_user_idColumn) = value
            End Set
        End Property
        
        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                Return CType(Me(Me.m_Cg_custom_detailTable.Data_stateColumn),FENDAZA.Common.Enums.DataState)
            End Get
            Set
                Me(Me.m_Cg_custom_detailTable.Data_stateColumn) = value
            End Set
        End Property
        
        Public Function IsCustom_detail_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_custom_detailTable.Custom_detail_idColumn)
        End Function
        
        Public Function IsCustom_layout_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_custom_detailTable.Custom_layout_idColumn)
        End Function
        
        Public Function IsDetail_sheet_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_custom_detailTable.Detail_sheet_idColumn)
        End Function
        
        Public Function IsSeqColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_custom_detailTable.SeqColumn)
        End Function
        
        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_custom_detailTable.Base_idColumn)
        End Function
        
        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_custom_detailTable.Create_dateColumn)
        End Function
        
        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_custom_detailTable.Create_user_idColumn)
        End Function
        
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_custom_detailTable.Update_dateColumn)
        End Function
        
        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_custom_detailTable.Update_user_idColumn)
        End Function
        
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_custom_detailTable.Data_stateColumn)
        End Function
        
        Public Sub SetCustom_detail_idColumnNull()
            Me(Me.m_Cg_custom_detailTable.Custom_detail_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCustom_layout_idColumnNull()
            Me(Me.m_Cg_custom_detailTable.Custom_layout_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetDetail_sheet_idColumnNull()
            Me(Me.m_Cg_custom_detailTable.Detail_sheet_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetSeqColumnNull()
            Me(Me.m_Cg_custom_detailTable.SeqColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetBase_idColumnNull()
            Me(Me.m_Cg_custom_detailTable.Base_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Cg_custom_detailTable.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Cg_custom_detailTable.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Cg_custom_detailTable.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Cg_custom_detailTable.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetData_stateColumnNull()
            Me(Me.m_Cg_custom_detailTable.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Public Class Cg_custom_layoutRow
        Inherits Global.System.Data.DataRow
        
        Private m_Cg_custom_layoutTable As Cg_custom_layoutTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.m_Cg_custom_layoutTable = CType(Me.Table,Cg_custom_layoutTable)
        End Sub
        
        Public Property Custom_layout_id() As Integer
            Get
                Return CType(Me(Me.m_Cg_custom_layoutTable.Custom_layout_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Cg_custom_layoutTable.Custom_layout_idColumn) = value
            End Set
        End Property
        
        Public Property Custom_layout_name() As String
            Get
                Return CType(Me(Me.m_Cg_custom_layoutTable.Custom_layout_nameColumn),String)
            End Get
            Set
                Me(Me.m_Cg_custom_layoutTable.Custom_layout_nameColumn) = value
            End Set
        End Property
        
        Public Property Basis_sheet_id() As Integer
            Get
                Return CType(Me(Me.m_Cg_custom_layoutTable.Basis_sheet_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Cg_custom_layoutTable.Basis_sheet_idColumn) = value
            End Set
        End Property
        
        Public Property Seq() As Integer
            Get
                Return CType(Me(Me.m_Cg_custom_layoutTable.SeqColumn),Integer)
            End Get
            Set
                Me(Me.m_Cg_custom_layoutTable.SeqColumn) = value
            End Set
        End Property
        
        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Cg_custom_layoutTable.Base_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Cg_custom_layoutTable.Base_idColumn) = value
            End Set
        End Property
        
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Cg_custom_layoutTable.Create_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Cg_custom_layoutTable.Create_dateColumn) = value
            End Set
        End Property
        
        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Cg_custom_layoutTable.Create_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Cg_custom_layoutTable.Create_user_idColumn) = value
            End Set
        End Property
        
        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Cg_custom_layoutTable.Update_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Cg_custom_layoutTable.Update_dateColumn) = value
            End Set
        End Property
        
        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Cg_custom_layoutTable.Update_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Cg_custom_layoutTable.Update_user_idColumn) = value
            End Set
        End Property
        
        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                Return CType(Me(Me.m_Cg_custom_layoutTable.Data_stateColumn),FENDAZA.Common.Enums.DataState)
            End Get
            Set
                Me(Me.m_Cg_custom_layoutTable.Data_stateColumn) = value
            End Set
        End Property
        
        Public Function IsCustom_layout_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_custom_layoutTable.Custom_layout_idColumn)
        End Function
        
        Public Function IsCustom_layout_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_custom_layoutTable.Custom_layout_nameColumn)
        End Function
        
        Public Function IsBasis_sheet_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_custom_layoutTable.Basis_sheet_idColumn)
        End Function
        
        Public Function IsSeqColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_custom_layoutTable.SeqColumn)
        End Function
        
        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_custom_layoutTable.Base_idColumn)
        End Function
        
        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_custom_layoutTable.Create_dateColumn)
        End Function
        
        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_custom_layoutTable.Create_user_idColumn)
        End Function
        
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_custom_layoutTable.Update_dateColumn)
        End Function
        
        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_custom_layoutTable.Update_user_idColumn)
        End Function
        
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_custom_layoutTable.Data_stateColumn)
        End Function
        
        Public Sub SetCustom_layout_idColumnNull()
            Me(Me.m_Cg_custom_layoutTable.Custom_layout_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCustom_layout_nameColumnNull()
            Me(Me.m_Cg_custom_layoutTable.Custom_layout_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetBasis_sheet_idColumnNull()
            Me(Me.m_Cg_custom_layoutTable.Basis_sheet_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetSeqColumnNull()
            Me(Me.m_Cg_custom_layoutTable.SeqColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetBase_idColumnNull()
            Me(Me.m_Cg_custom_layoutTable.Base_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Cg_custom_layoutTable.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Cg_custom_layoutTable.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Cg_custom_layoutTable.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Cg_custom_layoutTable.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetData_stateColumnNull()
            Me(Me.m_Cg_custom_layoutTable.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Public Class Cg_layoutRow
        Inherits Global.System.Data.DataRow
        
        Private m_Cg_layoutTable As Cg_layoutTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.m_Cg_layoutTable = CType(Me.Table,Cg_layoutTable)
        End Sub
        
        Public Property Layout_id() As Integer
            Get
                Return CType(Me(Me.m_Cg_layoutTable.Layout_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Cg_layoutTable.Layout_idColumn) = value
            End Set
        End Property
        
        Public Property Layout_name() As String
            Get
                Return CType(Me(Me.m_Cg_layoutTable.Layout_nameColumn),String)
            End Get
            Set
                Me(Me.m_Cg_layoutTable.Layout_nameColumn) = value
            End Set
        End Property
        
        Public Property Seq() As Integer
            Get
                Return CType(Me(Me.m_Cg_layoutTable.SeqColumn),Integer)
            End Get
            Set
                Me(Me.m_Cg_layoutTable.SeqColumn) = value
            End Set
        End Property
        
        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Cg_layoutTable.Base_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Cg_layoutTable.Base_idColumn) = value
            End Set
        End Property
        
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Cg_layoutTable.Create_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Cg_layoutTable.Create_dateColumn) = value
            End Set
        End Property
        
        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Cg_layoutTable.Create_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Cg_layoutTable.Create_user_idColumn) = value
            End Set
        End Property
        
        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Cg_layoutTable.Update_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Cg_layoutTable.Update_dateColumn) = value
            End Set
        End Property
        
        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Cg_layoutTable.Update_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Cg_layoutTable.Update_user_idColumn) = value
            End Set
        End Property
        
        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                Return CType(Me(Me.m_Cg_layoutTable.Data_stateColumn),FENDAZA.Common.Enums.DataState)
            End Get
            Set
                Me(Me.m_Cg_layoutTable.Data_stateColumn) = value
            End Set
        End Property
        
        Public Function IsLayout_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_layoutTable.Layout_idColumn)
        End Function
        
        Public Function IsLayout_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_layoutTable.Layout_nameColumn)
        End Function
        
        Public Function IsSeqColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_layoutTable.SeqColumn)
        End Function
        
        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_layoutTable.Base_idColumn)
        End Function
        
        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_layoutTable.Create_dateColumn)
        End Function
        
        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_layoutTable.Create_user_idColumn)
        End Function
        
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_layoutTable.Update_dateColumn)
        End Function
        
        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_layoutTable.Update_user_idColumn)
        End Function
        
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_layoutTable.Data_stateColumn)
        End Function
        
        Public Sub SetLayout_idColumnNull()
            Me(Me.m_Cg_layoutTable.Layout_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetLayout_nameColumnNull()
            Me(Me.m_Cg_layoutTable.Layout_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetSeqColumnNull()
            Me(Me.m_Cg_layoutTable.SeqColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetBase_idColumnNull()
            Me(Me.m_Cg_layoutTable.Base_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Cg_layoutTable.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Cg_layoutTable.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Cg_layoutTable.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Cg_layoutTable.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetData_stateColumnNull()
            Me(Me.m_Cg_layoutTable.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Public Class Cg_optionRow
        Inherits Global.System.Data.DataRow
        
        Private m_Cg_optionTable As Cg_optionTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.m_Cg_optionTable = CType(Me.Table,Cg_optionTable)
        End Sub
        
        Public Property Option_id() As Integer
            Get
                Return CType(Me(Me.m_Cg_optionTable.Option_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Cg_optionTable.Option_idColumn) = value
            End Set
        End Property
        
        Public Property Option_name() As String
            Get
                Return CType(Me(Me.m_Cg_optionTable.Option_nameColumn),String)
            End Get
            Set
                Me(Me.m_Cg_optionTable.Option_nameColumn) = value
            End Set
        End Property
        
        Public Property Seq() As Integer
            Get
                Return CType(Me(Me.m_Cg_optionTable.SeqColumn),Integer)
            End Get
            Set
                Me(Me.m_Cg_optionTable.SeqColumn) = value
            End Set
        End Property
        
        Public Property Column_id() As Integer
            Get
                Return CType(Me(Me.m_Cg_optionTable.Column_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Cg_optionTable.Column_idColumn) = value
            End Set
        End Property
        
        Public Property Layout_id() As Integer
            Get
                Return CType(Me(Me.m_Cg_optionTable.Layout_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Cg_optionTable.Layout_idColumn) = value
            End Set
        End Property
        
        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Cg_optionTable.Base_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Cg_optionTable.Base_idColumn) = value
            End Set
        End Property
        
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Cg_optionTable.Create_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Cg_optionTable.Create_dateColumn) = value
            End Set
        End Property
        
        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Cg_optionTable.Create_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Cg_optionTable.Create_user_idColumn) = value
            End Set
        End Property
        
        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Cg_optionTable.Update_dateColumn),Date)
            End Get
            Set
                Me(Me.m_Cg_optionTable.Update_dateColumn) = value
            End Set
        End Property
        
        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Cg_optionTable.Update_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_Cg_optionTable.Update_user_idColumn) = value
            End Set
        End Property
        
        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                Return CType(Me(Me.m_Cg_optionTable.Data_stateColumn),FENDAZA.Common.Enums.DataState)
            End Get
            Set
                Me(Me.m_Cg_optionTable.Data_stateColumn) = value
            End Set
        End Property
        
        Public Function IsOption_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_optionTable.Option_idColumn)
        End Function
        
        Public Function IsOption_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_optionTable.Option_nameColumn)
        End Function
        
        Public Function IsSeqColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_optionTable.SeqColumn)
        End Function
        
        Public Function IsColumn_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_optionTable.Column_idColumn)
        End Function
        
        Public Function IsLayout_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_optionTable.Layout_idColumn)
        End Function
        
        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_optionTable.Base_idColumn)
        End Function
        
        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_optionTable.Create_dateColumn)
        End Function
        
        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_optionTable.Create_user_idColumn)
        End Function
        
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_optionTable.Update_dateColumn)
        End Function
        
        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_optionTable.Update_user_idColumn)
        End Function
        
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Cg_optionTable.Data_stateColumn)
        End Function
        
        Public Sub SetOption_idColumnNull()
            Me(Me.m_Cg_optionTable.Option_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetOption_nameColumnNull()
            Me(Me.m_Cg_optionTable.Option_nameColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetSeqColumnNull()
            Me(Me.m_Cg_optionTable.SeqColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetColumn_idColumnNull()
            Me(Me.m_Cg_optionTable.Column_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetLayout_idColumnNull()
            Me(Me.m_Cg_optionTable.Layout_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetBase_idColumnNull()
            Me(Me.m_Cg_optionTable.Base_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Cg_optionTable.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Cg_optionTable.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Cg_optionTable.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Cg_optionTable.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetData_stateColumnNull()
            Me(Me.m_Cg_optionTable.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
End Namespace
