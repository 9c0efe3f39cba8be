' Gives typed access to one row of an Exinfo_valueTable, with one property per column, each
' reading and writing through the column objects of the owning table cached at construction. A row
' carries Item_id and Option_id numbers alongside Checked, Text_value and Patient_id, but nothing
' here relates them to any other table. Reads convert with CInt, CStr, CDate or a DataState cast
' and throw on DBNull. The IsXColumnNull and SetXColumnNull pairs test for and write empty cells,
' which the typed setters cannot produce.
Imports FENDAZA.Common.Enums

Namespace Schema
''' <summary>
''' The debugger steps over this class's members instead of into them.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()>
Public Class Exinfo_valueRow
    Inherits DataRow
    ''' <summary>
    ''' Set once from Me.Table in the constructor. Every property and null helper indexes the row
    ''' with this table's DataColumn objects.
    ''' </summary>
    Private m_Exinfo_valueTable As Exinfo_valueTable

    ''' <summary>
    ''' Friend constructor, callable only within this assembly, that takes the DataRowBuilder
    ''' supplied by the owning table.
    ''' </summary>
    Friend Sub New(ByVal rb As DataRowBuilder)
        MyBase.New(rb)
        ' The cast fails with InvalidCastException unless the row's table is an Exinfo_valueTable.
        m_Exinfo_valueTable = CType(Me.Table, Exinfo_valueTable)
    End Sub

    Public Property Value_id() As Integer
        Get
            ' Throws InvalidCastException when the cell is DBNull, so check IsValue_idColumnNull
            ' first on a row whose id may not be filled in yet.
            Return CInt(Me(m_Exinfo_valueTable.Value_idColumn))
        End Get
        Set(ByVal Value As Integer)
            Me(m_Exinfo_valueTable.Value_idColumn) = Value
        End Set
    End Property
    Public Property Item_id() As Integer
        Get
            Return CInt(Me(m_Exinfo_valueTable.Item_idColumn))
        End Get
        Set(ByVal Value As Integer)
            Me(m_Exinfo_valueTable.Item_idColumn) = Value
        End Set
    End Property
    Public Property Option_id() As Integer
        Get
            ' The Option_id getter throws like the other Integer getters when the cell is DBNull.
            ' Whether a row uses an option or free text is not enforced here.
            Return CInt(Me(m_Exinfo_valueTable.Option_idColumn))
        End Get
        Set(ByVal Value As Integer)
            Me(m_Exinfo_valueTable.Option_idColumn) = Value
        End Set
    End Property
    Public Property Checked() As Integer
        Get
            ' Checked is exposed as a plain Integer, and no range is enforced. For example, 2 is
            ' stored and returned as 2, not folded to a Boolean.
            Return CInt(Me(m_Exinfo_valueTable.CheckedColumn))
        End Get
        Set(ByVal Value As Integer)
            Me(m_Exinfo_valueTable.CheckedColumn) = Value
        End Set
    End Property
    Public Property Text_value() As String
        Get
            ' CStr throws on DBNull rather than returning a string, so test IsText_valueColumnNull
            ' before reading a value that may be empty.
            Return CStr(Me(m_Exinfo_valueTable.Text_valueColumn))
        End Get
        Set(ByVal Value As String)
            ' The string is written as given. Use SetText_valueColumnNull to store DBNull
            ' explicitly.
            Me(m_Exinfo_valueTable.Text_valueColumn) = Value
        End Set
    End Property
    Public Property Patient_id() As Integer
        Get
            Return CInt(Me(m_Exinfo_valueTable.Patient_idColumn))
        End Get
        Set(ByVal Value As Integer)
            ' Passing Nothing to this Integer setter stores 0, not DBNull. Clear the cell with
            ' SetPatient_idColumnNull instead.
            Me(m_Exinfo_valueTable.Patient_idColumn) = Value
        End Set
    End Property
    Public Property Base_id() As Integer
        Get
            Return CInt(Me(m_Exinfo_valueTable.Base_idColumn))
        End Get
        Set(ByVal Value As Integer)
            Me(m_Exinfo_valueTable.Base_idColumn) = Value
        End Set
    End Property

    Public Property Create_date() As Date
        Get
            ' CDate throws on DBNull. Passing Nothing to the setter stores the default Date value
            ' rather than an empty cell.
            Return CDate(Me(m_Exinfo_valueTable.Create_dateColumn))
        End Get
        Set(ByVal Value As Date)
            Me(m_Exinfo_valueTable.Create_dateColumn) = Value
        End Set
    End Property
    Public Property Create_user_id() As Integer
        Get
            Return CInt(Me(m_Exinfo_valueTable.Create_user_idColumn))
        End Get
        Set(ByVal Value As Integer)
            Me(m_Exinfo_valueTable.Create_user_idColumn) = Value
        End Set
    End Property
    Public Property Update_date() As Date
        Get
            Return CDate(Me(m_Exinfo_valueTable.Update_dateColumn))
        End Get
        Set(ByVal Value As Date)
            Me(m_Exinfo_valueTable.Update_dateColumn) = Value
        End Set
    End Property
    Public Property Update_user_id() As Integer
        Get
            Return CInt(Me(m_Exinfo_valueTable.Update_user_idColumn))
        End Get
        Set(ByVal Value As Integer)
            Me(m_Exinfo_valueTable.Update_user_idColumn) = Value
        End Set
    End Property

    Public Property Data_state() As DataState
        Get
            ' The cell is read as Integer and cast to DataState without validation. For example, a
            ' stored 7 comes back as DataState value 7 even if no member has that value.
            Return CType(CInt(Me(m_Exinfo_valueTable.Data_stateColumn)), DataState)
        End Get
        Set(ByVal Value As DataState)
            Me(m_Exinfo_valueTable.Data_stateColumn) = value
        End Set
    End Property


    ''' <summary>
    ''' Returns True only for a DBNull cell. The same holds for each IsXColumnNull function that
    ''' follows, and each guards the getter of the same name against an InvalidCastException.
    ''' </summary>
    Public Function IsValue_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Exinfo_valueTable.Value_idColumn)
    End Function
    Public Function IsItem_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Exinfo_valueTable.Item_idColumn)
    End Function
    Public Function IsOption_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Exinfo_valueTable.Option_idColumn)
    End Function
    Public Function IsCheckedColumnNull() As Boolean
        Return Me.IsNull(Me.m_Exinfo_valueTable.CheckedColumn)
    End Function
    Public Function IsText_valueColumnNull() As Boolean
        Return Me.IsNull(Me.m_Exinfo_valueTable.Text_valueColumn)
    End Function
    Public Function IsPatient_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Exinfo_valueTable.Patient_idColumn)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Exinfo_valueTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Exinfo_valueTable.Create_dateColumn)
    End Function
    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Exinfo_valueTable.Create_user_idColumn)
    End Function
    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Exinfo_valueTable.Update_dateColumn)
    End Function
    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Exinfo_valueTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Exinfo_valueTable.Data_stateColumn)
    End Function

    ''' <summary>
    ''' Writes DBNull.Value to the cell. Each SetXColumnNull that follows does the same for its own
    ''' column, after which the matching IsXColumnNull returns True.
    ''' </summary>
    Public Sub SetValue_idColumnNull()
        Me(Me.m_Exinfo_valueTable.Value_idColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetItem_idColumnNull()
        Me(Me.m_Exinfo_valueTable.Item_idColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetOption_idColumnNull()
        Me(Me.m_Exinfo_valueTable.Option_idColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetCheckedColumnNull()
        Me(Me.m_Exinfo_valueTable.CheckedColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetText_valueColumnNull()
        Me(Me.m_Exinfo_valueTable.Text_valueColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetPatient_idColumnNull()
        Me(Me.m_Exinfo_valueTable.Patient_idColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetBase_idColumnNull()
        Me(Me.m_Exinfo_valueTable.Base_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Exinfo_valueTable.Create_dateColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Exinfo_valueTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Exinfo_valueTable.Update_dateColumn) = System.Convert.DBNull
    End Sub
    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Exinfo_valueTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetData_stateColumnNull()
        Me(Me.m_Exinfo_valueTable.Data_stateColumn) = System.Convert.DBNull
    End Sub

End Class
End Namespace
