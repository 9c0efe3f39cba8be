Namespace Schema

    <Global.System.Diagnostics.DebuggerStepThrough()>
    Public Class GpcodeRow
        Inherits Global.System.Data.DataRow

        Private m_GpcodeTable As GpcodeTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.m_GpcodeTable = CType(Me.Table, GpcodeTable)
        End Sub

        Public Property Gpcode_id() As Integer
            Get
                Return CInt(Me(Me.m_GpcodeTable.Gpcode_idColumn))
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_GpcodeTable.Gpcode_idColumn) = value
            End Set
        End Property

        Public Property Gpcode_name() As String
            Get
                Return CStr(Me(Me.m_GpcodeTable.Gpcode_nameColumn))
            End Get
            Set(ByVal value As String)
                Me(Me.m_GpcodeTable.Gpcode_nameColumn) = value
            End Set
        End Property

        Public Property Category_id() As Global.FENDAZA.Common.Enums.GPCodeCategory
            Get
                Return CType(CInt(Me(Me.m_GpcodeTable.Category_idColumn)), Global.FENDAZA.Common.Enums.GPCodeCategory)
            End Get
            Set(ByVal value As Global.FENDAZA.Common.Enums.GPCodeCategory)
                Me(Me.m_GpcodeTable.Category_idColumn) = value
            End Set
        End Property

        Public Property Ex_item1() As String
            Get
                Return CStr(Me(Me.m_GpcodeTable.Ex_item1Column))
            End Get
            Set(ByVal value As String)
                Me(Me.m_GpcodeTable.Ex_item1Column) = value
            End Set
        End Property

        Public Property Ex_item2() As String
            Get
                Return CStr(Me(Me.m_GpcodeTable.Ex_item2Column))
            End Get
            Set(ByVal value As String)
                Me(Me.m_GpcodeTable.Ex_item2Column) = value
            End Set
        End Property

        Public Property Ex_item3() As String
            Get
                Return CStr(Me(Me.m_GpcodeTable.Ex_item3Column))
            End Get
            Set(ByVal value As String)
                Me(Me.m_GpcodeTable.Ex_item3Column) = value
            End Set
        End Property

        Public Property Seq() As Integer
            Get
                Return CInt(Me(Me.m_GpcodeTable.SeqColumn))
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_GpcodeTable.SeqColumn) = value
            End Set
        End Property

        Public Property Expire_date() As Date
            Get
                Return CDate(Me(Me.m_GpcodeTable.Expire_dateColumn))
            End Get
            Set(ByVal value As Date)
                Me(Me.m_GpcodeTable.Expire_dateColumn) = value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return CInt(Me(Me.m_GpcodeTable.Base_idColumn))
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_GpcodeTable.Base_idColumn) = value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return CDate(Me(Me.m_GpcodeTable.Create_dateColumn))
            End Get
            Set(ByVal value As Date)
                Me(Me.m_GpcodeTable.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CInt(Me(Me.m_GpcodeTable.Create_user_idColumn))
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_GpcodeTable.Create_user_idColumn) = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CDate(Me(Me.m_GpcodeTable.Update_dateColumn))
            End Get
            Set(ByVal value As Date)
                Me(Me.m_GpcodeTable.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CInt(Me(Me.m_GpcodeTable.Update_user_idColumn))
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_GpcodeTable.Update_user_idColumn) = value
            End Set
        End Property

        Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
            Get
                Return CType(CInt(Me(Me.m_GpcodeTable.Data_stateColumn)), Global.FENDAZA.Common.Enums.DataState)
            End Get
            Set(ByVal value As Global.FENDAZA.Common.Enums.DataState)
                Me(Me.m_GpcodeTable.Data_stateColumn) = value
            End Set
        End Property

        Public Function IsGpcode_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_GpcodeTable.Gpcode_idColumn)
        End Function

        Public Function IsGpcode_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_GpcodeTable.Gpcode_nameColumn)
        End Function

        Public Function IsCategory_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_GpcodeTable.Category_idColumn)
        End Function

        Public Function IsEx_item1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_GpcodeTable.Ex_item1Column)
        End Function

        Public Function IsEx_item2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_GpcodeTable.Ex_item2Column)
        End Function

        Public Function IsEx_item3ColumnNull() As Boolean
            Return Me.IsNull(Me.m_GpcodeTable.Ex_item3Column)
        End Function

        Public Function IsSeqColumnNull() As Boolean
            Return Me.IsNull(Me.m_GpcodeTable.SeqColumn)
        End Function

        Public Function IsExpire_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_GpcodeTable.Expire_dateColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_GpcodeTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_GpcodeTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_GpcodeTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_GpcodeTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_GpcodeTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_GpcodeTable.Data_stateColumn)
        End Function

        Public Sub SetGpcode_idColumnNull()
            Me(Me.m_GpcodeTable.Gpcode_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetGpcode_nameColumnNull()
            Me(Me.m_GpcodeTable.Gpcode_nameColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCategory_idColumnNull()
            Me(Me.m_GpcodeTable.Category_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetEx_item1ColumnNull()
            Me(Me.m_GpcodeTable.Ex_item1Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetEx_item2ColumnNull()
            Me(Me.m_GpcodeTable.Ex_item2Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetEx_item3ColumnNull()
            Me(Me.m_GpcodeTable.Ex_item3Column) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetSeqColumnNull()
            Me(Me.m_GpcodeTable.SeqColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetExpire_dateColumnNull()
            Me(Me.m_GpcodeTable.Expire_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_GpcodeTable.Base_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_GpcodeTable.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_GpcodeTable.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_GpcodeTable.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_GpcodeTable.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub

        Public Sub SetData_stateColumnNull()
            Me(Me.m_GpcodeTable.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

End Namespace
