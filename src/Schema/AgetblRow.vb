' Gives typed access to one row of an age table, holding codes, a name, minimum and maximum age,
' Age_tani, a sex-distinction value and audit columns. Each property reads or writes one column
' through the DataRow indexer, using the DataColumn objects from the AgetblTable cached at
' construction. The IsXxxColumnNull methods test for DBNull, and the SetXxxColumnNull methods
' store it. The age bounds are held as strings, so any numeric use requires parsing by the caller.
Namespace Schema

''' <summary>
''' The debugger steps over these accessor bodies instead of into them.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class AgetblRow
    Inherits System.Data.DataRow

    ''' <summary>
    ''' This is the owning table, cast once and used by every accessor to find its column objects.
    ''' </summary>
    Private m_AgetblTable As AgetblTable

    ''' <summary>
    ''' The constructor is Friend, so the DataTable machinery in this assembly creates rows and
    ''' passes the builder.
    ''' </summary>
    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        ' This throws InvalidCastException if the row's table is not an AgetblTable. Every
        ' accessor depends on the value it assigns.
        m_AgetblTable = CType(Me.Table, AgetblTable)
    End Sub

    Public Property Wrd_code() As [String]
        Get
            ' The String cast throws on DBNull instead of returning Nothing, so test
            ' IsWrd_codeColumnNull before reading.
            Return CType(Me(Me.m_AgetblTable.Wrd_codeColumn), [String])
        End Get
        Set
            ' Writing through the indexer raises the table's column-change events and marks the
            ' row modified, like any DataRow write.
            Me(Me.m_AgetblTable.Wrd_codeColumn) = value
        End Set
    End Property

    Public Property Kwd_code() As [String]
        Get
            Return CType(Me(Me.m_AgetblTable.Kwd_codeColumn), [String])
        End Get
        Set
            Me(Me.m_AgetblTable.Kwd_codeColumn) = value
        End Set
    End Property

    Public Property Wrd_name() As [String]
        Get
            Return CType(Me(Me.m_AgetblTable.Wrd_nameColumn), [String])
        End Get
        Set
            Me(Me.m_AgetblTable.Wrd_nameColumn) = value
        End Set
    End Property

    Public Property Age_min() As [String]
        Get
            ' The age is returned as text. Comparing two of these as strings is lexical, so "9"
            ' sorts after "10"; parse both values to numbers before any range test.
            Return CType(Me(Me.m_AgetblTable.Age_minColumn), [String])
        End Get
        Set
            Me(Me.m_AgetblTable.Age_minColumn) = value
        End Set
    End Property

    Public Property Age_max() As [String]
        Get
            ' The same text rule applies as for Age_min. For example, an age of 25 read as "25"
            ' compared with "100" as strings gives "25" as the larger value.
            Return CType(Me(Me.m_AgetblTable.Age_maxColumn), [String])
        End Get
        Set
            Me(Me.m_AgetblTable.Age_maxColumn) = value
        End Set
    End Property

    Public Property Age_tani() As [String]
        Get
            Return CType(Me(Me.m_AgetblTable.Age_taniColumn), [String])
        End Get
        Set
            Me(Me.m_AgetblTable.Age_taniColumn) = value
        End Set
    End Property

    Public Property Sex_distinction() As [String]
        Get
            ' The value is text returned as stored, and no set of allowed values is enforced here.
            Return CType(Me(Me.m_AgetblTable.Sex_distinctionColumn), [String])
        End Get
        Set
            Me(Me.m_AgetblTable.Sex_distinctionColumn) = value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            ' Unboxing DBNull to Integer throws, so check IsBase_idColumnNull first.
            Return CType(Me(Me.m_AgetblTable.Base_idColumn), Integer)
        End Get
        Set
            Me(Me.m_AgetblTable.Base_idColumn) = value
        End Set
    End Property

    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.m_AgetblTable.Create_dateColumn), Date)
        End Get
        Set
            Me(Me.m_AgetblTable.Create_dateColumn) = value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_AgetblTable.Create_user_idColumn), Integer)
        End Get
        Set
            Me(Me.m_AgetblTable.Create_user_idColumn) = value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_AgetblTable.Update_dateColumn), Date)
        End Get
        Set
            Me(Me.m_AgetblTable.Update_dateColumn) = value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_AgetblTable.Update_user_idColumn), Integer)
        End Get
        Set
            Me(Me.m_AgetblTable.Update_user_idColumn) = value
        End Set
    End Property

    Public Property Data_state() As FENDAZA.Common.Enums.DataState
        Get
            ' CType to DataState converts whatever is stored without checking that it is a defined
            ' member.
            Return CType(Me(Me.m_AgetblTable.Data_stateColumn), FENDAZA.Common.Enums.DataState)
        End Get
        Set
            Me(Me.m_AgetblTable.Data_stateColumn) = value
        End Set
    End Property

    Public Function IsWrd_codeColumnNull() As Boolean
        ' DataRow.IsNull gives True for DBNull; the Wrd_code getter throws in that case.
        Return Me.IsNull(Me.m_AgetblTable.Wrd_codeColumn)
    End Function

    Public Function IsKwd_codeColumnNull() As Boolean
        Return Me.IsNull(Me.m_AgetblTable.Kwd_codeColumn)
    End Function

    Public Function IsWrd_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_AgetblTable.Wrd_nameColumn)
    End Function

    Public Function IsAge_minColumnNull() As Boolean
        ' Checking this before parsing Age_min avoids both the getter's InvalidCastException and
        ' parsing an absent bound.
        Return Me.IsNull(Me.m_AgetblTable.Age_minColumn)
    End Function

    Public Function IsAge_maxColumnNull() As Boolean
        Return Me.IsNull(Me.m_AgetblTable.Age_maxColumn)
    End Function

    Public Function IsAge_taniColumnNull() As Boolean
        Return Me.IsNull(Me.m_AgetblTable.Age_taniColumn)
    End Function

    Public Function IsSex_distinctionColumnNull() As Boolean
        Return Me.IsNull(Me.m_AgetblTable.Sex_distinctionColumn)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_AgetblTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_AgetblTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_AgetblTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_AgetblTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_AgetblTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_AgetblTable.Data_stateColumn)
    End Function

    Public Sub SetWrd_codeColumnNull()
        ' This stores Convert.DBNull, which is DBNull.Value. Afterwards IsWrd_codeColumnNull
        ' returns True, and Wrd_code throws until a value is set again.
        Me(Me.m_AgetblTable.Wrd_codeColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetKwd_codeColumnNull()
        Me(Me.m_AgetblTable.Kwd_codeColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetWrd_nameColumnNull()
        Me(Me.m_AgetblTable.Wrd_nameColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetAge_minColumnNull()
        ' Nulling a bound leaves it absent rather than empty text, so IsAge_minColumnNull becomes
        ' True while an empty string would not.
        Me(Me.m_AgetblTable.Age_minColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetAge_maxColumnNull()
        Me(Me.m_AgetblTable.Age_maxColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetAge_taniColumnNull()
        Me(Me.m_AgetblTable.Age_taniColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetSex_distinctionColumnNull()
        Me(Me.m_AgetblTable.Sex_distinctionColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetBase_idColumnNull()
        Me(Me.m_AgetblTable.Base_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_AgetblTable.Create_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_AgetblTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_AgetblTable.Update_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_AgetblTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetData_stateColumnNull()
        ' This clears Data_state. Like the other clear methods, it goes through the indexer, so
        ' change events and RowState tracking apply.
        Me(Me.m_AgetblTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class
End Namespace
