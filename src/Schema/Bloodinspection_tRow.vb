' Wraps one row of a Bloodinspection_tTable so each column can be read and written as a typed
' property instead of through the untyped DataRow indexer. Every member goes through the table
' reference cached in the constructor and uses that table's column objects, so the row only works
' inside that table type. Getters cast the stored object to the property type, and setters write
' through the indexer. The paired Is...ColumnNull and Set...ColumnNull methods test for and store
' DBNull. Callers should make the matching Is...Null check before reading any column that may hold
' DBNull.
Namespace Schema
    ''' <summary>
    ''' Makes the debugger step over this class's accessors when stepping through calling code.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute()> _
    Public Class Bloodinspection_tRow
        Inherits System.Data.DataRow

        ''' <summary>
        ''' Typed reference to the owning table, set once in the constructor; every accessor reads
        ''' its column objects from here rather than re-casting Me.Table on each call.
        ''' </summary>
        Private m_Bloodinspection_tTable As Bloodinspection_tTable

        ''' <summary>
        ''' Friend, and it takes a DataRowBuilder, so rows come from the DataTable row-creation path
        ''' rather than from New in other assemblies.
        ''' </summary>
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The base constructor has already attached the row to its table, so Me.Table is set
            ' here; the cast throws InvalidCastException if that table is not a
            ' Bloodinspection_tTable, which lets every accessor rely on the typed column
            ' properties.
            Me.m_Bloodinspection_tTable = CType(Me.Table, Bloodinspection_tTable)
        End Sub
