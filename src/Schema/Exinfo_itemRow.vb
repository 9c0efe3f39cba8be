' Gives typed access to one row of an Exinfo_itemTable, so callers read and write its columns as
' Integer, String, Date and enum properties instead of through the untyped DataRow indexer. The
' constructor caches the owning table, and every property, IsXColumnNull check and SetXColumnNull
' call reads that cached table's column objects. The getters convert the stored object with CInt,
' CStr, CDate or an enum cast, so a cell holding DBNull makes them throw. Callers test
' IsXColumnNull before reading, and call SetXColumnNull to empty a cell, because the typed setters
' cannot store DBNull.
Imports FENDAZA.Common.Enums

Namespace Schema

''' <summary>
''' The debugger steps over every member of this class instead of stepping into it.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()>
Public Class Exinfo_itemRow
    Inherits DataRow
    ''' <summary>
    ''' Typed reference to the owning table, set once in the constructor and never reassigned. Each
    ''' accessor indexes the row by this table's DataColumn objects rather than by column name.
    ''' </summary>
    Private m_Exinfo_itemTable As Exinfo_itemTable

    ''' <summary>
    ''' Friend, so only code in this assembly can call it. The DataRowBuilder comes from the table
    ''' that is creating the row.
    ''' </summary>
    Friend Sub New(ByVal rb As DataRowBuilder)
        MyBase.New(rb)
        ' CType throws InvalidCastException if the row's table is not an Exinfo_itemTable, so this
        ' row type cannot exist without its typed table.
        m_Exinfo_itemTable = CType(Me.Table, Exinfo_itemTable)
    End Sub

    Public Property Item_id() As Integer
        Get
            ' CInt on a DBNull cell throws InvalidCastException instead of returning 0, so call
            ' IsItem_idColumnNull first when the column may be empty.
            Return CInt(Me(m_Exinfo_itemTable.Item_idColumn))
        End Get
        Set(ByVal Value As Integer)
            ' Passing Nothing to this Integer setter stores 0, not DBNull. SetItem_idColumnNull is
            ' the way to leave the cell empty.
            Me(m_Exinfo_itemTable.Item_idColumn) = Value
        End Set
    End Property
    Public Property Caption() As String
        Get
            ' CStr also throws on a DBNull cell instead of returning a string, so an unset caption
            ' must be detected with IsCaptionColumnNull.
            Return CStr(Me(m_Exinfo_itemTable.CaptionColumn))
        End Get
        Set(ByVal Value As String)
            Me(m_Exinfo_itemTable.CaptionColumn) = value
        End Set
    End Property
    Public Property Itemtype() As ItemTypeEnum
        Get
            ' The stored number is read as Integer and cast to ItemTypeEnum without checking that
            ' it is a defined member. For example, a cell holding 99 yields ItemTypeEnum value 99
            ' rather than an error.
            Return CType(CInt(Me(m_Exinfo_itemTable.ItemtypeColumn)), ItemTypeEnum)
        End Get
        Set(ByVal Value As ItemTypeEnum)
            Me(m_Exinfo_itemTable.ItemtypeColumn) = value
        End Set
    End Property
    Public Property Expire_date() As Date
        Get
            ' CDate throws on DBNull. Passing Nothing to the setter stores the default Date value,
            ' not an empty cell.
            Return CDate(Me(m_Exinfo_itemTable.Expire_dateColumn))
        End Get
        Set(ByVal Value As Date)
            Me(m_Exinfo_itemTable.Expire_dateColumn) = value
        End Set
    End Property
    Public Property Seq() As Integer
        Get
            Return CInt(Me(m_Exinfo_itemTable.SeqColumn))
        End Get
        Set(ByVal Value As Integer)
            Me(m_Exinfo_itemTable.SeqColumn) = Value
        End Set
    End Property
    Public Property Height() As Integer
        Get
            Return CInt(Me(m_Exinfo_itemTable.HeightColumn))
        End Get
        Set(ByVal Value As Integer)
            Me(m_Exinfo_itemTable.HeightColumn) = Value
        End Set
    End Property
    Public Property Base_id() As Integer
        Get
            Return CInt(Me(m_Exinfo_itemTable.Base_idColumn))
        End Get
        Set(ByVal Value As Integer)
            Me(m_Exinfo_itemTable.Base_idColumn) = Value
        End Set
    End Property

    Public Property Create_date() As Date
        Get
            Return CDate(Me(m_Exinfo_itemTable.Create_dateColumn))
        End Get
        Set(ByVal Value As Date)
            Me(m_Exinfo_itemTable.Create_dateColumn) = Value
        End Set
    End Property
    Public Property Create_user_id() As Integer
        Get
            Return CInt(Me(m_Exinfo_itemTable.Create_user_idColumn))
        End Get
        Set(ByVal Value As Integer)
            Me(m_Exinfo_itemTable.Create_user_idColumn) = Value
        End Set
    End Property
    Public Property Update_date() As Date
        Get
            Return CDate(Me(m_Exinfo_itemTable.Update_dateColumn))
        End Get
        Set(ByVal Value As Date)
            Me(m_Exinfo_itemTable.Update_dateColumn) = Value
        End Set
    End Property
    Public Property Update_user_id() As Integer
        Get
            Return CInt(Me(m_Exinfo_itemTable.Update_user_idColumn))
        End Get
        Set(ByVal Value As Integer)
            Me(m_Exinfo_itemTable.Update_user_idColumn) = Value
        End Set
    End Property

    Public Property Data_state() As DataState
        Get
            ' Same unchecked cast as Itemtype: any integer in the cell becomes a DataState value,
            ' whether or not it is a named member.
            Return CType(CInt(Me(m_Exinfo_itemTable.Data_stateColumn)), DataState)
        End Get
        Set(ByVal Value As DataState)
            Me(m_Exinfo_itemTable.Data_stateColumn) = value
        End Set
    End Property


    ''' <summary>
    ''' Each IsXColumnNull below returns True only when the cell holds DBNull. It is the guard for
    ''' the matching getter, which throws on DBNull.
    ''' </summary>
    Public Function IsItem_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Exinfo_itemTable.Item_idColumn)
    End Function
    Public Function IsCaptionColumnNull() As Boolean
        Return Me.IsNull(Me.m_Exinfo_itemTable.CaptionColumn)
    End Function

    Public Function IsItemtypeColumnNull() As Boolean
        Return Me.IsNull(Me.m_Exinfo_itemTable.ItemtypeColumn)
    End Function

    Public Function IsExpire_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Exinfo_itemTable.Expire_dateColumn)
    End Function

    Public Function IsSeqColumnNull() As Boolean
        Return Me.IsNull(Me.m_Exinfo_itemTable.SeqColumn)
    End Function

    Public Function IsHeightColumnNull() As Boolean
        Return Me.IsNull(Me.m_Exinfo_itemTable.HeightColumn)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Exinfo_itemTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Exinfo_itemTable.Create_dateColumn)
    End Function
    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Exinfo_itemTable.Create_user_idColumn)
    End Function
    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Exinfo_itemTable.Update_dateColumn)
    End Function
    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Exinfo_itemTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Exinfo_itemTable.Data_stateColumn)
    End Function

    ''' <summary>
    ''' Each SetXColumnNull below writes DBNull.Value. After the call the matching IsXColumnNull
    ''' returns True, and the getter throws until a value is assigned again.
    ''' </summary>
    Public Sub SetItem_idColumnNull()
        Me(Me.m_Exinfo_itemTable.Item_idColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetCaptionColumnNull()
        Me(Me.m_Exinfo_itemTable.CaptionColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetItemtypeColumnNull()
        Me(Me.m_Exinfo_itemTable.ItemtypeColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetExpire_dateColumnNull()
        Me(Me.m_Exinfo_itemTable.Expire_dateColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetSeqColumnNull()
        Me(Me.m_Exinfo_itemTable.SeqColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetHeightColumnNull()
        Me(Me.m_Exinfo_itemTable.HeightColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetBase_idColumnNull()
        Me(Me.m_Exinfo_itemTable.Base_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Exinfo_itemTable.Create_dateColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Exinfo_itemTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Exinfo_itemTable.Update_dateColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Exinfo_itemTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetData_stateColumnNull()
        Me(Me.m_Exinfo_itemTable.Data_stateColumn) = System.Convert.DBNull
    End Sub

End Class
End Namespace
