' Wraps a row of the list table in typed properties for its identifier, file name, start and
' import dates, audit fields and a DataState value. The constructor stores the owning table cast
' to Mhlw_listTable, and each accessor reaches its column through that table. Getters convert the
' raw object with CInt, CStr, CDate or CType and fail on DBNull. For that reason each column has
' an Is...ColumnNull test to call before reading and a Set...ColumnNull method to clear it.
Imports FENDAZA.Common.Enums

Namespace Schema

''' <summary>
''' The debugger steps over these members, so breakpoints are needed inside them to stop here.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Mhlw_listRow
    Inherits System.Data.DataRow

    ''' <summary>
    ''' Holds the typed table so each accessor can reach its column objects without a cast per call.
    ''' </summary>
    Private m_Mhlw_listTable As Mhlw_listTable

    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        ' Throws InvalidCastException when the row's table is not a Mhlw_listTable.
        m_Mhlw_listTable = CType(Me.Table, Mhlw_listTable)
    End Sub

#Region "項目定義"
    ''' <summary>
    ''' Here the label argument repeats the column name, unlike the other columns, which carry
    ''' Japanese labels.
    ''' </summary>
    <ColumnNameAttribute(Mhlw_listTable.TABLE_NAME, "mhlw_list_id", "mhlw_list_id")> _
    Public Property Mhlw_list_id() As Integer
        Get
            Return CInt(Me(m_Mhlw_listTable.Mhlw_list_idColumn))
        End Get
        Set(ByVal value As Integer)
            Me(m_Mhlw_listTable.Mhlw_list_idColumn) = value
        End Set
    End Property

    <ColumnNameAttribute(Mhlw_listTable.TABLE_NAME, "file_name", "国試マスタファイル名")> _
    Public Property File_name() As String
        Get
            ' CStr of DBNull raises InvalidCastException rather than returning Nothing; test
            ' IsFile_nameColumnNull when the file name may be absent.
            Return CStr(Me(m_Mhlw_listTable.File_nameColumn))
        End Get
        Set(ByVal value As String)
            Me(m_Mhlw_listTable.File_nameColumn) = value
        End Set
    End Property

    <ColumnNameAttribute(Mhlw_listTable.TABLE_NAME, "start_date", "月")> _
    Public Property Start_date() As Date
        Get
            ' Returns the stored Date as is. If only a month is meant, nothing here truncates the
            ' day or time, so the setter's caller must pass a normalized value.
            Return CDate(Me(m_Mhlw_listTable.Start_dateColumn))
        End Get
        Set(ByVal value As Date)
            Me(m_Mhlw_listTable.Start_dateColumn) = value
        End Set
    End Property

    <ColumnNameAttribute(Mhlw_listTable.TABLE_NAME, "import_date", "取込日")> _
    Public Property Import_date() As Date
        Get
            ' Import_date and Create_date are separate columns. Setting one never updates the
            ' other.
            Return CDate(Me(m_Mhlw_listTable.Import_dateColumn))
        End Get
        Set(ByVal value As Date)
            Me(m_Mhlw_listTable.Import_dateColumn) = value
        End Set
    End Property

    <ColumnNameAttribute(Mhlw_listTable.TABLE_NAME, "create_date", "作成日")> _
    Public Property Create_date() As Date
        Get
            Return CDate(Me(m_Mhlw_listTable.Create_dateColumn))
        End Get
        Set(ByVal value As Date)
            Me(m_Mhlw_listTable.Create_dateColumn) = value
        End Set
    End Property

    <ColumnNameAttribute(Mhlw_listTable.TABLE_NAME, "create_user_id", "作成者ID")> _
    Public Property Create_user_id() As Integer
        Get
            Return CInt(Me(m_Mhlw_listTable.Create_user_idColumn))
        End Get
        Set(ByVal value As Integer)
            Me(m_Mhlw_listTable.Create_user_idColumn) = value
        End Set
    End Property

    <ColumnNameAttribute(Mhlw_listTable.TABLE_NAME, "update_date", "更新日")> _
    Public Property Update_date() As Date
        Get
            Return CDate(Me(m_Mhlw_listTable.Update_dateColumn))
        End Get
        Set(ByVal value As Date)
            Me(m_Mhlw_listTable.Update_dateColumn) = value
        End Set
    End Property

    <ColumnNameAttribute(Mhlw_listTable.TABLE_NAME, "update_user_id", "更新者ID")> _
    Public Property Update_user_id() As Integer
        Get
            Return CInt(Me(m_Mhlw_listTable.Update_user_idColumn))
        End Get
        Set(ByVal value As Integer)
            Me(m_Mhlw_listTable.Update_user_idColumn) = value
        End Set
    End Property

    <ColumnNameAttribute(Mhlw_listTable.TABLE_NAME, "data_state", "論理削除")> _
    Public Property Data_state() As DataState
        Get
            ' A stored integer with no matching DataState member still converts. For example, 99
            ' yields a DataState whose value is 99.
            Return CType(Me(m_Mhlw_listTable.Data_stateColumn), DataState)
        End Get
        Set(ByVal value As DataState)
            Me(m_Mhlw_listTable.Data_stateColumn) = value
        End Set
    End Property
#End Region

#Region "NULLチェックメソッド"
    ''' <summary>
    ''' Reads the null state directly from the base row, so it works even when the typed getter
    ''' would throw.
    ''' </summary>
    Public Function IsMhlw_list_idColumnNull() As Boolean
        Return MyBase.IsNull(Me.m_Mhlw_listTable.Mhlw_list_idColumn)
    End Function
    Public Function IsFile_nameColumnNull() As Boolean
        Return MyBase.IsNull(Me.m_Mhlw_listTable.File_nameColumn)
    End Function
    Public Function IsStart_dateColumnNull() As Boolean
        Return MyBase.IsNull(Me.m_Mhlw_listTable.Start_dateColumn)
    End Function
    Public Function IsImport_dateColumnNull() As Boolean
        Return MyBase.IsNull(Me.m_Mhlw_listTable.Import_dateColumn)
    End Function
    Public Function IsCreate_dateColumnNull() As Boolean
        Return MyBase.IsNull(Me.m_Mhlw_listTable.Create_dateColumn)
    End Function
    Public Function IsCreate_user_idColumnNull() As Boolean
        Return MyBase.IsNull(Me.m_Mhlw_listTable.Create_user_idColumn)
    End Function
    Public Function IsUpdate_dateColumnNull() As Boolean
        Return MyBase.IsNull(Me.m_Mhlw_listTable.Update_dateColumn)
    End Function
    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return MyBase.IsNull(Me.m_Mhlw_listTable.Update_user_idColumn)
    End Function
    Public Function IsData_stateColumnNull() As Boolean
        Return MyBase.IsNull(Me.m_Mhlw_listTable.Data_stateColumn)
    End Function
#End Region

#Region "NULL設定メソッド"
    ''' <summary>
    ''' Clearing the id stores DBNull. A key or non-null constraint on the table, if present,
    ''' rejects the write.
    ''' </summary>
    Public Sub SetMhlw_list_idColumnNull()
        Me(m_Mhlw_listTable.Mhlw_list_idColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetFile_nameColumnNull()
        Me(m_Mhlw_listTable.File_nameColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetStart_dateColumnNull()
        Me(m_Mhlw_listTable.Start_dateColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetImport_dateColumnNull()
        Me(m_Mhlw_listTable.Import_dateColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetCreate_dateColumnNull()
        Me(m_Mhlw_listTable.Create_dateColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetCreate_user_idColumnNull()
        Me(m_Mhlw_listTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetUpdate_dateColumnNull()
        Me(m_Mhlw_listTable.Update_dateColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetUpdate_user_idColumnNull()
        Me(m_Mhlw_listTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetData_stateColumnNull()
        ' Each typed setter takes a non-nullable argument, so this method is the only way to clear
        ' the state column.
        Me(m_Mhlw_listTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
#End Region
End Class
End Namespace
