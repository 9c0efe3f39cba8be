' Wraps one row of a PconnectTable so each column can be read and written as a typed property
' instead of through the untyped DataRow indexer. The constructor caches the owning table once.
' Every getter, setter, IsXColumnNull check and SetXColumnNull call then reaches its column
' through that cached reference. Getters cast the stored object straight to the property type, so
' a cell holding DBNull makes the getter fail. Callers therefore test the matching IsXColumnNull
' function before reading a column that may be empty, and use SetXColumnNull to empty one.
Imports FENDAZA.Common
Namespace Schema

'''<summary>
'''Represents strongly named DataRow class.
'''</summary>
<Global.System.Diagnostics.DebuggerStepThrough()>  _
Public Class PconnectRow
    Inherits Global.System.Data.DataRow
    
    ''' <summary>
    ''' Owning table, typed as PconnectTable so its column properties can be reached. It is set once
    ''' in the constructor and read by every member below, so no accessor works until it is
    ''' assigned.
    ''' </summary>
    Private m_PconnectTable As PconnectTable
    
    ''' <summary>
    ''' Friend and built from a DataRowBuilder, so rows come from the table's own row-creation path
    ''' such as NewRow, not from outside code.
    ''' </summary>
    Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
        ' The base constructor must run first because it attaches the row to its table; only after
        ' that does Me.Table return something to cast.
        MyBase.New(rb)
        ' Throws InvalidCastException if the builder belongs to a table of any other type, so a
        ' PconnectRow only ever exists inside a PconnectTable.
        Me.m_PconnectTable = CType(Me.Table,PconnectTable)
    End Sub
    
    ''' <summary>
    ''' Like every property here, this goes through the DataRow indexer, so a write is checked
    ''' against the column's type and constraints and can change the row's RowState to Modified.
    ''' </summary>
    Public Property Pconnect_id As Integer
        Get
            ' CType unboxes the stored object. An Integer cell reads back as is, but a DBNull cell
            ' throws InvalidCastException rather than returning 0; IsPconnect_idColumnNull is the
            ' way to test first.
            Return CType(Me(Me.m_PconnectTable.Pconnect_idColumn),Integer)
        End Get
        Set
            Me(Me.m_PconnectTable.Pconnect_idColumn) = value
        End Set
    End Property
    
    ''' <summary>
    ''' Start_date and End_date are separate Date columns, and no ordering between them is checked
    ''' in this class.
    ''' </summary>
    Public Property Start_date As Date
        Get
            Return CType(Me(Me.m_PconnectTable.Start_dateColumn),Date)
        End Get
        Set
            Me(Me.m_PconnectTable.Start_dateColumn) = value
        End Set
    End Property
    
    Public Property End_date As Date
        Get
            Return CType(Me(Me.m_PconnectTable.End_dateColumn),Date)
        End Get
        Set
            Me(Me.m_PconnectTable.End_dateColumn) = value
        End Set
    End Property
    
    ''' <summary>
    ''' Point values are Decimal, so an amount such as 1.5 is stored and read back with its exact
    ''' fractional part.
    ''' </summary>
    Public Property Point_entry As Decimal
        Get
            Return CType(Me(Me.m_PconnectTable.Point_entryColumn),Decimal)
        End Get
        Set
            Me(Me.m_PconnectTable.Point_entryColumn) = value
        End Set
    End Property
    
    Public Property Point_visit As Decimal
        Get
            Return CType(Me(Me.m_PconnectTable.Point_visitColumn),Decimal)
        End Get
        Set
            Me(Me.m_PconnectTable.Point_visitColumn) = value
        End Set
    End Property
    
    ''' <summary>
    ''' Birthmonth_cnt and Point_birthmonth are independent columns; this class does not derive one
    ''' from the other.
    ''' </summary>
    Public Property Birthmonth_cnt As Integer
        Get
            Return CType(Me(Me.m_PconnectTable.Birthmonth_cntColumn),Integer)
        End Get
        Set
            Me(Me.m_PconnectTable.Birthmonth_cntColumn) = value
        End Set
    End Property
    
    Public Property Point_birthmonth As Decimal
        Get
            Return CType(Me(Me.m_PconnectTable.Point_birthmonthColumn),Decimal)
        End Get
        Set
            Me(Me.m_PconnectTable.Point_birthmonthColumn) = value
        End Set
    End Property
    
    Public Property Location_id As Integer
        Get
            Return CType(Me(Me.m_PconnectTable.Location_idColumn),Integer)
        End Get
        Set
            Me(Me.m_PconnectTable.Location_idColumn) = value
        End Set
    End Property
    
    Public Property Location_name As String
        Get
            ' On a DBNull cell this cast throws InvalidCastException rather than returning Nothing
            ' or an empty string. Test IsLocation_nameColumnNull first when the value may be
            ' missing.
            Return CType(Me(Me.m_PconnectTable.Location_nameColumn),String)
        End Get
        Set
            Me(Me.m_PconnectTable.Location_nameColumn) = value
        End Set
    End Property
    
    ''' <summary>
    ''' Setting Latitude to 35.5 stores a boxed Decimal 35.5, and the getter unboxes the same value;
    ''' Longitude below works the same way.
    ''' </summary>
    Public Property Latitude As Decimal
        Get
            Return CType(Me(Me.m_PconnectTable.LatitudeColumn),Decimal)
        End Get
        Set
            Me(Me.m_PconnectTable.LatitudeColumn) = value
        End Set
    End Property
    
    Public Property Longitude As Decimal
        Get
            Return CType(Me(Me.m_PconnectTable.LongitudeColumn),Decimal)
        End Get
        Set
            Me(Me.m_PconnectTable.LongitudeColumn) = value
        End Set
    End Property
    
    Public Property Mail_address As String
        Get
            Return CType(Me(Me.m_PconnectTable.Mail_addressColumn),String)
        End Get
        Set
            Me(Me.m_PconnectTable.Mail_addressColumn) = value
        End Set
    End Property
    
    Public Property Base_id As Integer
        Get
            Return CType(Me(Me.m_PconnectTable.Base_idColumn),Integer)
        End Get
        Set
            Me(Me.m_PconnectTable.Base_idColumn) = value
        End Set
    End Property
    
    ''' <summary>
    ''' The creation and update date and user columns are plain read/write properties; nothing here
    ''' fills them in when the row changes.
    ''' </summary>
    Public Property Create_date As Date
        Get
            Return CType(Me(Me.m_PconnectTable.Create_dateColumn),Date)
        End Get
        Set
            Me(Me.m_PconnectTable.Create_dateColumn) = value
        End Set
    End Property
    
    Public Property Create_user_id As Integer
        Get
            Return CType(Me(Me.m_PconnectTable.Create_user_idColumn),Integer)
        End Get
        Set
            Me(Me.m_PconnectTable.Create_user_idColumn) = value
        End Set
    End Property
    
    Public Property Update_date As Date
        Get
            Return CType(Me(Me.m_PconnectTable.Update_dateColumn),Date)
        End Get
        Set
            Me(Me.m_PconnectTable.Update_dateColumn) = value
        End Set
    End Property
    
    Public Property Update_user_id As Integer
        Get
            Return CType(Me(Me.m_PconnectTable.Update_user_idColumn),Integer)
        End Get
        Set
            Me(Me.m_PconnectTable.Update_user_idColumn) = value
        End Set
    End Property
    
    Public Property Data_state As Enums.DataState
        Get
            ' The setter writes the enum value through the indexer, and this getter converts the
            ' stored object back with CType, so a value written as a DataState member reads back
            ' as that member.
            Return CType(Me(Me.m_PconnectTable.Data_stateColumn),Enums.DataState)
        End Get
        Set
            Me(Me.m_PconnectTable.Data_stateColumn) = value
        End Set
    End Property
    
    ''' <summary>
    ''' Each IsXColumnNull function asks DataRow.IsNull about its cached column and returns True
    ''' only when the cell holds DBNull. Unlike the matching getter, it does not throw for an empty
    ''' cell.
    ''' </summary>
    Public Function IsPconnect_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_PconnectTable.Pconnect_idColumn)
    End Function
    
    Public Function IsStart_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_PconnectTable.Start_dateColumn)
    End Function
    
    Public Function IsEnd_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_PconnectTable.End_dateColumn)
    End Function
    
    Public Function IsPoint_entryColumnNull() As Boolean
        Return Me.IsNull(Me.m_PconnectTable.Point_entryColumn)
    End Function
    
    Public Function IsPoint_visitColumnNull() As Boolean
        Return Me.IsNull(Me.m_PconnectTable.Point_visitColumn)
    End Function
    
    Public Function IsBirthmonth_cntColumnNull() As Boolean
        Return Me.IsNull(Me.m_PconnectTable.Birthmonth_cntColumn)
    End Function
    
    Public Function IsPoint_birthmonthColumnNull() As Boolean
        Return Me.IsNull(Me.m_PconnectTable.Point_birthmonthColumn)
    End Function
    
    Public Function IsLocation_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_PconnectTable.Location_idColumn)
    End Function
    
    Public Function IsLocation_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_PconnectTable.Location_nameColumn)
    End Function
    
    Public Function IsLatitudeColumnNull() As Boolean
        Return Me.IsNull(Me.m_PconnectTable.LatitudeColumn)
    End Function
    
    Public Function IsLongitudeColumnNull() As Boolean
        Return Me.IsNull(Me.m_PconnectTable.LongitudeColumn)
    End Function
    
    Public Function IsMail_addressColumnNull() As Boolean
        Return Me.IsNull(Me.m_PconnectTable.Mail_addressColumn)
    End Function
    
    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_PconnectTable.Base_idColumn)
    End Function
    
    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_PconnectTable.Create_dateColumn)
    End Function
    
    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_PconnectTable.Create_user_idColumn)
    End Function
    
    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_PconnectTable.Update_dateColumn)
    End Function
    
    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_PconnectTable.Update_user_idColumn)
    End Function
    
    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_PconnectTable.Data_stateColumn)
    End Function
    
    ''' <summary>
    ''' Each SetXColumnNull sub writes Convert.DBNull, the same value as DBNull.Value, into its
    ''' column. For example, after SetPconnect_idColumnNull, IsPconnect_idColumnNull returns True
    ''' and reading Pconnect_id throws until a new Integer is assigned. A column that disallows
    ''' nulls can reject this write.
    ''' </summary>
    Public Sub SetPconnect_idColumnNull()
        Me(Me.m_PconnectTable.Pconnect_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetStart_dateColumnNull()
        Me(Me.m_PconnectTable.Start_dateColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetEnd_dateColumnNull()
        Me(Me.m_PconnectTable.End_dateColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetPoint_entryColumnNull()
        Me(Me.m_PconnectTable.Point_entryColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetPoint_visitColumnNull()
        Me(Me.m_PconnectTable.Point_visitColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetBirthmonth_cntColumnNull()
        Me(Me.m_PconnectTable.Birthmonth_cntColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetPoint_birthmonthColumnNull()
        Me(Me.m_PconnectTable.Point_birthmonthColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetLocation_idColumnNull()
        Me(Me.m_PconnectTable.Location_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetLocation_nameColumnNull()
        Me(Me.m_PconnectTable.Location_nameColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetLatitudeColumnNull()
        Me(Me.m_PconnectTable.LatitudeColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetLongitudeColumnNull()
        Me(Me.m_PconnectTable.LongitudeColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetMail_addressColumnNull()
        Me(Me.m_PconnectTable.Mail_addressColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetBase_idColumnNull()
        Me(Me.m_PconnectTable.Base_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_PconnectTable.Create_dateColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_PconnectTable.Create_user_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_PconnectTable.Update_dateColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_PconnectTable.Update_user_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    ''' <summary>
    ''' After clearing Data_state, its getter cannot convert the cell, so check
    ''' IsData_stateColumnNull before reading it again.
    ''' </summary>
    Public Sub SetData_stateColumnNull()
        Me(Me.m_PconnectTable.Data_stateColumn) = Global.System.Convert.DBNull
    End Sub
End Class

End Namespace
