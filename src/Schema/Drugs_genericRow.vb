' Gives typed read and write access to one row of the generic-drug table, with each property
' mapped to its column through the owning table. The constructor casts the row's Table once into a
' field, and every getter, setter and null helper uses that field to pick the column. Text fields,
' several date-like fields kept as strings, real Date fields, integer ids and a DataState enum all
' pass through the base DataRow indexer. A DBNull cell makes its getter's cast fail, so the paired
' Is…ColumnNull function should come first whenever a column may be empty. The Set…ColumnNull subs
' are the way to clear one.
Namespace Schema
''' <summary>
''' The debugger steps over these generated-style accessors instead of stopping inside them.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Drugs_genericRow
    Inherits System.Data.DataRow
    
    ''' <summary>
    ''' Cached typed reference to the owning table, set once in the constructor and read by every
    ''' member below.
    ''' </summary>
    Private m_Drugs_genericTable As Drugs_genericTable
    
    ''' <summary>
    ''' Friend, so rows are built only through a DataRowBuilder supplied by the table.
    ''' </summary>
    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        ' InvalidCastException is thrown here if the row belongs to a table of another type, so
        ' later members can rely on the field's type.
        Me.m_Drugs_genericTable = CType(Table,Drugs_genericTable)
    End Sub
    
    Public Property Drugs_generic_id() As Integer
        Get
            ' Drugs_generic_id is read as Integer, and a DBNull cell throws InvalidCastException
            ' rather than returning 0.
            Return CType(Me(Me.m_Drugs_genericTable.Drugs_generic_idColumn),Integer)
        End Get
        Set
            ' The indexer checks the value against the column's DataType, and inside BeginEdit the
            ' change stays pending until EndEdit.
            Me(Me.m_Drugs_genericTable.Drugs_generic_idColumn) = value
        End Set
    End Property
    
    Public Property Yakkakizyun_code() As String
        Get
            ' String getters also throw on a DBNull cell instead of returning Nothing or an empty
            ' string, so call IsYakkakizyun_codeColumnNull first.
            Return CType(Me(Me.m_Drugs_genericTable.Yakkakizyun_codeColumn),String)
        End Get
        Set
            Me(Me.m_Drugs_genericTable.Yakkakizyun_codeColumn) = value
        End Set
    End Property
    
    Public Property Ingredients_name() As String
        Get
            Return CType(Me(Me.m_Drugs_genericTable.Ingredients_nameColumn),String)
        End Get
        Set
            Me(Me.m_Drugs_genericTable.Ingredients_nameColumn) = value
        End Set
    End Property
    
    Public Property Name() As String
        Get
            ' Name is a column of this table, read the same way as the other string columns.
            Return CType(Me(Me.m_Drugs_genericTable.NameColumn),String)
        End Get
        Set
            Me(Me.m_Drugs_genericTable.NameColumn) = value
        End Set
    End Property
    
    Public Property Generic_kbn() As String
        Get
            Return CType(Me(Me.m_Drugs_genericTable.Generic_kbnColumn),String)
        End Get
        Set
            Me(Me.m_Drugs_genericTable.Generic_kbnColumn) = value
        End Set
    End Property
    
    ''' <summary>
    ''' Henkou_date is typed String rather than Date, so its value comes back as stored text with no
    ''' parsing, and any comparison on it is textual.
    ''' </summary>
    Public Property Henkou_date() As String
        Get
            Return CType(Me(Me.m_Drugs_genericTable.Henkou_dateColumn),String)
        End Get
        Set
            Me(Me.m_Drugs_genericTable.Henkou_dateColumn) = value
        End Set
    End Property
    
    ''' <summary>
    ''' Keika_date is likewise a string, unlike Start_date and End_date, which convert to Date.
    ''' </summary>
    Public Property Keika_date() As String
        Get
            Return CType(Me(Me.m_Drugs_genericTable.Keika_dateColumn),String)
        End Get
        Set
            Me(Me.m_Drugs_genericTable.Keika_dateColumn) = value
        End Set
    End Property
    
    Public Property Remark() As String
        Get
            Return CType(Me(Me.m_Drugs_genericTable.RemarkColumn),String)
        End Get
        Set
            Me(Me.m_Drugs_genericTable.RemarkColumn) = value
        End Set
    End Property
    
    Public Property Start_date() As Date
        Get
            ' Start_date is cast to Date, so the cell must hold a date value or the cast fails.
            Return CType(Me(Me.m_Drugs_genericTable.Start_dateColumn),Date)
        End Get
        Set
            Me(Me.m_Drugs_genericTable.Start_dateColumn) = value
        End Set
    End Property
    
    Public Property End_date() As Date
        Get
            Return CType(Me(Me.m_Drugs_genericTable.End_dateColumn),Date)
        End Get
        Set
            ' No ordering between Start_date and End_date is enforced by this setter; any rule on
            ' that range must come from elsewhere.
            Me(Me.m_Drugs_genericTable.End_dateColumn) = value
        End Set
    End Property
    
    Public Property Base_id() As Integer
        Get
            ' Base_id and the create and update ids are plain Integer casts, with the same DBNull
            ' failure as the other getters.
            Return CType(Me(Me.m_Drugs_genericTable.Base_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Drugs_genericTable.Base_idColumn) = value
        End Set
    End Property
    
    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.m_Drugs_genericTable.Create_dateColumn),Date)
        End Get
        Set
            Me(Me.m_Drugs_genericTable.Create_dateColumn) = value
        End Set
    End Property
    
    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_Drugs_genericTable.Create_user_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Drugs_genericTable.Create_user_idColumn) = value
        End Set
    End Property
    
    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_Drugs_genericTable.Update_dateColumn),Date)
        End Get
        Set
            Me(Me.m_Drugs_genericTable.Update_dateColumn) = value
        End Set
    End Property
    
    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_Drugs_genericTable.Update_user_idColumn),Integer)
        End Get
        Set
            Me(Me.m_Drugs_genericTable.Update_user_idColumn) = value
        End Set
    End Property
    
    Public Property Data_state() As FENDAZA.Common.Enums.DataState
        Get
            ' The value is cast to the DataState enum, so the cell must hold something that
            ' converts to that type.
            Return CType(Me(Me.m_Drugs_genericTable.Data_stateColumn),FENDAZA.Common.Enums.DataState)
        End Get
        Set
            Me(Me.m_Drugs_genericTable.Data_stateColumn) = value
        End Set
    End Property
    
    Public Function IsDrugs_generic_idColumnNull() As Boolean
        ' IsNull only compares the cell with DBNull, which makes these functions the safe way to
        ' probe before a getter.
        Return Me.IsNull(Me.m_Drugs_genericTable.Drugs_generic_idColumn)
    End Function
    
    Public Function IsYakkakizyun_codeColumnNull() As Boolean
        Return Me.IsNull(Me.m_Drugs_genericTable.Yakkakizyun_codeColumn)
    End Function
    
    Public Function IsIngredients_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Drugs_genericTable.Ingredients_nameColumn)
    End Function
    
    Public Function IsNameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Drugs_genericTable.NameColumn)
    End Function
    
    Public Function IsGeneric_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.m_Drugs_genericTable.Generic_kbnColumn)
    End Function
    
    Public Function IsHenkou_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Drugs_genericTable.Henkou_dateColumn)
    End Function
    
    Public Function IsKeika_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Drugs_genericTable.Keika_dateColumn)
    End Function
    
    ''' <summary>
    ''' Remark is the column most likely to be optional, so a caller should use this check before
    ''' reading it.
    ''' </summary>
    Public Function IsRemarkColumnNull() As Boolean
        Return Me.IsNull(Me.m_Drugs_genericTable.RemarkColumn)
    End Function
    
    Public Function IsStart_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Drugs_genericTable.Start_dateColumn)
    End Function
    
    Public Function IsEnd_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Drugs_genericTable.End_dateColumn)
    End Function
    
    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Drugs_genericTable.Base_idColumn)
    End Function
    
    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Drugs_genericTable.Create_dateColumn)
    End Function
    
    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Drugs_genericTable.Create_user_idColumn)
    End Function
    
    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Drugs_genericTable.Update_dateColumn)
    End Function
    
    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Drugs_genericTable.Update_user_idColumn)
    End Function
    
    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Drugs_genericTable.Data_stateColumn)
    End Function
    
    Public Sub SetDrugs_generic_idColumnNull()
        ' Writing Convert.DBNull marks the cell as null, and the Drugs_generic_id getter then
        ' throws until a value is set again.
        Me(Me.m_Drugs_genericTable.Drugs_generic_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetYakkakizyun_codeColumnNull()
        ' Clears the code column; IsYakkakizyun_codeColumnNull returns True afterwards.
        Me(Me.m_Drugs_genericTable.Yakkakizyun_codeColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetIngredients_nameColumnNull()
        Me(Me.m_Drugs_genericTable.Ingredients_nameColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetNameColumnNull()
        Me(Me.m_Drugs_genericTable.NameColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetGeneric_kbnColumnNull()
        Me(Me.m_Drugs_genericTable.Generic_kbnColumn) = System.Convert.DBNull
    End Sub
    
    ''' <summary>
    ''' The string-typed date columns are cleared with DBNull too, not with an empty string.
    ''' </summary>
    Public Sub SetHenkou_dateColumnNull()
        Me(Me.m_Drugs_genericTable.Henkou_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetKeika_dateColumnNull()
        Me(Me.m_Drugs_genericTable.Keika_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetRemarkColumnNull()
        Me(Me.m_Drugs_genericTable.RemarkColumn) = System.Convert.DBNull
    End Sub
    
    ''' <summary>
    ''' Clearing Start_date leaves End_date unchanged, since each helper touches only its own
    ''' column.
    ''' </summary>
    Public Sub SetStart_dateColumnNull()
        Me(Me.m_Drugs_genericTable.Start_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetEnd_dateColumnNull()
        Me(Me.m_Drugs_genericTable.End_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetBase_idColumnNull()
        Me(Me.m_Drugs_genericTable.Base_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Drugs_genericTable.Create_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Drugs_genericTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Drugs_genericTable.Update_dateColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Drugs_genericTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub
    
    Public Sub SetData_stateColumnNull()
        ' Clears the state column, so Data_state reads throw until a new enum value is assigned.
        Me(Me.m_Drugs_genericTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class
End Namespace
