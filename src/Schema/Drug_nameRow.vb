' Wraps one Drug_nameTable row in typed properties for a drug entry: string codes and names, a
' Decimal Low_amount, an Integer Kasan_kb, Start_date and End_date, audit fields and a DataState.
' The constructor keeps the owning typed table, and each property and null helper addresses its
' value through that table's column objects. Getters cast without any null test, so a DBNull field
' must be checked with its IsXxxColumnNull function before reading, while SetXxxColumnNull puts
' DBNull back.
Option Strict On
Option Explicit On

Namespace Schema
''' <summary>
''' Typed row over Drug_nameTable. This file does not import FENDAZA.Common, so Data_state names
''' the enum with its full namespace.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Drug_nameRow
    Inherits System.Data.DataRow

    ''' <summary>
    ''' Typed handle on the owning table, set once in the constructor; accessors read column objects
    ''' from it instead of looking columns up by name.
    ''' </summary>
    Private m_Drug_nameTable As Drug_nameTable

    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        ' CType throws InvalidCastException unless the row's table is a Drug_nameTable, so a row
        ' built for any other table fails here rather than at first access.
        Me.m_Drug_nameTable = CType(Me.Table, Drug_nameTable)
    End Sub
    Public Property Zaikei() As String
        Get
            ' Zaikei, like every string property here, throws on DBNull instead of returning
            ' Nothing; check IsZaikeiColumnNull before reading.
            Return CType(Me(Me.m_Drug_nameTable.ZaikeiColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Drug_nameTable.ZaikeiColumn) = value
        End Set
    End Property
    '医薬品コード
    Public Property Drug_name_code() As String
        Get
            Return CType(Me(Me.m_Drug_nameTable.Drug_name_codeColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Drug_nameTable.Drug_name_codeColumn) = value
        End Set
    End Property
    '医薬品名
    Public Property Drug_name_name() As String
        Get
            Return CType(Me(Me.m_Drug_nameTable.Drug_name_nameColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Drug_nameTable.Drug_name_nameColumn) = value
        End Set
    End Property
    '成分名
    Public Property Ingredient_name() As String
        Get
            Return CType(Me(Me.m_Drug_nameTable.Ingredient_nameColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Drug_nameTable.Ingredient_nameColumn) = value
        End Set
    End Property
    '規格名
    Public Property Kikaku_name() As String
        Get
            Return CType(Me(Me.m_Drug_nameTable.Kikaku_nameColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Drug_nameTable.Kikaku_nameColumn) = value
        End Set
    End Property
    '最低量
    Public Property Low_amount() As Decimal
        Get
            ' A DBNull amount throws here rather than reading as zero, so a missing minimum and a
            ' minimum of zero can only be told apart with IsLow_amountColumnNull.
            Return CType(Me(Me.m_Drug_nameTable.Low_amountColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_Drug_nameTable.Low_amountColumn) = value
        End Set
    End Property
    '備考
    Public Property Remark() As String
        Get
            Return CType(Me(Me.m_Drug_nameTable.RemarkColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Drug_nameTable.RemarkColumn) = value
        End Set
    End Property
    '加算区分
    Public Property Kasan_kb() As Integer
        Get
            ' Kasan_kb is read as a plain Integer with no check on its range; DBNull throws, so
            ' use IsKasan_kbColumnNull first.
            Return CType(Me(Me.m_Drug_nameTable.Kasan_kbColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Drug_nameTable.Kasan_kbColumn) = value
        End Set
    End Property
    '例外コード
    Public Property Reigai_code() As String
        Get
            Return CType(Me(Me.m_Drug_nameTable.Reigai_codeColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Drug_nameTable.Reigai_codeColumn) = value
        End Set
    End Property
    '開始日
    Public Property Start_date() As Date
        Get
            ' Start_date and End_date are stored independently, with no comparison between them in
            ' either setter; a DBNull in either throws on read, so check IsStart_dateColumnNull
            ' and IsEnd_dateColumnNull first.
            Return CType(Me(Me.m_Drug_nameTable.Start_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Drug_nameTable.Start_dateColumn) = value
        End Set
    End Property
    '終了日
    Public Property End_date() As Date
        Get
            Return CType(Me(Me.m_Drug_nameTable.End_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Drug_nameTable.End_dateColumn) = value
        End Set
    End Property
    '作成日
    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.m_Drug_nameTable.Create_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Drug_nameTable.Create_dateColumn) = value
        End Set
    End Property
    '作成者ＩＤ
    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_Drug_nameTable.Create_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Drug_nameTable.Create_user_idColumn) = value
        End Set
    End Property
    '更新日
    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_Drug_nameTable.Update_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Drug_nameTable.Update_dateColumn) = value
        End Set
    End Property
    '更新者ＩＤ
    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_Drug_nameTable.Update_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Drug_nameTable.Update_user_idColumn) = value
        End Set
    End Property
    '状態
    Public Property Data_state() As FENDAZA.Common.Enums.DataState
        Get
            ' Data_state is cast from the stored object to the DataState enum without checking the
            ' enum's defined members, so an unlisted number reads back as an undefined DataState;
            ' DBNull throws as with the other fields.
            Return CType(Me(Me.m_Drug_nameTable.Data_stateColumn), FENDAZA.Common.Enums.DataState)
        End Get
        Set(ByVal value As FENDAZA.Common.Enums.DataState)
            ' Assigning raises the row's column change events and marks an attached unchanged row
            ' Modified, as every setter in this class does.
            Me(Me.m_Drug_nameTable.Data_stateColumn) = value
        End Set
    End Property

    ''' <summary>
    ''' Each IsXxxColumnNull function passes the same column object its property uses to
    ''' DataRow.IsNull, so each pair always agrees on which column is inspected.
    ''' </summary>
    Public Function IsZaikeiColumnNull() As Boolean
        Return Me.IsNull(Me.m_Drug_nameTable.ZaikeiColumn)
    End Function

    Public Function IsDrug_name_codeColumnNull() As Boolean
        Return Me.IsNull(Me.m_Drug_nameTable.Drug_name_codeColumn)
    End Function

    Public Function IsDrug_name_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Drug_nameTable.Drug_name_nameColumn)
    End Function

    Public Function IsIngredient_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Drug_nameTable.Ingredient_nameColumn)
    End Function

    Public Function IsKikaku_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Drug_nameTable.Kikaku_nameColumn)
    End Function

    ''' <summary>
    ''' True means Low_amount would throw on read; a stored zero returns False here.
    ''' </summary>
    Public Function IsLow_amountColumnNull() As Boolean
        Return Me.IsNull(Me.m_Drug_nameTable.Low_amountColumn)
    End Function

    Public Function IsRemarkColumnNull() As Boolean
        Return Me.IsNull(Me.m_Drug_nameTable.RemarkColumn)
    End Function

    Public Function IsKasan_kbColumnNull() As Boolean
        Return Me.IsNull(Me.m_Drug_nameTable.Kasan_kbColumn)
    End Function

    Public Function IsReigai_codeColumnNull() As Boolean
        Return Me.IsNull(Me.m_Drug_nameTable.Reigai_codeColumn)
    End Function

    Public Function IsStart_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Drug_nameTable.Start_dateColumn)
    End Function

    Public Function IsEnd_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Drug_nameTable.End_dateColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Drug_nameTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Drug_nameTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Drug_nameTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Drug_nameTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Drug_nameTable.Data_stateColumn)
    End Function

    ''' <summary>
    ''' Each SetXxxColumnNull stores System.Convert.DBNull, the value IsNull detects, so the
    ''' matching IsXxxColumnNull turns True and the getter starts throwing; if the column disallows
    ''' nulls, the assignment throws instead.
    ''' </summary>
    Public Sub SetZaikeiColumnNull()
        Me(Me.m_Drug_nameTable.ZaikeiColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetDrug_name_codeColumnNull()
        Me(Me.m_Drug_nameTable.Drug_name_codeColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetDrug_name_nameColumnNull()
        Me(Me.m_Drug_nameTable.Drug_name_nameColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetIngredient_nameColumnNull()
        Me(Me.m_Drug_nameTable.Ingredient_nameColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetKikaku_nameColumnNull()
        Me(Me.m_Drug_nameTable.Kikaku_nameColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Clearing the amount this way is distinct from setting it to zero, which the Decimal setter
    ''' would store as a value.
    ''' </summary>
    Public Sub SetLow_amountColumnNull()
        Me(Me.m_Drug_nameTable.Low_amountColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetRemarkColumnNull()
        Me(Me.m_Drug_nameTable.RemarkColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetKasan_kbColumnNull()
        Me(Me.m_Drug_nameTable.Kasan_kbColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetReigai_codeColumnNull()
        Me(Me.m_Drug_nameTable.Reigai_codeColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetStart_dateColumnNull()
        Me(Me.m_Drug_nameTable.Start_dateColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Clears End_date alone; Start_date keeps whatever it held.
    ''' </summary>
    Public Sub SetEnd_dateColumnNull()
        Me(Me.m_Drug_nameTable.End_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Drug_nameTable.Create_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Drug_nameTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Drug_nameTable.Update_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Drug_nameTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetData_stateColumnNull()
        ' After this, reading Data_state throws until a DataState is assigned again.
        Me(Me.m_Drug_nameTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class
End Namespace
