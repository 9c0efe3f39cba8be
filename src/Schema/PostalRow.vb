' Wraps one row of a PostalTable so that each column can be read and written as a typed value:
' String, Integer, Date or one of the imported enums. The constructor stores the owning table
' once, and every accessor uses that stored table to reach the matching DataColumn object. Each
' getter casts the raw cell value with CType. Each setter assigns through the DataRow indexer. The
' Is...ColumnNull and Set...ColumnNull pairs test a cell for DBNull and write DBNull into it, so
' callers should test a nullable column before reading its typed property.
Imports FENDAZA.Common.Enums

Namespace Schema

''' <summary>
''' The attribute tells the debugger to step over every member of this class instead of into it, so
''' the one-line accessors below stay out of the way when stepping through calling code.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()>
Public Class PostalRow
    Inherits DataRow

    ''' <summary>
    ''' Holds the owning table, already cast to PostalTable, so that each accessor can index the row
    ''' by a column object taken from it rather than by a column name string.
    ''' </summary>
    Private m_PostalTable As PostalTable

    ''' <summary>
    ''' Because the constructor is Friend, only code in this assembly can build these rows, normally
    ''' from the DataRowBuilder that a DataTable passes when it creates a new row.
    ''' </summary>
    Friend Sub New(ByVal rb As DataRowBuilder)
        MyBase.New(rb)
        ' MyBase.New must run first because it sets Me.Table. CType throws InvalidCastException if
        ' the row belongs to any table that is not a PostalTable, so this row class works only
        ' inside that table type.
        Me.m_PostalTable = CType(Me.Table, PostalTable)
    End Sub

    ''' <summary>
    ''' The getter throws InvalidCastException when the cell holds DBNull, since CType cannot turn
    ''' DBNull into a String. The setter goes through the DataRow indexer, so the column's own type,
    ''' length and null rules, and the table's change events, all apply to the assignment.
    ''' </summary>
    Public Property Code() As [String]
        Get
            Return CType(Me(Me.m_PostalTable.CodeColumn), [String])
        End Get
        Set(ByVal Value As [String])
            Me(Me.m_PostalTable.CodeColumn) = Value
        End Set
    End Property

    Public Property Postal_old() As [String]
        Get
            Return CType(Me(Me.m_PostalTable.Postal_oldColumn), [String])
        End Get
        Set(ByVal Value As [String])
            Me(Me.m_PostalTable.Postal_oldColumn) = Value
        End Set
    End Property

    Public Property Postal_new() As [String]
        Get
            Return CType(Me(Me.m_PostalTable.Postal_newColumn), [String])
        End Get
        Set(ByVal Value As [String])
            Me(Me.m_PostalTable.Postal_newColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' The kana and plain-text columns below follow the same pattern as Code: a String cast on
    ''' read, a direct assignment on write, and an exception on read if the cell is DBNull.
    ''' </summary>
    Public Property Pref_kana() As [String]
        Get
            Return CType(Me(Me.m_PostalTable.Pref_kanaColumn), [String])
        End Get
        Set(ByVal Value As [String])
            Me(Me.m_PostalTable.Pref_kanaColumn) = Value
        End Set
    End Property

    Public Property City_kana() As [String]
        Get
            Return CType(Me(Me.m_PostalTable.City_kanaColumn), [String])
        End Get
        Set(ByVal Value As [String])
            Me(Me.m_PostalTable.City_kanaColumn) = Value
        End Set
    End Property

    Public Property Town_kana() As [String]
        Get
            Return CType(Me(Me.m_PostalTable.Town_kanaColumn), [String])
        End Get
        Set(ByVal Value As [String])
            Me(Me.m_PostalTable.Town_kanaColumn) = Value
        End Set
    End Property

    Public Property Pref() As [String]
        Get
            Return CType(Me(Me.m_PostalTable.PrefColumn), [String])
        End Get
        Set(ByVal Value As [String])
            Me(Me.m_PostalTable.PrefColumn) = Value
        End Set
    End Property

    Public Property City() As [String]
        Get
            Return CType(Me(Me.m_PostalTable.CityColumn), [String])
        End Get
        Set(ByVal Value As [String])
            Me(Me.m_PostalTable.CityColumn) = Value
        End Set
    End Property

    Public Property Town() As [String]
        Get
            Return CType(Me(Me.m_PostalTable.TownColumn), [String])
        End Get
        Set(ByVal Value As [String])
            Me(Me.m_PostalTable.TownColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' The four Town_kbn properties cast the stored value straight to their enum types. CType does
    ''' not check that the number matches a defined member, so a cell holding an undefined value
    ''' comes back as an enum carrying that raw number.
    ''' </summary>
    Public Property Town_kbn1() As TownKbn1
        Get
            Return CType(Me(Me.m_PostalTable.Town_kbn1Column), TownKbn1)
        End Get
        Set(ByVal Value As TownKbn1)
            Me(Me.m_PostalTable.Town_kbn1Column) = Value
        End Set
    End Property

    Public Property Town_kbn2() As TownKbn2
        Get
            Return CType(Me(Me.m_PostalTable.Town_kbn2Column), TownKbn2)
        End Get
        Set(ByVal Value As TownKbn2)
            Me(Me.m_PostalTable.Town_kbn2Column) = Value
        End Set
    End Property

    Public Property Town_kbn3() As TownKbn3
        Get
            Return CType(Me(Me.m_PostalTable.Town_kbn3Column), TownKbn3)
        End Get
        Set(ByVal Value As TownKbn3)
            Me(Me.m_PostalTable.Town_kbn3Column) = Value
        End Set
    End Property

    Public Property Town_kbn4() As TownKbn4
        Get
            Return CType(Me(Me.m_PostalTable.Town_kbn4Column), TownKbn4)
        End Get
        Set(ByVal Value As TownKbn4)
            Me(Me.m_PostalTable.Town_kbn4Column) = Value
        End Set
    End Property

    ''' <summary>
    ''' Update_kbn and Change_kbn use the same cast as the Town_kbn properties, with the same rule:
    ''' a DBNull cell makes the getter throw instead of returning a default member.
    ''' </summary>
    Public Property Update_kbn() As UpdateKbn
        Get
            Return CType(Me(Me.m_PostalTable.Update_kbnColumn), UpdateKbn)
        End Get
        Set(ByVal Value As UpdateKbn)
            Me(Me.m_PostalTable.Update_kbnColumn) = Value
        End Set
    End Property

    Public Property Change_kbn() As ChangeKbn
        Get
            Return CType(Me(Me.m_PostalTable.Change_kbnColumn), ChangeKbn)
        End Get
        Set(ByVal Value As ChangeKbn)
            Me(Me.m_PostalTable.Change_kbnColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' Reading this property on a DBNull cell throws rather than returning 0. Check
    ''' IsBase_idColumnNull first to tell an unset id from a real zero.
    ''' </summary>
    Public Property Base_id() As Integer
        Get
            Return CType(Me(Me.m_PostalTable.Base_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_PostalTable.Base_idColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' The Date value is stored and returned exactly as given, so any time-zone or time-of-day
    ''' handling is up to the caller. A DBNull cell makes the getter throw rather than return Date's
    ''' default value.
    ''' </summary>
    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.m_PostalTable.Create_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            Me(Me.m_PostalTable.Create_dateColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' The user-id and update-date properties that follow behave like Base_id and Create_date: the
    ''' value is cast on read, and the read throws when the cell is DBNull.
    ''' </summary>
    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_PostalTable.Create_user_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_PostalTable.Create_user_idColumn) = Value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_PostalTable.Update_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            Me(Me.m_PostalTable.Update_dateColumn) = Value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_PostalTable.Update_user_idColumn), Integer)
        End Get
        Set(ByVal Value As Integer)
            Me(Me.m_PostalTable.Update_user_idColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' Data_state is read with the same enum cast as the kbn columns, so an undefined stored number
    ''' is returned unchanged as a DataState value.
    ''' </summary>
    Public Property Data_state() As DataState
        Get
            Return CType(Me(Me.m_PostalTable.Data_stateColumn), DataState)
        End Get
        Set(ByVal Value As DataState)
            Me(Me.m_PostalTable.Data_stateColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' Each Is...ColumnNull function passes the column object to DataRow.IsNull, which returns True
    ''' when the cell holds DBNull. This is the only non-throwing way to find out whether the typed
    ''' getter for that column can be read.
    ''' </summary>
    Public Function IsCodeColumnNull() As Boolean
        Return Me.IsNull(Me.m_PostalTable.CodeColumn)
    End Function

    Public Function IsPostal_oldColumnNull() As Boolean
        Return Me.IsNull(Me.m_PostalTable.Postal_oldColumn)
    End Function

    Public Function IsPostal_newColumnNull() As Boolean
        Return Me.IsNull(Me.m_PostalTable.Postal_newColumn)
    End Function

    Public Function IsPref_kanaColumnNull() As Boolean
        Return Me.IsNull(Me.m_PostalTable.Pref_kanaColumn)
    End Function

    Public Function IsCity_kanaColumnNull() As Boolean
        Return Me.IsNull(Me.m_PostalTable.City_kanaColumn)
    End Function

    Public Function IsTown_kanaColumnNull() As Boolean
        Return Me.IsNull(Me.m_PostalTable.Town_kanaColumn)
    End Function

    Public Function IsPrefColumnNull() As Boolean
        Return Me.IsNull(Me.m_PostalTable.PrefColumn)
    End Function

    Public Function IsCityColumnNull() As Boolean
        Return Me.IsNull(Me.m_PostalTable.CityColumn)
    End Function

    Public Function IsTownColumnNull() As Boolean
        Return Me.IsNull(Me.m_PostalTable.TownColumn)
    End Function

    Public Function IsTown_kbn1ColumnNull() As Boolean
        Return Me.IsNull(Me.m_PostalTable.Town_kbn1Column)
    End Function

    Public Function IsTown_kbn2ColumnNull() As Boolean
        Return Me.IsNull(Me.m_PostalTable.Town_kbn2Column)
    End Function

    Public Function IsTown_kbn3ColumnNull() As Boolean
        Return Me.IsNull(Me.m_PostalTable.Town_kbn3Column)
    End Function

    Public Function IsTown_kbn4ColumnNull() As Boolean
        Return Me.IsNull(Me.m_PostalTable.Town_kbn4Column)
    End Function

    Public Function IsUpdate_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.m_PostalTable.Update_kbnColumn)
    End Function

    Public Function IsChange_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.m_PostalTable.Change_kbnColumn)
    End Function

    ''' <summary>
    ''' Use this check before reading Base_id, because an Integer property cannot represent a
    ''' missing value.
    ''' </summary>
    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_PostalTable.Base_idColumn)
    End Function

    ''' <summary>
    ''' Use this check before reading Create_date, because a Date property has no null state of its
    ''' own.
    ''' </summary>
    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_PostalTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_PostalTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_PostalTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_PostalTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_PostalTable.Data_stateColumn)
    End Function

    ''' <summary>
    ''' Each Set...ColumnNull sub writes System.Convert.DBNull into its cell. After that, the
    ''' matching Is...ColumnNull returns True and the typed getter throws. If the column does not
    ''' allow nulls, the DataRow indexer rejects the write.
    ''' </summary>
    Public Sub SetCodeColumnNull()
        Me(Me.m_PostalTable.CodeColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPostal_oldColumnNull()
        Me(Me.m_PostalTable.Postal_oldColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPostal_newColumnNull()
        Me(Me.m_PostalTable.Postal_newColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPref_kanaColumnNull()
        Me(Me.m_PostalTable.Pref_kanaColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCity_kanaColumnNull()
        Me(Me.m_PostalTable.City_kanaColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetTown_kanaColumnNull()
        Me(Me.m_PostalTable.Town_kanaColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPrefColumnNull()
        Me(Me.m_PostalTable.PrefColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCityColumnNull()
        Me(Me.m_PostalTable.CityColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetTownColumnNull()
        Me(Me.m_PostalTable.TownColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetTown_kbn1ColumnNull()
        Me(Me.m_PostalTable.Town_kbn1Column) = System.Convert.DBNull
    End Sub

    Public Sub SetTown_kbn2ColumnNull()
        Me(Me.m_PostalTable.Town_kbn2Column) = System.Convert.DBNull
    End Sub

    Public Sub SetTown_kbn3ColumnNull()
        Me(Me.m_PostalTable.Town_kbn3Column) = System.Convert.DBNull
    End Sub

    Public Sub SetTown_kbn4ColumnNull()
        Me(Me.m_PostalTable.Town_kbn4Column) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_kbnColumnNull()
        Me(Me.m_PostalTable.Update_kbnColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetChange_kbnColumnNull()
        Me(Me.m_PostalTable.Change_kbnColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' This is the only way to clear Base_id. The Integer setter cannot accept a missing value, so
    ''' clearing it must go through DBNull here.
    ''' </summary>
    Public Sub SetBase_idColumnNull()
        Me(Me.m_PostalTable.Base_idColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Clearing a date works the same way: the typed setter always stores a real Date, so only this
    ''' sub can make the cell empty.
    ''' </summary>
    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_PostalTable.Create_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_PostalTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_PostalTable.Update_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_PostalTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Data_state, like the other enum columns, can only be returned to DBNull through its own
    ''' Set...ColumnNull sub, because its typed setter always stores an enum value.
    ''' </summary>
    Public Sub SetData_stateColumnNull()
        Me(Me.m_PostalTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class

End Namespace
