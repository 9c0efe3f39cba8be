' Typed row classes over System.Data.DataRow for three tables, each turning every column of its
' table into a strongly typed property with a matching null test and null setter. Each row casts
' its owning table once in its constructor and keeps it, so every accessor reaches its DataColumn
' object through that cached table instead of looking the column up by name. Getters read the cell
' and convert it with CType, setters write back through the DataRow indexer, and the
' SetXxxColumnNull methods store DBNull. The getters cannot return DBNull, so callers test
' IsXxxColumnNull before reading a column that may be empty.
Imports FENDAZA.Common


Namespace Schema

''' <summary>
''' DebuggerStepThrough makes the debugger step over these one-line accessors rather than into them,
''' so stepping through caller code is not interrupted by every column read or write.
''' </summary>
<Global.System.Diagnostics.DebuggerStepThrough()> _
Public Class InfectionRow
    Inherits Global.System.Data.DataRow

    ''' <summary>
    ''' The owning table, already cast to its typed class, gives each accessor direct access to the
    ''' column objects, for example Infection_idColumn, without a name lookup or a repeated cast.
    ''' </summary>
    Private m_InfectionTable As InfectionTable

    ''' <summary>
    ''' A DataRowBuilder is only handed out by the framework when a DataTable builds a row, so
    ''' instances come from the table's row creation (NewRow or a fill or load), never from a direct
    ''' New in other code.
    ''' </summary>
    Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
        MyBase.New(rb)
        ' The cast runs once per row. If the row were built by a table of any other class, CType
        ' would throw InvalidCastException here, so an InfectionRow always belongs to an
        ' InfectionTable.
        Me.m_InfectionTable = CType(Me.Table, InfectionTable)
    End Sub

    Public Property Infection_id() As Integer
        Get
            ' The cell comes back as Object and CType converts it to Integer. A DBNull cell cannot
            ' become an Integer and the conversion throws InvalidCastException, which is why
            ' IsInfection_idColumnNull exists.
            Return CType(Me(Me.m_InfectionTable.Infection_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            ' Writing through the indexer runs the column's type conversion and raises the table's
            ' column-changing events. A row already added to the table moves from Unchanged to
            ' Modified unless it is inside an edit.
            Me(Me.m_InfectionTable.Infection_idColumn) = value
        End Set
    End Property

    Public Property Infection_name() As String
        Get
            ' Unlike the Integer and Date getters, this one converts to a reference type. The null
            ' test below is still the reliable way to tell an empty name from a stored one.
            Return CType(Me(Me.m_InfectionTable.Infection_nameColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_InfectionTable.Infection_nameColumn) = value
        End Set
    End Property

    Public Property Infection_category() As Enums.InfectionCategory
        Get
            ' CType to the enum keeps the stored number without checking it. A cell holding 3
            ' comes back as the InfectionCategory value whose underlying number is 3, even if no
            ' member of the enum is defined with that number.
            Return CType(Me(Me.m_InfectionTable.Infection_categoryColumn), Enums.InfectionCategory)
        End Get
        Set(ByVal value As Enums.InfectionCategory)
            ' The enum value is handed to the DataColumn, which converts it to its own DataType
            ' and throws ArgumentException if it cannot store it.
            Me(Me.m_InfectionTable.Infection_categoryColumn) = value
        End Set
    End Property

    Public Property Back_color() As Integer
        Get
            ' The colour is kept and returned as a plain Integer. No conversion to or from any
            ' colour type happens in this row.
            Return CType(Me(Me.m_InfectionTable.Back_colorColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_InfectionTable.Back_colorColumn) = value
        End Set
    End Property

    Public Property Seq() As Integer
        Get
            ' Seq is read and written as given. This row does not check it for uniqueness or order
            ' against other rows.
            Return CType(Me(Me.m_InfectionTable.SeqColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_InfectionTable.SeqColumn) = value
        End Set
    End Property

    Public Property Expire_date() As Date
        Get
            ' An empty expiry date reads as DBNull and cannot be converted to Date, so check
            ' IsExpire_dateColumnNull before reading.
            Return CType(Me(Me.m_InfectionTable.Expire_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_InfectionTable.Expire_dateColumn) = value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            ' Base_id is a bare Integer. Nothing in this row relates it to another table.
            Return CType(Me(Me.m_InfectionTable.Base_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_InfectionTable.Base_idColumn) = value
        End Set
    End Property

    Public Property Create_date() As Date
        Get
            ' The create and update columns are never filled by this class itself. Code that saves
            ' the row must set Create_date, Create_user_id, Update_date and Update_user_id.
            Return CType(Me(Me.m_InfectionTable.Create_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_InfectionTable.Create_dateColumn) = value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_InfectionTable.Create_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_InfectionTable.Create_user_idColumn) = value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_InfectionTable.Update_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_InfectionTable.Update_dateColumn) = value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            ' As with every Integer getter here, a null user id throws on read instead of
            ' returning 0.
            Return CType(Me(Me.m_InfectionTable.Update_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_InfectionTable.Update_user_idColumn) = value
        End Set
    End Property

    Public Property Data_state() As Enums.DataState
        Get
            ' Same conversion rule as Infection_category: the stored number is cast to DataState
            ' without checking that it names a defined member.
            Return CType(Me(Me.m_InfectionTable.Data_stateColumn), Enums.DataState)
        End Get
        Set(ByVal value As Enums.DataState)
            Me(Me.m_InfectionTable.Data_stateColumn) = value
        End Set
    End Property

    ''' <summary>
    ''' Each IsXxxColumnNull pairs with the getter of the same column. A true result means that
    ''' getter would fail on the DBNull cell.
    ''' </summary>
    Public Function IsInfection_idColumnNull() As Boolean
        ' DataRow.IsNull with a DataColumn checks the cell directly, without converting it, so it
        ' is safe to call on any column type.
        Return Me.IsNull(Me.m_InfectionTable.Infection_idColumn)
    End Function

    Public Function IsInfection_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_InfectionTable.Infection_nameColumn)
    End Function

    Public Function IsInfection_categoryColumnNull() As Boolean
        Return Me.IsNull(Me.m_InfectionTable.Infection_categoryColumn)
    End Function

    Public Function IsBack_colorColumnNull() As Boolean
        Return Me.IsNull(Me.m_InfectionTable.Back_colorColumn)
    End Function

    Public Function IsSeqColumnNull() As Boolean
        Return Me.IsNull(Me.m_InfectionTable.SeqColumn)
    End Function

    Public Function IsExpire_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_InfectionTable.Expire_dateColumn)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_InfectionTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_InfectionTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_InfectionTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_InfectionTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_InfectionTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_InfectionTable.Data_stateColumn)
    End Function

    Public Sub SetInfection_idColumnNull()
        ' Stores DBNull.Value in the cell. If the column does not allow nulls, the DataRow rejects
        ' this with NoNullAllowedException.
        Me(Me.m_InfectionTable.Infection_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetInfection_nameColumnNull()
        Me(Me.m_InfectionTable.Infection_nameColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetInfection_categoryColumnNull()
        ' After this call Infection_category cannot be read until a value is set again, because
        ' the enum cast fails on DBNull.
        Me(Me.m_InfectionTable.Infection_categoryColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetBack_colorColumnNull()
        Me(Me.m_InfectionTable.Back_colorColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetSeqColumnNull()
        Me(Me.m_InfectionTable.SeqColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetExpire_dateColumnNull()
        ' Clearing the expiry date makes IsExpire_dateColumnNull return True and makes the
        ' Expire_date getter throw.
        Me(Me.m_InfectionTable.Expire_dateColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetBase_idColumnNull()
        Me(Me.m_InfectionTable.Base_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_InfectionTable.Create_dateColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_InfectionTable.Create_user_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_InfectionTable.Update_dateColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_InfectionTable.Update_user_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetData_stateColumnNull()
        ' Clearing Data_state has the same read rule as the other enum column: test
        ' IsData_stateColumnNull before reading.
        Me(Me.m_InfectionTable.Data_stateColumn) = Global.System.Convert.DBNull
    End Sub
End Class

''' <summary>
''' Typed row for the InputcdTable. It follows the same pattern as InfectionRow: one cached table, a
''' typed property per column, and a null test and null setter per column.
''' </summary>
<Global.System.Diagnostics.DebuggerStepThrough()> _
Public Class InputcdRow
    Inherits Global.System.Data.DataRow

    ''' <summary>
    ''' Cached InputcdTable that every accessor in this class uses to reach its DataColumn objects.
    ''' </summary>
    Private m_InputcdTable As InputcdTable

    ''' <summary>
    ''' Like the other rows, this one is only created by its table through the framework's
    ''' DataRowBuilder.
    ''' </summary>
    Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
        MyBase.New(rb)
        ' Throws InvalidCastException if the building table is not an InputcdTable, so every later
        ' accessor can rely on the cached table's column properties.
        Me.m_InputcdTable = CType(Me.Table, InputcdTable)
    End Sub

    Public Property Code_category() As String
        Get
            ' The code category is a String column, converted from the cell with CType.
            Return CType(Me(Me.m_InputcdTable.Code_categoryColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_InputcdTable.Code_categoryColumn) = value
        End Set
    End Property

    Public Property Input_code() As String
        Get
            ' Input_code is stored as text, so codes keep any leading zeros exactly as written.
            Return CType(Me(Me.m_InputcdTable.Input_codeColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_InputcdTable.Input_codeColumn) = value
        End Set
    End Property

    Public Property Medical_division() As String
        Get
            Return CType(Me(Me.m_InputcdTable.Medical_divisionColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_InputcdTable.Medical_divisionColumn) = value
        End Set
    End Property

    Public Property Set_code() As String
        Get
            ' InputsetRow also has a Set_code column. This row stores its own value and enforces
            ' no link between the two tables.
            Return CType(Me(Me.m_InputcdTable.Set_codeColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_InputcdTable.Set_codeColumn) = value
        End Set
    End Property

    Public Property Disp_no() As Integer
        Get
            ' Disp_no is an Integer. A null display number throws InvalidCastException on read, so
            ' sorting code should test IsDisp_noColumnNull first.
            Return CType(Me(Me.m_InputcdTable.Disp_noColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_InputcdTable.Disp_noColumn) = value
        End Set
    End Property

    Public Property Disp_name() As String
        Get
            Return CType(Me(Me.m_InputcdTable.Disp_nameColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_InputcdTable.Disp_nameColumn) = value
        End Set
    End Property

    Public Property Start_date() As Date
        Get
            ' The start date is read and written independently of End_date. This row does not
            ' check that start comes before end.
            Return CType(Me(Me.m_InputcdTable.Start_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_InputcdTable.Start_dateColumn) = value
        End Set
    End Property

    Public Property End_date() As Date
        Get
            ' End_date may be null. Test IsEnd_dateColumnNull before reading, since a DBNull cell
            ' cannot be converted to Date.
            Return CType(Me(Me.m_InputcdTable.End_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_InputcdTable.End_dateColumn) = value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return CType(Me(Me.m_InputcdTable.Base_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_InputcdTable.Base_idColumn) = value
        End Set
    End Property

    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.m_InputcdTable.Create_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_InputcdTable.Create_dateColumn) = value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_InputcdTable.Create_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_InputcdTable.Create_user_idColumn) = value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_InputcdTable.Update_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_InputcdTable.Update_dateColumn) = value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_InputcdTable.Update_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_InputcdTable.Update_user_idColumn) = value
        End Set
    End Property

    Public Property Data_state() As Enums.DataState
        Get
            ' The stored number is cast to DataState with no check that it names a defined member.
            Return CType(Me(Me.m_InputcdTable.Data_stateColumn), Enums.DataState)
        End Get
        Set(ByVal value As Enums.DataState)
            Me(Me.m_InputcdTable.Data_stateColumn) = value
        End Set
    End Property

    Public Property Dosage_flag() As Integer
        Get
            ' Dosage_flag is stored and returned as any Integer. This row does not limit it to
            ' particular values.
            Return CType(Me(Me.m_InputcdTable.Dosage_flagColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_InputcdTable.Dosage_flagColumn) = value
        End Set
    End Property

    ''' <summary>
    ''' True means the Code_category cell holds DBNull.
    ''' </summary>
    Public Function IsCode_categoryColumnNull() As Boolean
        Return Me.IsNull(Me.m_InputcdTable.Code_categoryColumn)
    End Function

    Public Function IsInput_codeColumnNull() As Boolean
        Return Me.IsNull(Me.m_InputcdTable.Input_codeColumn)
    End Function

    Public Function IsMedical_divisionColumnNull() As Boolean
        Return Me.IsNull(Me.m_InputcdTable.Medical_divisionColumn)
    End Function

    Public Function IsSet_codeColumnNull() As Boolean
        Return Me.IsNull(Me.m_InputcdTable.Set_codeColumn)
    End Function

    Public Function IsDisp_noColumnNull() As Boolean
        Return Me.IsNull(Me.m_InputcdTable.Disp_noColumn)
    End Function

    Public Function IsDisp_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_InputcdTable.Disp_nameColumn)
    End Function

    Public Function IsStart_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_InputcdTable.Start_dateColumn)
    End Function

    ''' <summary>
    ''' Lets callers tell an open-ended entry, with a null end date, apart from one that has an end
    ''' date, without triggering the Date conversion failure.
    ''' </summary>
    Public Function IsEnd_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_InputcdTable.End_dateColumn)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_InputcdTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_InputcdTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_InputcdTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_InputcdTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_InputcdTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_InputcdTable.Data_stateColumn)
    End Function

    ''' <summary>
    ''' Dosage_flag is the only column that InputcdRow has and the other two row classes lack. Its
    ''' null test follows the same IsNull pattern.
    ''' </summary>
    Public Function IsDosage_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_InputcdTable.Dosage_flagColumn)
    End Function

    Public Sub SetCode_categoryColumnNull()
        ' Fails with NoNullAllowedException if the column disallows nulls. Otherwise the category
        ' reads as null until it is set again.
        Me(Me.m_InputcdTable.Code_categoryColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetInput_codeColumnNull()
        Me(Me.m_InputcdTable.Input_codeColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetMedical_divisionColumnNull()
        Me(Me.m_InputcdTable.Medical_divisionColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetSet_codeColumnNull()
        Me(Me.m_InputcdTable.Set_codeColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetDisp_noColumnNull()
        Me(Me.m_InputcdTable.Disp_noColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetDisp_nameColumnNull()
        Me(Me.m_InputcdTable.Disp_nameColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetStart_dateColumnNull()
        Me(Me.m_InputcdTable.Start_dateColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetEnd_dateColumnNull()
        ' Clearing End_date stores DBNull rather than any sentinel date.
        Me(Me.m_InputcdTable.End_dateColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetBase_idColumnNull()
        Me(Me.m_InputcdTable.Base_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_InputcdTable.Create_dateColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_InputcdTable.Create_user_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_InputcdTable.Update_dateColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_InputcdTable.Update_user_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetData_stateColumnNull()
        Me(Me.m_InputcdTable.Data_stateColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetDosage_flagColumnNull()
        ' After this call the Dosage_flag getter throws until a value is assigned again.
        Me(Me.m_InputcdTable.Dosage_flagColumn) = Global.System.Convert.DBNull
    End Sub
End Class

''' <summary>
''' Typed row for the InputsetTable. Besides the shared audit columns, it holds two Decimal amounts,
''' a count, four free-text input values and a Decimal conversion column.
''' </summary>
<Global.System.Diagnostics.DebuggerStepThrough()> _
Public Class InputsetRow
    Inherits Global.System.Data.DataRow

    ''' <summary>
    ''' Cached InputsetTable through which every property and null method in this class reaches its
    ''' column.
    ''' </summary>
    Private m_InputsetTable As InputsetTable

    ''' <summary>
    ''' Created only by its table through the framework's DataRowBuilder.
    ''' </summary>
    Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
        MyBase.New(rb)
        ' One cast per row. A table of another class causes InvalidCastException here instead of
        ' on every access.
        Me.m_InputsetTable = CType(Me.Table, InputsetTable)
    End Sub

    Public Property Set_code() As String
        Get
            ' Set_code is text. Together with Set_id below it is stored as given, and no
            ' uniqueness is checked by this row.
            Return CType(Me(Me.m_InputsetTable.Set_codeColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_InputsetTable.Set_codeColumn) = value
        End Set
    End Property

    Public Property Set_id() As Integer
        Get
            ' Set_id is an Integer. A DBNull cell makes this getter throw, so check
            ' IsSet_idColumnNull first.
            Return CType(Me(Me.m_InputsetTable.Set_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_InputsetTable.Set_idColumn) = value
        End Set
    End Property

    Public Property Input_code() As String
        Get
            Return CType(Me(Me.m_InputsetTable.Input_codeColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_InputsetTable.Input_codeColumn) = value
        End Set
    End Property

    Public Property Amount1() As Decimal
        Get
            ' Amount1 uses Decimal, so a stored 0.1 reads back exactly, without the rounding that
            ' a Double would bring.
            Return CType(Me(Me.m_InputsetTable.Amount1Column), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_InputsetTable.Amount1Column) = value
        End Set
    End Property

    Public Property Amount2() As Decimal
        Get
            ' Amount2 is independent of Amount1. This row does not combine them or check one
            ' against the other.
            Return CType(Me(Me.m_InputsetTable.Amount2Column), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_InputsetTable.Amount2Column) = value
        End Set
    End Property

    Public Property Count_number() As Integer
        Get
            ' The count is an Integer. No lower or upper bound is enforced here.
            Return CType(Me(Me.m_InputsetTable.Count_numberColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_InputsetTable.Count_numberColumn) = value
        End Set
    End Property

    Public Property Comment() As String
        Get
            ' The free-text comment converts with CType like the other String columns.
            Return CType(Me(Me.m_InputsetTable.CommentColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_InputsetTable.CommentColumn) = value
        End Set
    End Property

    Public Property Input_value1() As String
        Get
            ' Input_value1 through Input_value4 are four separate String columns. This row gives
            ' them no structure beyond their text.
            Return CType(Me(Me.m_InputsetTable.Input_value1Column), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_InputsetTable.Input_value1Column) = value
        End Set
    End Property

    Public Property Input_value2() As String
        Get
            Return CType(Me(Me.m_InputsetTable.Input_value2Column), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_InputsetTable.Input_value2Column) = value
        End Set
    End Property

    Public Property Input_value3() As String
        Get
            Return CType(Me(Me.m_InputsetTable.Input_value3Column), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_InputsetTable.Input_value3Column) = value
        End Set
    End Property

    Public Property Input_value4() As String
        Get
            Return CType(Me(Me.m_InputsetTable.Input_value4Column), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_InputsetTable.Input_value4Column) = value
        End Set
    End Property

    Public Property Input_division() As String
        Get
            ' Input_division is text, read and written without validation.
            Return CType(Me(Me.m_InputsetTable.Input_divisionColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_InputsetTable.Input_divisionColumn) = value
        End Set
    End Property

    ''' <summary>
    ''' The name is written in brackets. Because this class has a member named Convert, the null
    ''' setters below must spell out Global.System.Convert to reach the framework type instead of
    ''' this property.
    ''' </summary>
    Public Property [Convert]() As Decimal
        Get
            ' The conversion value is a Decimal. A DBNull cell throws on read, so test
            ' IsConvertColumnNull first.
            Return CType(Me(Me.m_InputsetTable.ConvertColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_InputsetTable.ConvertColumn) = value
        End Set
    End Property

    Public Property Start_date() As Date
        Get
            ' The start and end dates are separate Date columns, and this row does not check that
            ' one comes before the other.
            Return CType(Me(Me.m_InputsetTable.Start_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_InputsetTable.Start_dateColumn) = value
        End Set
    End Property

    Public Property End_date() As Date
        Get
            Return CType(Me(Me.m_InputsetTable.End_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_InputsetTable.End_dateColumn) = value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return CType(Me(Me.m_InputsetTable.Base_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_InputsetTable.Base_idColumn) = value
        End Set
    End Property

    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.m_InputsetTable.Create_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_InputsetTable.Create_dateColumn) = value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_InputsetTable.Create_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_InputsetTable.Create_user_idColumn) = value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_InputsetTable.Update_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_InputsetTable.Update_dateColumn) = value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_InputsetTable.Update_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_InputsetTable.Update_user_idColumn) = value
        End Set
    End Property

    Public Property Data_state() As Enums.DataState
        Get
            ' The stored number is cast to DataState without checking that it names a defined
            ' member.
            Return CType(Me(Me.m_InputsetTable.Data_stateColumn), Enums.DataState)
        End Get
        Set(ByVal value As Enums.DataState)
            Me(Me.m_InputsetTable.Data_stateColumn) = value
        End Set
    End Property

    ''' <summary>
    ''' True means the Set_code cell holds DBNull.
    ''' </summary>
    Public Function IsSet_codeColumnNull() As Boolean
        Return Me.IsNull(Me.m_InputsetTable.Set_codeColumn)
    End Function

    Public Function IsSet_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_InputsetTable.Set_idColumn)
    End Function

    Public Function IsInput_codeColumnNull() As Boolean
        Return Me.IsNull(Me.m_InputsetTable.Input_codeColumn)
    End Function

    ''' <summary>
    ''' Test this before reading Amount1, because converting DBNull to Decimal fails.
    ''' </summary>
    Public Function IsAmount1ColumnNull() As Boolean
        Return Me.IsNull(Me.m_InputsetTable.Amount1Column)
    End Function

    Public Function IsAmount2ColumnNull() As Boolean
        Return Me.IsNull(Me.m_InputsetTable.Amount2Column)
    End Function

    Public Function IsCount_numberColumnNull() As Boolean
        Return Me.IsNull(Me.m_InputsetTable.Count_numberColumn)
    End Function

    Public Function IsCommentColumnNull() As Boolean
        Return Me.IsNull(Me.m_InputsetTable.CommentColumn)
    End Function

    Public Function IsInput_value1ColumnNull() As Boolean
        Return Me.IsNull(Me.m_InputsetTable.Input_value1Column)
    End Function

    Public Function IsInput_value2ColumnNull() As Boolean
        Return Me.IsNull(Me.m_InputsetTable.Input_value2Column)
    End Function

    Public Function IsInput_value3ColumnNull() As Boolean
        Return Me.IsNull(Me.m_InputsetTable.Input_value3Column)
    End Function

    Public Function IsInput_value4ColumnNull() As Boolean
        Return Me.IsNull(Me.m_InputsetTable.Input_value4Column)
    End Function

    Public Function IsInput_divisionColumnNull() As Boolean
        Return Me.IsNull(Me.m_InputsetTable.Input_divisionColumn)
    End Function

    ''' <summary>
    ''' Pairs with the [Convert] property, reporting whether its Decimal cell holds DBNull.
    ''' </summary>
    Public Function IsConvertColumnNull() As Boolean
        Return Me.IsNull(Me.m_InputsetTable.ConvertColumn)
    End Function

    Public Function IsStart_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_InputsetTable.Start_dateColumn)
    End Function

    Public Function IsEnd_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_InputsetTable.End_dateColumn)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_InputsetTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_InputsetTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_InputsetTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_InputsetTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_InputsetTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_InputsetTable.Data_stateColumn)
    End Function

    Public Sub SetSet_codeColumnNull()
        ' Stores DBNull.Value, which the DataRow refuses with NoNullAllowedException if the column
        ' disallows nulls.
        Me(Me.m_InputsetTable.Set_codeColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetSet_idColumnNull()
        Me(Me.m_InputsetTable.Set_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetInput_codeColumnNull()
        Me(Me.m_InputsetTable.Input_codeColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetAmount1ColumnNull()
        ' Clears Amount1 to DBNull, not to zero. A later read throws rather than returning 0.
        Me(Me.m_InputsetTable.Amount1Column) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetAmount2ColumnNull()
        Me(Me.m_InputsetTable.Amount2Column) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetCount_numberColumnNull()
        Me(Me.m_InputsetTable.Count_numberColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetCommentColumnNull()
        Me(Me.m_InputsetTable.CommentColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetInput_value1ColumnNull()
        Me(Me.m_InputsetTable.Input_value1Column) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetInput_value2ColumnNull()
        Me(Me.m_InputsetTable.Input_value2Column) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetInput_value3ColumnNull()
        Me(Me.m_InputsetTable.Input_value3Column) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetInput_value4ColumnNull()
        Me(Me.m_InputsetTable.Input_value4Column) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetInput_divisionColumnNull()
        Me(Me.m_InputsetTable.Input_divisionColumn) = Global.System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Global.System.Convert.DBNull is fully qualified here because the unqualified name Convert
    ''' inside this class would resolve to the row's own [Convert] property.
    ''' </summary>
    Public Sub SetConvertColumnNull()
        Me(Me.m_InputsetTable.ConvertColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetStart_dateColumnNull()
        Me(Me.m_InputsetTable.Start_dateColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetEnd_dateColumnNull()
        Me(Me.m_InputsetTable.End_dateColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetBase_idColumnNull()
        Me(Me.m_InputsetTable.Base_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_InputsetTable.Create_dateColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_InputsetTable.Create_user_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_InputsetTable.Update_dateColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_InputsetTable.Update_user_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetData_stateColumnNull()
        ' Clears Data_state. Until a new value is set, IsData_stateColumnNull returns True and the
        ' getter throws.
        Me(Me.m_InputsetTable.Data_stateColumn) = Global.System.Convert.DBNull
    End Sub
End Class

End Namespace
