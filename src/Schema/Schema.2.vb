' Defines strongly typed DataRow classes for two tables, Staff_shiftTable and
' Staff_use_templateTable, exposing each column as a typed property. The owning table builds each
' row through a DataRowBuilder. The constructor casts that table to its specific type once and
' keeps it, and every property, null test and null setter then reaches its column through the
' cached table's column accessors. Getters convert the stored value with CType, so a column
' holding DBNull must be checked with its Is...ColumnNull function before it is read. Because the
' typed setters take value types or a string, DBNull is stored only through the matching
' Set...ColumnNull sub.
Option Explicit On
Imports FENDAZA.Common
#Region "Master Tables Rows Defination"
Namespace Schema

#Region "ฐานข้อมูลพนักงาน"
    ''' <summary>
    ''' The debugger steps over every member of this class, so a breakpoint-driven trace goes
    ''' straight from the caller into the DataRow indexer's effects rather than stopping in each
    ''' accessor.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Staff_shiftRow
        Inherits System.Data.DataRow

        ''' <summary>
        ''' The owning table, cast once in the constructor and never reassigned; every accessor
        ''' below uses it to look up its DataColumn, so no member of this class recasts Me.Table on
        ''' each access.
        ''' </summary>
        Private m_Staff_shiftTable As Staff_shiftTable

        ''' <summary>
        ''' Friend, so only code in the same assembly can build rows; the DataRowBuilder carries the
        ''' owning table and must come from a Staff_shiftTable or the cast below fails.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' CType on a table of any other type throws InvalidCastException here, before any
            ' property can run; after this line the field is non-null for the row's lifetime.
            Me.m_Staff_shiftTable = CType(Me.Table, Staff_shiftTable)
        End Sub

        ''' <summary>
        ''' Reads and writes go through the DataRow indexer keyed by the column object, so the usual
        ''' DataRow rules apply: inside BeginEdit the write lands in the proposed version until
        ''' EndEdit, and reading a deleted row throws DeletedRowInaccessibleException.
        ''' </summary>
        Public Property Month() As String
            Get
                ' CType of a DBNull to String throws InvalidCastException rather than returning
                ' Nothing or an empty string, so callers test IsMonthColumnNull first when the
                ' column may be unset.
                Return CType(Me(Me.m_Staff_shiftTable.MonthColumn), String)
            End Get
            Set(ByVal Value As String)
                ' Passing Nothing here does not mark the column as null in the DataRow sense;
                ' SetMonthColumnNull is the way to store DBNull.
                Me(Me.m_Staff_shiftTable.MonthColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' The getter unboxes the stored value to Integer; if the column holds DBNull, for example
        ''' on a fresh row whose table gives this column no default, the read throws
        ''' InvalidCastException, and IsData_idColumnNull guards against that.
        ''' </summary>
        Public Property Data_id() As Integer
            Get
                ' CType converts the boxed value, so a column whose stored type is a different
                ' numeric type still converts as long as the value fits in Integer; a value
                ' outside the Integer range raises OverflowException.
                Return CType(Me(Me.m_Staff_shiftTable.Data_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Staff_shiftTable.Data_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Same pattern as Data_id: an Integer that cannot represent DBNull, so an unset value is
        ''' detected only through IsStaff_idColumnNull.
        ''' </summary>
        Public Property Staff_id() As Integer
            Get
                Return CType(Me(Me.m_Staff_shiftTable.Staff_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Staff_shiftTable.Staff_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' First of thirty-one numbered Integer columns, Shift_id_1 through Shift_id_31, each with
        ''' its own property, null test and null setter that differ only in the column they touch; a
        ''' change to one pattern usually needs repeating across all thirty-one.
        ''' </summary>
        Public Property Shift_id_1() As Integer
            Get
                ' Worked case: after SetShift_id_1ColumnNull, IsShift_id_1ColumnNull returns True
                ' and this line throws InvalidCastException; after Shift_id_1 = 4, the null test
                ' returns False and this line returns 4.
                Return CType(Me(Me.m_Staff_shiftTable.Shift_id_1Column), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Staff_shiftTable.Shift_id_1Column) = Value
            End Set
        End Property

        Public Property Shift_id_2() As Integer
            Get
                Return CType(Me(Me.m_Staff_shiftTable.Shift_id_2Column), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Staff_shiftTable.Shift_id_2Column) = Value
            End Set
        End Property

        Public Property Shift_id_3() As Integer
            Get
                Return CType(Me(Me.m_Staff_shiftTable.Shift_id_3Column), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Staff_shiftTable.Shift_id_3Column) = Value
            End Set
        End Property

        Public Property Shift_id_4() As Integer
            Get
                Return CType(Me(Me.m_Staff_shiftTable.Shift_id_4Column), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Staff_shiftTable.Shift_id_4Column) = Value
            End Set
        End Property

        Public Property Shift_id_5() As Integer
            Get
                Return CType(Me(Me.m_Staff_shiftTable.Shift_id_5Column), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Staff_shiftTable.Shift_id_5Column) = Value
            End Set
        End Property

        Public Property Shift_id_6() As Integer
            Get
                Return CType(Me(Me.m_Staff_shiftTable.Shift_id_6Column), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Staff_shiftTable.Shift_id_6Column) = Value
            End Set
        End Property

        Public Property Shift_id_7() As Integer
            Get
                Return CType(Me(Me.m_Staff_shiftTable.Shift_id_7Column), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Staff_shiftTable.Shift_id_7Column) = Value
            End Set
        End Property

        Public Property Shift_id_8() As Integer
            Get
                Return CType(Me(Me.m_Staff_shiftTable.Shift_id_8Column), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Staff_shiftTable.Shift_id_8Column) = Value
            End Set
        End Property

        Public Property Shift_id_9() As Integer
            Get
                Return CType(Me(Me.m_Staff_shiftTable.Shift_id_9Column), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Staff_shiftTable.Shift_id_9Column) = Value
            End Set
        End Property

        Public Property Shift_id_10() As Integer
            Get
                Return CType(Me(Me.m_Staff_shiftTable.Shift_id_10Column), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Staff_shiftTable.Shift_id_10Column) = Value
            End Set
        End Property

        Public Property Shift_id_11() As Integer
            Get
                Return CType(Me(Me.m_Staff_shiftTable.Shift_id_11Column), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Staff_shiftTable.Shift_id_11Column) = Value
            End Set
        End Property

        Public Property Shift_id_12() As Integer
            Get
                Return CType(Me(Me.m_Staff_shiftTable.Shift_id_12Column), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Staff_shiftTable.Shift_id_12Column) = Value
            End Set
        End Property

        Public Property Shift_id_13() As Integer
            Get
                Return CType(Me(Me.m_Staff_shiftTable.Shift_id_13Column), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Staff_shiftTable.Shift_id_13Column) = Value
            End Set
        End Property

        Public Property Shift_id_14() As Integer
            Get
                Return CType(Me(Me.m_Staff_shiftTable.Shift_id_14Column), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Staff_shiftTable.Shift_id_14Column) = Value
            End Set
        End Property

        Public Property Shift_id_15() As Integer
            Get
                Return CType(Me(Me.m_Staff_shiftTable.Shift_id_15Column), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Staff_shiftTable.Shift_id_15Column) = Value
            End Set
        End Property

        Public Property Shift_id_16() As Integer
            Get
                Return CType(Me(Me.m_Staff_shiftTable.Shift_id_16Column), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Staff_shiftTable.Shift_id_16Column) = Value
            End Set
        End Property

        Public Property Shift_id_17() As Integer
            Get
                Return CType(Me(Me.m_Staff_shiftTable.Shift_id_17Column), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Staff_shiftTable.Shift_id_17Column) = Value
            End Set
        End Property

        Public Property Shift_id_18() As Integer
            Get
                Return CType(Me(Me.m_Staff_shiftTable.Shift_id_18Column), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Staff_shiftTable.Shift_id_18Column) = Value
            End Set
        End Property

        Public Property Shift_id_19() As Integer
            Get
                Return CType(Me(Me.m_Staff_shiftTable.Shift_id_19Column), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Staff_shiftTable.Shift_id_19Column) = Value
            End Set
        End Property

        Public Property Shift_id_20() As Integer
            Get
                Return CType(Me(Me.m_Staff_shiftTable.Shift_id_20Column), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Staff_shiftTable.Shift_id_20Column) = Value
            End Set
        End Property

        Public Property Shift_id_21() As Integer
            Get
                Return CType(Me(Me.m_Staff_shiftTable.Shift_id_21Column), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Staff_shiftTable.Shift_id_21Column) = Value
            End Set
        End Property

        Public Property Shift_id_22() As Integer
            Get
                Return CType(Me(Me.m_Staff_shiftTable.Shift_id_22Column), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Staff_shiftTable.Shift_id_22Column) = Value
            End Set
        End Property

        Public Property Shift_id_23() As Integer
            Get
                Return CType(Me(Me.m_Staff_shiftTable.Shift_id_23Column), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Staff_shiftTable.Shift_id_23Column) = Value
            End Set
        End Property

        Public Property Shift_id_24() As Integer
            Get
                Return CType(Me(Me.m_Staff_shiftTable.Shift_id_24Column), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Staff_shiftTable.Shift_id_24Column) = Value
            End Set
        End Property

        Public Property Shift_id_25() As Integer
            Get
                Return CType(Me(Me.m_Staff_shiftTable.Shift_id_25Column), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Staff_shiftTable.Shift_id_25Column) = Value
            End Set
        End Property

        Public Property Shift_id_26() As Integer
            Get
                Return CType(Me(Me.m_Staff_shiftTable.Shift_id_26Column), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Staff_shiftTable.Shift_id_26Column) = Value
            End Set
        End Property

        Public Property Shift_id_27() As Integer
            Get
                Return CType(Me(Me.m_Staff_shiftTable.Shift_id_27Column), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Staff_shiftTable.Shift_id_27Column) = Value
            End Set
        End Property

        Public Property Shift_id_28() As Integer
            Get
                Return CType(Me(Me.m_Staff_shiftTable.Shift_id_28Column), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Staff_shiftTable.Shift_id_28Column) = Value
            End Set
        End Property

        Public Property Shift_id_29() As Integer
            Get
                Return CType(Me(Me.m_Staff_shiftTable.Shift_id_29Column), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Staff_shiftTable.Shift_id_29Column) = Value
            End Set
        End Property

        Public Property Shift_id_30() As Integer
            Get
                Return CType(Me(Me.m_Staff_shiftTable.Shift_id_30Column), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Staff_shiftTable.Shift_id_30Column) = Value
            End Set
        End Property

        ''' <summary>
        ''' Last of the numbered shift columns; nothing in this class limits which numbered columns
        ''' a caller fills, so any of the thirty-one may be DBNull independently of the others.
        ''' </summary>
        Public Property Shift_id_31() As Integer
            Get
                Return CType(Me(Me.m_Staff_shiftTable.Shift_id_31Column), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Staff_shiftTable.Shift_id_31Column) = Value
            End Set
        End Property

        ''' <summary>
        ''' Plain Integer accessor like the others; a row can hold DBNull here, which only
        ''' IsBase_idColumnNull reveals without throwing.
        ''' </summary>
        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Staff_shiftTable.Base_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Staff_shiftTable.Base_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Returns a Date by converting the stored value; DBNull throws InvalidCastException, so an
        ''' unset creation date must be detected with IsCreate_dateColumnNull rather than by
        ''' comparing against a default Date.
        ''' </summary>
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Staff_shiftTable.Create_dateColumn), Date)
            End Get
            Set(ByVal Value As Date)
                ' The setter stores exactly the Date given, including its time part; this class
                ' never fills the creation or update audit columns itself, so whatever sets them
                ' does so through these properties.
                Me(Me.m_Staff_shiftTable.Create_dateColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Integer audit column paired with Create_date; the two are independent columns, so one
        ''' can be set while the other is still DBNull.
        ''' </summary>
        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Staff_shiftTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Staff_shiftTable.Create_user_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Same conversion and DBNull rule as Create_date; nothing here updates this value
        ''' automatically when other columns change.
        ''' </summary>
        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Staff_shiftTable.Update_dateColumn), Date)
            End Get
            Set(ByVal Value As Date)
                Me(Me.m_Staff_shiftTable.Update_dateColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Paired with Update_date but stored and nulled separately.
        ''' </summary>
        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Staff_shiftTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Staff_shiftTable.Update_user_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' The stored value is converted with CType to the DataState enumeration; CType does not
        ''' check that the number matches a defined member, so an out-of-range stored value comes
        ''' back as an undefined enum value instead of failing.
        ''' </summary>
        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                Return CType(Me(Me.m_Staff_shiftTable.Data_stateColumn), FENDAZA.Common.Enums.DataState)
            End Get
            Set(ByVal Value As FENDAZA.Common.Enums.DataState)
                ' The enum value is boxed and handed to the indexer, which converts it to the
                ' column's data type; DBNull can only be stored through SetData_stateColumnNull.
                Me(Me.m_Staff_shiftTable.Data_stateColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' DataRow.IsNull reports True only for DBNull in the current value, so this is the guard
        ''' to call before reading Month; it does not throw when the value is unset, unlike the
        ''' property getter.
        ''' </summary>
        Public Function IsMonthColumnNull() As Boolean
            Return Me.IsNull(Me.m_Staff_shiftTable.MonthColumn)
        End Function

        Public Function IsData_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Staff_shiftTable.Data_idColumn)
        End Function

        ''' <summary>
        ''' Each numbered shift column has its own test; checking Shift_id_1 says nothing about
        ''' Shift_id_2 through Shift_id_31.
        ''' </summary>
        Public Function IsShift_id_1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Staff_shiftTable.Shift_id_1Column)
        End Function

        Public Function IsShift_id_2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Staff_shiftTable.Shift_id_2Column)
        End Function

        Public Function IsShift_id_3ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Staff_shiftTable.Shift_id_3Column)
        End Function

        Public Function IsShift_id_4ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Staff_shiftTable.Shift_id_4Column)
        End Function

        Public Function IsShift_id_5ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Staff_shiftTable.Shift_id_5Column)
        End Function

        Public Function IsShift_id_6ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Staff_shiftTable.Shift_id_6Column)
        End Function

        Public Function IsShift_id_7ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Staff_shiftTable.Shift_id_7Column)
        End Function

        Public Function IsShift_id_8ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Staff_shiftTable.Shift_id_8Column)
        End Function

        Public Function IsShift_id_9ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Staff_shiftTable.Shift_id_9Column)
        End Function

        Public Function IsShift_id_10ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Staff_shiftTable.Shift_id_10Column)
        End Function

        Public Function IsShift_id_11ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Staff_shiftTable.Shift_id_11Column)
        End Function

        Public Function IsShift_id_12ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Staff_shiftTable.Shift_id_12Column)
        End Function

        Public Function IsShift_id_13ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Staff_shiftTable.Shift_id_13Column)
        End Function

        Public Function IsShift_id_14ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Staff_shiftTable.Shift_id_14Column)
        End Function

        Public Function IsShift_id_15ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Staff_shiftTable.Shift_id_15Column)
        End Function

        Public Function IsShift_id_16ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Staff_shiftTable.Shift_id_16Column)
        End Function

        Public Function IsShift_id_17ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Staff_shiftTable.Shift_id_17Column)
        End Function

        Public Function IsShift_id_18ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Staff_shiftTable.Shift_id_18Column)
        End Function

        Public Function IsShift_id_19ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Staff_shiftTable.Shift_id_19Column)
        End Function

        Public Function IsShift_id_20ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Staff_shiftTable.Shift_id_20Column)
        End Function

        Public Function IsShift_id_21ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Staff_shiftTable.Shift_id_21Column)
        End Function

        Public Function IsShift_id_22ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Staff_shiftTable.Shift_id_22Column)
        End Function

        Public Function IsShift_id_23ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Staff_shiftTable.Shift_id_23Column)
        End Function

        Public Function IsShift_id_24ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Staff_shiftTable.Shift_id_24Column)
        End Function

        Public Function IsShift_id_25ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Staff_shiftTable.Shift_id_25Column)
        End Function

        Public Function IsShift_id_26ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Staff_shiftTable.Shift_id_26Column)
        End Function

        Public Function IsShift_id_27ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Staff_shiftTable.Shift_id_27Column)
        End Function

        Public Function IsShift_id_28ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Staff_shiftTable.Shift_id_28Column)
        End Function

        Public Function IsShift_id_29ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Staff_shiftTable.Shift_id_29Column)
        End Function

        Public Function IsShift_id_30ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Staff_shiftTable.Shift_id_30Column)
        End Function

        Public Function IsShift_id_31ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Staff_shiftTable.Shift_id_31Column)
        End Function

        ''' <summary>
        ''' The null tests for Base_id and the audit columns below follow the same rule: True only
        ''' when the column holds DBNull, never for zero or an empty value.
        ''' </summary>
        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Staff_shiftTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Staff_shiftTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Staff_shiftTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Staff_shiftTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Staff_shiftTable.Update_user_idColumn)
        End Function

        ''' <summary>
        ''' Testing Data_state before reading it avoids the InvalidCastException its getter raises
        ''' on DBNull.
        ''' </summary>
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Staff_shiftTable.Data_stateColumn)
        End Function

        ''' <summary>
        ''' Writes DBNull through the indexer, the only way this class marks a column as having no
        ''' value; afterwards IsMonthColumnNull returns True and the Month getter throws until a new
        ''' value is set.
        ''' </summary>
        Public Sub SetMonthColumnNull()
            Me(Me.m_Staff_shiftTable.MonthColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetData_idColumnNull()
            Me(Me.m_Staff_shiftTable.Data_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clears one numbered shift column only; to empty a whole row's shifts, each of the
        ''' thirty-one setters has to be called.
        ''' </summary>
        Public Sub SetShift_id_1ColumnNull()
            Me(Me.m_Staff_shiftTable.Shift_id_1Column) = System.Convert.DBNull
        End Sub

        Public Sub SetShift_id_2ColumnNull()
            Me(Me.m_Staff_shiftTable.Shift_id_2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetShift_id_3ColumnNull()
            Me(Me.m_Staff_shiftTable.Shift_id_3Column) = System.Convert.DBNull
        End Sub

        Public Sub SetShift_id_4ColumnNull()
            Me(Me.m_Staff_shiftTable.Shift_id_4Column) = System.Convert.DBNull
        End Sub

        Public Sub SetShift_id_5ColumnNull()
            Me(Me.m_Staff_shiftTable.Shift_id_5Column) = System.Convert.DBNull
        End Sub

        Public Sub SetShift_id_6ColumnNull()
            Me(Me.m_Staff_shiftTable.Shift_id_6Column) = System.Convert.DBNull
        End Sub

        Public Sub SetShift_id_7ColumnNull()
            Me(Me.m_Staff_shiftTable.Shift_id_7Column) = System.Convert.DBNull
        End Sub

        Public Sub SetShift_id_8ColumnNull()
            Me(Me.m_Staff_shiftTable.Shift_id_8Column) = System.Convert.DBNull
        End Sub

        Public Sub SetShift_id_9ColumnNull()
            Me(Me.m_Staff_shiftTable.Shift_id_9Column) = System.Convert.DBNull
        End Sub

        Public Sub SetShift_id_10ColumnNull()
            Me(Me.m_Staff_shiftTable.Shift_id_10Column) = System.Convert.DBNull
        End Sub

        Public Sub SetShift_id_11ColumnNull()
            Me(Me.m_Staff_shiftTable.Shift_id_11Column) = System.Convert.DBNull
        End Sub

        Public Sub SetShift_id_12ColumnNull()
            Me(Me.m_Staff_shiftTable.Shift_id_12Column) = System.Convert.DBNull
        End Sub

        Public Sub SetShift_id_13ColumnNull()
            Me(Me.m_Staff_shiftTable.Shift_id_13Column) = System.Convert.DBNull
        End Sub

        Public Sub SetShift_id_14ColumnNull()
            Me(Me.m_Staff_shiftTable.Shift_id_14Column) = System.Convert.DBNull
        End Sub

        Public Sub SetShift_id_15ColumnNull()
            Me(Me.m_Staff_shiftTable.Shift_id_15Column) = System.Convert.DBNull
        End Sub

        Public Sub SetShift_id_16ColumnNull()
            Me(Me.m_Staff_shiftTable.Shift_id_16Column) = System.Convert.DBNull
        End Sub

        Public Sub SetShift_id_17ColumnNull()
            Me(Me.m_Staff_shiftTable.Shift_id_17Column) = System.Convert.DBNull
        End Sub

        Public Sub SetShift_id_18ColumnNull()
            Me(Me.m_Staff_shiftTable.Shift_id_18Column) = System.Convert.DBNull
        End Sub

        Public Sub SetShift_id_19ColumnNull()
            Me(Me.m_Staff_shiftTable.Shift_id_19Column) = System.Convert.DBNull
        End Sub

        Public Sub SetShift_id_20ColumnNull()
            Me(Me.m_Staff_shiftTable.Shift_id_20Column) = System.Convert.DBNull
        End Sub

        Public Sub SetShift_id_21ColumnNull()
            Me(Me.m_Staff_shiftTable.Shift_id_21Column) = System.Convert.DBNull
        End Sub

        Public Sub SetShift_id_22ColumnNull()
            Me(Me.m_Staff_shiftTable.Shift_id_22Column) = System.Convert.DBNull
        End Sub

        Public Sub SetShift_id_23ColumnNull()
            Me(Me.m_Staff_shiftTable.Shift_id_23Column) = System.Convert.DBNull
        End Sub

        Public Sub SetShift_id_24ColumnNull()
            Me(Me.m_Staff_shiftTable.Shift_id_24Column) = System.Convert.DBNull
        End Sub

        Public Sub SetShift_id_25ColumnNull()
            Me(Me.m_Staff_shiftTable.Shift_id_25Column) = System.Convert.DBNull
        End Sub

        Public Sub SetShift_id_26ColumnNull()
            Me(Me.m_Staff_shiftTable.Shift_id_26Column) = System.Convert.DBNull
        End Sub

        Public Sub SetShift_id_27ColumnNull()
            Me(Me.m_Staff_shiftTable.Shift_id_27Column) = System.Convert.DBNull
        End Sub

        Public Sub SetShift_id_28ColumnNull()
            Me(Me.m_Staff_shiftTable.Shift_id_28Column) = System.Convert.DBNull
        End Sub

        Public Sub SetShift_id_29ColumnNull()
            Me(Me.m_Staff_shiftTable.Shift_id_29Column) = System.Convert.DBNull
        End Sub

        Public Sub SetShift_id_30ColumnNull()
            Me(Me.m_Staff_shiftTable.Shift_id_30Column) = System.Convert.DBNull
        End Sub

        Public Sub SetShift_id_31ColumnNull()
            Me(Me.m_Staff_shiftTable.Shift_id_31Column) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' The null setters for Base_id and the audit columns below follow the same pattern; a
        ''' column that disallows nulls rejects the DBNull write with an exception from the DataRow
        ''' itself.
        ''' </summary>
        Public Sub SetBase_idColumnNull()
            Me(Me.m_Staff_shiftTable.Base_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Staff_shiftTable.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Staff_shiftTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Staff_shiftTable.Update_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Staff_shiftTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clearing Data_state leaves the row's RowState untouched, which DataRow tracks apart from
        ''' this enum column.
        ''' </summary>
        Public Sub SetData_stateColumnNull()
            Me(Me.m_Staff_shiftTable.Data_stateColumn) = System.Convert.DBNull
        End Sub

    End Class

#End Region

#Region "สถานที่จอดรถ"
    ''' <summary>
    ''' A second typed row class on the same pattern: one cached table, Integer, Date and enum
    ''' properties, then a null test and a null setter for each column.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Staff_use_templateRow
        Inherits System.Data.DataRow

        ''' <summary>
        ''' Set once in the constructor from Me.Table and used by every accessor to find its column.
        ''' </summary>
        Private m_Staff_use_templateTable As Staff_use_templateTable

        ''' <summary>
        ''' Only the matching table, through a DataRowBuilder, can build this row; the cast below
        ''' throws if the builder belongs to any other table type.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' Caching the cast table here means each property lookup is a field access plus a
            ' column accessor instead of a cast on every call.
            Me.m_Staff_use_templateTable = CType(Me.Table, Staff_use_templateTable)
        End Sub

        ''' <summary>
        ''' Unboxes the stored Staff_id; DBNull throws InvalidCastException, so check
        ''' IsStaff_idColumnNull when the row may be incomplete.
        ''' </summary>
        Public Property Staff_id() As Integer
            Get
                Return CType(Me(Me.m_Staff_use_templateTable.Staff_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Staff_use_templateTable.Staff_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Stored independently of Staff_id; a row can carry a value in one of the pair and DBNull
        ''' in the other, and this class does not check that the pair is filled together.
        ''' </summary>
        Public Property Template_id() As Integer
            Get
                Return CType(Me(Me.m_Staff_use_templateTable.Template_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Staff_use_templateTable.Template_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Same read and write rules as Base_id on Staff_shiftRow, but against this table's own
        ''' column.
        ''' </summary>
        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Staff_use_templateTable.Base_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Staff_use_templateTable.Base_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Converts the stored value to Date; an unset column throws on read, so detect it with
        ''' IsCreate_dateColumnNull.
        ''' </summary>
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Staff_use_templateTable.Create_dateColumn), Date)
            End Get
            Set(ByVal Value As Date)
                Me(Me.m_Staff_use_templateTable.Create_dateColumn) = Value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Staff_use_templateTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Staff_use_templateTable.Create_user_idColumn) = Value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Staff_use_templateTable.Update_dateColumn), Date)
            End Get
            Set(ByVal Value As Date)
                Me(Me.m_Staff_use_templateTable.Update_dateColumn) = Value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Staff_use_templateTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Staff_use_templateTable.Update_user_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Converted with CType to the DataState enumeration, which accepts an undefined numeric
        ''' value without error; a DBNull value throws instead.
        ''' </summary>
        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                Return CType(Me(Me.m_Staff_use_templateTable.Data_stateColumn), FENDAZA.Common.Enums.DataState)
            End Get
            Set(ByVal Value As FENDAZA.Common.Enums.DataState)
                Me(Me.m_Staff_use_templateTable.Data_stateColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' True only when Staff_id holds DBNull; zero counts as a value and returns False.
        ''' </summary>
        Public Function IsStaff_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Staff_use_templateTable.Staff_idColumn)
        End Function

        Public Function IsTemplate_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Staff_use_templateTable.Template_idColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Staff_use_templateTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Staff_use_templateTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Staff_use_templateTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Staff_use_templateTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Staff_use_templateTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Staff_use_templateTable.Data_stateColumn)
        End Function

        ''' <summary>
        ''' Writes DBNull through the indexer, after which IsStaff_idColumnNull returns True and the
        ''' Staff_id getter throws until a value is assigned again.
        ''' </summary>
        Public Sub SetStaff_idColumnNull()
            Me(Me.m_Staff_use_templateTable.Staff_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetTemplate_idColumnNull()
            Me(Me.m_Staff_use_templateTable.Template_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_Staff_use_templateTable.Base_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Staff_use_templateTable.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Staff_use_templateTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Staff_use_templateTable.Update_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Staff_use_templateTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Last null setter of the class; like the others it changes only the current value, and
        ''' the DataRow's own version tracking records the change.
        ''' </summary>
        Public Sub SetData_stateColumnNull()
            Me(Me.m_Staff_use_templateTable.Data_stateColumn) = System.Convert.DBNull
        End Sub

    End Class

#End Region

End Namespace
#End Region
