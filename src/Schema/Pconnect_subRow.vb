' Gives typed access to one row of a Pconnect_subTable: identifiers, location, contact and address
' text, audit columns and a DataState value. The constructor caches the owning table, and every
' property, null test and null setter reaches its column through that cached reference. Values are
' read by casting the stored object to the property type, so a DBNull cell throws on read. Callers
' pair each getter with its IsXColumnNull test and clear a column with SetXColumnNull.
Imports FENDAZA.Common
Namespace Schema

'''<summary>
'''Represents strongly named DataRow class.
'''</summary>
<Global.System.Diagnostics.DebuggerStepThrough()>  _
Public Class Pconnect_subRow
    Inherits Global.System.Data.DataRow
    
    ''' <summary>
    ''' Typed owning table, assigned only in the constructor and dereferenced by every member, so it
    ''' must be set before any column is touched.
    ''' </summary>
    Private m_Pconnect_subTable As Pconnect_subTable
    
    ''' <summary>
    ''' Friend constructor taking a DataRowBuilder, so instances are created by the table's
    ''' row-creation path rather than by outside callers.
    ''' </summary>
    Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
        ' Runs the base constructor first so the row is bound to its table before Me.Table is read
        ' on the next line.
        MyBase.New(rb)
        ' Throws InvalidCastException if the owning table is not a Pconnect_subTable, which keeps
        ' every cached column reference below valid.
        Me.m_Pconnect_subTable = CType(Me.Table,Pconnect_subTable)
    End Sub
    
    ''' <summary>
    ''' Reads and writes go through the DataRow indexer, so a write is checked against the column's
    ''' type and constraints and can mark the row Modified.
    ''' </summary>
    Public Property Pconnect_sub_id As Integer
        Get
            ' A DBNull cell makes this cast throw InvalidCastException instead of yielding 0;
            ' check IsPconnect_sub_idColumnNull first when the value may be absent.
            Return CType(Me(Me.m_Pconnect_subTable.Pconnect_sub_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Pconnect_subTable.Pconnect_sub_idColumn) = value
        End Set
    End Property
    
    ''' <summary>
    ''' Pconnect_id is a separate Integer column from Pconnect_sub_id. This class reads and writes
    ''' it like any other column and does not look up a related row.
    ''' </summary>
    Public Property Pconnect_id As Integer
        Get
            Return CType(Me(Me.m_Pconnect_subTable.Pconnect_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Pconnect_subTable.Pconnect_idColumn) = value
        End Set
    End Property
    
    Public Property Location_id As Integer
        Get
            Return CType(Me(Me.m_Pconnect_subTable.Location_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Pconnect_subTable.Location_idColumn) = value
        End Set
    End Property
    
    Public Property Location_name As String
        Get
            ' A DBNull cell makes this String cast throw InvalidCastException rather than return
            ' Nothing, so empty and missing values must be told apart with
            ' IsLocation_nameColumnNull.
            Return CType(Me(Me.m_Pconnect_subTable.Location_nameColumn),String)
        End Get
        Set
            Me(Me.m_Pconnect_subTable.Location_nameColumn) = value
        End Set
    End Property
    
    ''' <summary>
    ''' Latitude and Longitude are Decimal; assigning 139.7 stores a boxed Decimal and the getter
    ''' returns exactly 139.7.
    ''' </summary>
    Public Property Latitude As Decimal
        Get
            Return CType(Me(Me.m_Pconnect_subTable.LatitudeColumn),Decimal)
        End Get
        Set
            Me(Me.m_Pconnect_subTable.LatitudeColumn) = value
        End Set
    End Property
    
    Public Property Longitude As Decimal
        Get
            Return CType(Me(Me.m_Pconnect_subTable.LongitudeColumn),Decimal)
        End Get
        Set
            Me(Me.m_Pconnect_subTable.LongitudeColumn) = value
        End Set
    End Property
    
    Public Property Mail_address As String
        Get
            Return CType(Me(Me.m_Pconnect_subTable.Mail_addressColumn),String)
        End Get
        Set
            Me(Me.m_Pconnect_subTable.Mail_addressColumn) = value
        End Set
    End Property
    
    ''' <summary>
    ''' Zipcode is kept as a String, so a value like "01234" keeps its leading zero when stored and
    ''' read back.
    ''' </summary>
    Public Property Zipcode As String
        Get
            Return CType(Me(Me.m_Pconnect_subTable.ZipcodeColumn),String)
        End Get
        Set
            Me(Me.m_Pconnect_subTable.ZipcodeColumn) = value
        End Set
    End Property
    
    ''' <summary>
    ''' An empty string and DBNull are distinct here. Assigning "" reads back as "" and
    ''' IsAddress1ColumnNull returns False, while SetAddress1ColumnNull makes the getter throw;
    ''' Address2 and Phone behave the same way.
    ''' </summary>
    Public Property Address1 As String
        Get
            Return CType(Me(Me.m_Pconnect_subTable.Address1Column),String)
        End Get
        Set
            Me(Me.m_Pconnect_subTable.Address1Column) = value
        End Set
    End Property
    
    Public Property Address2 As String
        Get
            Return CType(Me(Me.m_Pconnect_subTable.Address2Column),String)
        End Get
        Set
            Me(Me.m_Pconnect_subTable.Address2Column) = value
        End Set
    End Property
    
    Public Property Phone As String
        Get
            Return CType(Me(Me.m_Pconnect_subTable.PhoneColumn),String)
        End Get
        Set
            Me(Me.m_Pconnect_subTable.PhoneColumn) = value
        End Set
    End Property
    
    Public Property Base_id As Integer
        Get
            Return CType(Me(Me.m_Pconnect_subTable.Base_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Pconnect_subTable.Base_idColumn) = value
        End Set
    End Property
    
    ''' <summary>
    ''' The creation and update date and user columns are plain read/write properties; nothing here
    ''' sets them on change.
    ''' </summary>
    Public Property Create_date As Date
        Get
            Return CType(Me(Me.m_Pconnect_subTable.Create_dateColumn),Date)
        End Get
        Set
            Me(Me.m_Pconnect_subTable.Create_dateColumn) = value
        End Set
    End Property
    
    Public Property Create_user_id As Integer
        Get
            Return CType(Me(Me.m_Pconnect_subTable.Create_user_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Pconnect_subTable.Create_user_idColumn) = value
        End Set
    End Property
    
    Public Property Update_date As Date
        Get
            Return CType(Me(Me.m_Pconnect_subTable.Update_dateColumn),Date)
        End Get
        Set
            Me(Me.m_Pconnect_subTable.Update_dateColumn) = value
        End Set
    End Property
    
    Public Property Update_user_id As Integer
        Get
            Return CType(Me(Me.m_Pconnect_subTable.Update_user_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Pconnect_subTable.Update_user_idColumn) = value
        End Set
    End Property
    
    Public Property Data_state As Enums.DataState
        Get
            ' The stored object is converted back to Enums.DataState with CType, so a value
            ' written through the setter as an enum member reads back as that member.
            Return CType(Me(Me.m_Pconnect_subTable.Data_stateColumn),Enums.DataState)
        End Get
        Set
            Me(Me.m_Pconnect_subTable.Data_stateColumn) = value
        End Set
    End Property
    
    ''' <summary>
    ''' Each IsXColumnNull function calls DataRow.IsNull on its cached column and returns True only
    ''' for a DBNull cell. It does not throw, which makes it the guard to call before the matching
    ''' getter.
    ''' </summary>
    Public Function IsPconnect_sub_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Pconnect_subTable.Pconnect_sub_idColumn)
    End Function
    
    Public Function IsPconnect_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Pconnect_subTable.Pconnect_idColumn)
    End Function
    
    Public Function IsLocation_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Pconnect_subTable.Location_idColumn)
    End Function
    
    Public Function IsLocation_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Pconnect_subTable.Location_nameColumn)
    End Function
    
    Public Function IsLatitudeColumnNull() As Boolean
        Return Me.IsNull(Me.m_Pconnect_subTable.LatitudeColumn)
    End Function
    
    Public Function IsLongitudeColumnNull() As Boolean
        Return Me.IsNull(Me.m_Pconnect_subTable.LongitudeColumn)
    End Function
    
    Public Function IsMail_addressColumnNull() As Boolean
        Return Me.IsNull(Me.m_Pconnect_subTable.Mail_addressColumn)
    End Function
    
    Public Function IsZipcodeColumnNull() As Boolean
        Return Me.IsNull(Me.m_Pconnect_subTable.ZipcodeColumn)
    End Function
    
    Public Function IsAddress1ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Pconnect_subTable.Address1Column)
    End Function
    
    Public Function IsAddress2ColumnNull() As Boolean
        Return Me.IsNull(Me.m_Pconnect_subTable.Address2Column)
    End Function
    
    Public Function IsPhoneColumnNull() As Boolean
        Return Me.IsNull(Me.m_Pconnect_subTable.PhoneColumn)
    End Function
    
    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Pconnect_subTable.Base_idColumn)
    End Function
    
    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Pconnect_subTable.Create_dateColumn)
    End Function
    
    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Pconnect_subTable.Create_user_idColumn)
    End Function
    
    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Pconnect_subTable.Update_dateColumn)
    End Function
    
    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Pconnect_subTable.Update_user_idColumn)
    End Function
    
    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Pconnect_subTable.Data_stateColumn)
    End Function
    
    ''' <summary>
    ''' Each SetXColumnNull sub writes Convert.DBNull into its column. For example, after
    ''' SetPconnect_sub_idColumnNull, IsPconnect_sub_idColumnNull returns True and reading
    ''' Pconnect_sub_id throws until an Integer is assigned again. A column that disallows nulls can
    ''' reject the write.
    ''' </summary>
    Public Sub SetPconnect_sub_idColumnNull()
        Me(Me.m_Pconnect_subTable.Pconnect_sub_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetPconnect_idColumnNull()
        Me(Me.m_Pconnect_subTable.Pconnect_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetLocation_idColumnNull()
        Me(Me.m_Pconnect_subTable.Location_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetLocation_nameColumnNull()
        Me(Me.m_Pconnect_subTable.Location_nameColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetLatitudeColumnNull()
        Me(Me.m_Pconnect_subTable.LatitudeColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetLongitudeColumnNull()
        Me(Me.m_Pconnect_subTable.LongitudeColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetMail_addressColumnNull()
        Me(Me.m_Pconnect_subTable.Mail_addressColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetZipcodeColumnNull()
        Me(Me.m_Pconnect_subTable.ZipcodeColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetAddress1ColumnNull()
        Me(Me.m_Pconnect_subTable.Address1Column) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetAddress2ColumnNull()
        Me(Me.m_Pconnect_subTable.Address2Column) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetPhoneColumnNull()
        Me(Me.m_Pconnect_subTable.PhoneColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetBase_idColumnNull()
        Me(Me.m_Pconnect_subTable.Base_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Pconnect_subTable.Create_dateColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Pconnect_subTable.Create_user_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Pconnect_subTable.Update_dateColumn) = Global.System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Pconnect_subTable.Update_user_idColumn) = Global.System.Convert.DBNull
    End Sub
    
    ''' <summary>
    ''' Once Data_state is cleared, its getter cannot convert the cell, so test
    ''' IsData_stateColumnNull before the next read.
    ''' </summary>
    Public Sub SetData_stateColumnNull()
        Me(Me.m_Pconnect_subTable.Data_stateColumn) = Global.System.Convert.DBNull
    End Sub
End Class

End Namespace