#Region "Property"
        ''' <summary>
        ''' The property accessors in this region map one-to-one to column objects on the cached
        ''' table; the column's DataType, not the property type, decides what the indexer accepts
        ''' and stores.
        ''' </summary>
        Public Property Bloodinspection_id() As Integer
            Get
                ' Reading a column that holds DBNull throws InvalidCastException, because CType
                ' cannot turn DBNull into Integer; the same holds for every getter here, so test
                ' with IsBloodinspection_idColumnNull first when the value may be missing.
                Return CType(Me(Me.m_Bloodinspection_tTable.Bloodinspection_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                ' Indexer assignment checks the value against the column's type and constraints
                ' and raises the table's column-change events; outside BeginEdit it also moves an
                ' Unchanged row to Modified.
                Me(Me.m_Bloodinspection_tTable.Bloodinspection_idColumn) = value
            End Set
        End Property
        Public Property Patient_id() As Integer
            Get
                Return CType(Me(Me.m_Bloodinspection_tTable.Patient_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Bloodinspection_tTable.Patient_idColumn) = value
            End Set
        End Property
        Public Property Examination_date() As Date
            Get
                Return CType(Me(Me.m_Bloodinspection_tTable.Examination_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Bloodinspection_tTable.Examination_dateColumn) = value
            End Set
        End Property
        ''' <summary>
        ''' Example: on a row whose Seq holds DBNull, IsSeqColumnNull returns True and reading Seq
        ''' throws; after Seq = 3, the check returns False and Seq returns 3.
        ''' </summary>
        Public Property Seq() As Integer
            Get
                Return CType(Me(Me.m_Bloodinspection_tTable.SeqColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Bloodinspection_tTable.SeqColumn) = value
            End Set
        End Property
        Public Property Nyubi() As String
            Get
                ' String getters also throw on DBNull rather than returning Nothing or an empty
                ' string, so a missing Nyubi has to be detected with IsNyubiColumnNull before
                ' reading.
                Return CType(Me(Me.m_Bloodinspection_tTable.NyubiColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bloodinspection_tTable.NyubiColumn) = value
            End Set
        End Property
        Public Property Yoketsu() As String
            Get
                Return CType(Me(Me.m_Bloodinspection_tTable.YoketsuColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bloodinspection_tTable.YoketsuColumn) = value
            End Set
        End Property
        Public Property Inspection_code() As String
            Get
                Return CType(Me(Me.m_Bloodinspection_tTable.Inspection_codeColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bloodinspection_tTable.Inspection_codeColumn) = value
            End Set
        End Property
        Public Property Inspection_name() As String
            Get
                Return CType(Me(Me.m_Bloodinspection_tTable.Inspection_nameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bloodinspection_tTable.Inspection_nameColumn) = value
            End Set
        End Property
        Public Property Inspection_result() As String
            Get
                Return CType(Me(Me.m_Bloodinspection_tTable.Inspection_resultColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bloodinspection_tTable.Inspection_resultColumn) = value
            End Set
        End Property
        Public Property Komento1() As String
            Get
                Return CType(Me(Me.m_Bloodinspection_tTable.Komento1Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bloodinspection_tTable.Komento1Column) = value
            End Set
        End Property
        Public Property Komento2() As String
            Get
                Return CType(Me(Me.m_Bloodinspection_tTable.Komento2Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bloodinspection_tTable.Komento2Column) = value
            End Set
        End Property
        Public Property Standard() As String
            Get
                Return CType(Me(Me.m_Bloodinspection_tTable.StandardColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bloodinspection_tTable.StandardColumn) = value
            End Set
        End Property
        Public Property Unit() As String
            Get
                Return CType(Me(Me.m_Bloodinspection_tTable.UnitColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Bloodinspection_tTable.UnitColumn) = value
            End Set
        End Property
        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Bloodinspection_tTable.Base_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Bloodinspection_tTable.Base_idColumn) = value
            End Set
        End Property
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Bloodinspection_tTable.Create_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Bloodinspection_tTable.Create_dateColumn) = value
            End Set
        End Property
        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Bloodinspection_tTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Bloodinspection_tTable.Create_user_idColumn) = value
            End Set
        End Property
        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Bloodinspection_tTable.Update_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Bloodinspection_tTable.Update_dateColumn) = value
            End Set
        End Property
        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Bloodinspection_tTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Bloodinspection_tTable.Update_user_idColumn) = value
            End Set
        End Property
        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                ' Casts the stored value to DataState; if the column holds an integral value, a
                ' number that matches no named member still converts without error and comes back
                ' as that bare number.
                Return CType(Me(Me.m_Bloodinspection_tTable.Data_stateColumn), FENDAZA.Common.Enums.DataState)
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.DataState)
                ' What is stored depends on Data_stateColumn's DataType, which the table class
                ' defines; the indexer converts the enum value to that type when it can and throws
                ' ArgumentException when it cannot.
                Me(Me.m_Bloodinspection_tTable.Data_stateColumn) = value
            End Set
        End Property
#End Region
#Region "Normal Method"
        ''' <summary>
        ''' Each Is...ColumnNull method reports whether its column's current value is DBNull, using
        ''' the same column object as the matching property, so it is the check to make before
        ''' calling that property's getter.
        ''' </summary>
        Public Function IsBloodinspection_idColumnNull() As Boolean
            ' On a row in the Deleted state, these checks and the getters throw
            ' DeletedRowInaccessibleException, because the row no longer has a current version to
            ' read.
            Return Me.IsNull(Me.m_Bloodinspection_tTable.Bloodinspection_idColumn)
        End Function
        Public Function IsPatient_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bloodinspection_tTable.Patient_idColumn)
        End Function
        Public Function IsExamination_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bloodinspection_tTable.Examination_dateColumn)
        End Function
        Public Function IsSeqColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bloodinspection_tTable.SeqColumn)
        End Function
        Public Function IsNyubiColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bloodinspection_tTable.NyubiColumn)
        End Function
        Public Function IsYoketsuColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bloodinspection_tTable.YoketsuColumn)
        End Function
        Public Function IsInspection_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bloodinspection_tTable.Inspection_codeColumn)
        End Function
        Public Function IsInspection_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bloodinspection_tTable.Inspection_nameColumn)
        End Function
        Public Function IsInspection_resultColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bloodinspection_tTable.Inspection_resultColumn)
        End Function
        Public Function IsKomento1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bloodinspection_tTable.Komento1Column)
        End Function
        Public Function IsKomento2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bloodinspection_tTable.Komento2Column)
        End Function
        Public Function IsStandardColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bloodinspection_tTable.StandardColumn)
        End Function
        Public Function IsUnitColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bloodinspection_tTable.UnitColumn)
        End Function
        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bloodinspection_tTable.Base_idColumn)
        End Function
        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bloodinspection_tTable.Create_dateColumn)
        End Function
        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bloodinspection_tTable.Create_user_idColumn)
        End Function
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bloodinspection_tTable.Update_dateColumn)
        End Function
        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bloodinspection_tTable.Update_user_idColumn)
        End Function
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Bloodinspection_tTable.Data_stateColumn)
        End Function
        ''' <summary>
        ''' Each Set...ColumnNull method stores DBNull through the same indexer path as the setters,
        ''' so it raises the same events and row-state change, and it throws NoNullAllowedException
        ''' if the column disallows DBNull.
        ''' </summary>
        Public Sub SetBloodinspection_idColumnNull()
            Me(Me.m_Bloodinspection_tTable.Bloodinspection_idColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetPatient_idColumnNull()
            Me(Me.m_Bloodinspection_tTable.Patient_idColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetExamination_dateColumnNull()
            Me(Me.m_Bloodinspection_tTable.Examination_dateColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetSeqColumnNull()
            Me(Me.m_Bloodinspection_tTable.SeqColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetNyubiColumnNull()
            Me(Me.m_Bloodinspection_tTable.NyubiColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetYoketsuColumnNull()
            Me(Me.m_Bloodinspection_tTable.YoketsuColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetInspection_codeColumnNull()
            Me(Me.m_Bloodinspection_tTable.Inspection_codeColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetInspection_nameColumnNull()
            Me(Me.m_Bloodinspection_tTable.Inspection_nameColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetInspection_resultColumnNull()
            Me(Me.m_Bloodinspection_tTable.Inspection_resultColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetKomento1ColumnNull()
            Me(Me.m_Bloodinspection_tTable.Komento1Column) = System.Convert.DBNull
        End Sub
        Public Sub SetKomento2ColumnNull()
            Me(Me.m_Bloodinspection_tTable.Komento2Column) = System.Convert.DBNull
        End Sub
        Public Sub SetStandardColumnNull()
            Me(Me.m_Bloodinspection_tTable.StandardColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetUnitColumnNull()
            Me(Me.m_Bloodinspection_tTable.UnitColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetBase_idColumnNull()
            Me(Me.m_Bloodinspection_tTable.Base_idColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Bloodinspection_tTable.Create_dateColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Bloodinspection_tTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Bloodinspection_tTable.Update_dateColumn) = System.Convert.DBNull
        End Sub
        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Bloodinspection_tTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub
        ''' <summary>
        ''' After this call, reading Data_state throws until a value is assigned again, and
        ''' IsData_stateColumnNull returns True.
        ''' </summary>
        Public Sub SetData_stateColumnNull()
            Me(Me.m_Bloodinspection_tTable.Data_stateColumn) = System.Convert.DBNull
        End Sub
#End Region
    End Class
End Namespace
