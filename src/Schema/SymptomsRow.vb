' Gives typed, per-column access to one row of a SymptomsTable, so callers read and write Integer,
' String and Date values instead of untyped Object cells. The constructor caches the owning table
' once, and every property, null test and null setter finds its column through that cached
' reference. Getters convert the stored cell directly, so a cell holding DBNull makes them throw.
' The Is...ColumnNull functions are the guard to call before reading, and the Set...ColumnNull
' subs are the only members here that write DBNull.
Namespace Schema
    
    ''' <summary>
    ''' Step-into in the debugger skips over these accessors and lands back in the calling code.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Public Class SymptomsRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Assigned once in the constructor and never changed; it is a typed view of Me.Table, so
        ''' each column is reached as a DataColumn object rather than looked up by name string.
        ''' </summary>
        Private m_SymptomsTable As SymptomsTable
        
        ''' <summary>
        ''' Friend, so rows come from the table's own row-building path through a DataRowBuilder
        ''' rather than from callers directly. The cast throws InvalidCastException if the builder
        ''' belongs to a table that is not a SymptomsTable.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Has to follow MyBase.New, because Me.Table is only available once the base DataRow
            ' has been built from the builder.
            Me.m_SymptomsTable = CType(Me.Table,SymptomsTable)
        End Sub
        
        ''' <summary>
        ''' A cell holding DBNull makes CType throw InvalidCastException. For example, with
        ''' Symptoms_id unset, IsSymptoms_idColumnNull returns True and this getter throws; after
        ''' Symptoms_id = 5, the check returns False and the getter returns 5.
        ''' </summary>
        Public Property Symptoms_id() As Integer
            Get
                Return CType(Me(Me.m_SymptomsTable.Symptoms_idColumn),Integer)
            End Get
            Set
                ' The write goes through the DataRow indexer, which converts the value to the
                ' column's data type, raises the table's column-change events and marks an
                ' unchanged row as modified.
                Me(Me.m_SymptomsTable.Symptoms_idColumn) = value
            End Set
        End Property
        
        Public Property Patient_id() As Integer
            Get
                Return CType(Me(Me.m_SymptomsTable.Patient_idColumn),Integer)
            End Get
            Set
                Me(Me.m_SymptomsTable.Patient_idColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns String, but DBNull is still not turned into Nothing; the conversion throws, so
        ''' test IsExamination_monthColumnNull first.
        ''' </summary>
        Public Property Examination_month() As String
            Get
                Return CType(Me(Me.m_SymptomsTable.Examination_monthColumn),String)
            End Get
            Set
                Me(Me.m_SymptomsTable.Examination_monthColumn) = value
            End Set
        End Property
        
        Public Property Treatment_user_id() As Integer
            Get
                Return CType(Me(Me.m_SymptomsTable.Treatment_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_SymptomsTable.Treatment_user_idColumn) = value
            End Set
        End Property
        
        Public Property Symptom_record_kbn() As String
            Get
                Return CType(Me(Me.m_SymptomsTable.Symptom_record_kbnColumn),String)
            End Get
            Set
                Me(Me.m_SymptomsTable.Symptom_record_kbnColumn) = value
            End Set
        End Property
        
        Public Property Symptom_record_value() As String
            Get
                Return CType(Me(Me.m_SymptomsTable.Symptom_record_valueColumn),String)
            End Get
            Set
                Me(Me.m_SymptomsTable.Symptom_record_valueColumn) = value
            End Set
        End Property
        
        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_SymptomsTable.Base_idColumn),Integer)
            End Get
            Set
                Me(Me.m_SymptomsTable.Base_idColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The getter gives no fallback date for an empty cell; DBNull throws the same way the
        ''' Integer columns do.
        ''' </summary>
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_SymptomsTable.Create_dateColumn),Date)
            End Get
            Set
                Me(Me.m_SymptomsTable.Create_dateColumn) = value
            End Set
        End Property
        
        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_SymptomsTable.Create_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_SymptomsTable.Create_user_idColumn) = value
            End Set
        End Property
        
        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_SymptomsTable.Update_dateColumn),Date)
            End Get
            Set
                Me(Me.m_SymptomsTable.Update_dateColumn) = value
            End Set
        End Property
        
        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_SymptomsTable.Update_user_idColumn),Integer)
            End Get
            Set
                Me(Me.m_SymptomsTable.Update_user_idColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Exposed as a plain Integer here, so callers compare raw numbers; the other row classes
        ''' in this namespace type their Data_state as Common.Enums.DataState.
        ''' </summary>
        Public Property Data_state() As Integer
            Get
                Return CType(Me(Me.m_SymptomsTable.Data_stateColumn),Integer)
            End Get
            Set
                Me(Me.m_SymptomsTable.Data_stateColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns True when the cell holds DBNull. It is the intended check before reading a
        ''' property, as in If Not row.IsSymptoms_idColumnNull() Then id = row.Symptoms_id.
        ''' </summary>
        Public Function IsSymptoms_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_SymptomsTable.Symptoms_idColumn)
        End Function
        
        Public Function IsPatient_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_SymptomsTable.Patient_idColumn)
        End Function
        
        Public Function IsExamination_monthColumnNull() As Boolean
            Return Me.IsNull(Me.m_SymptomsTable.Examination_monthColumn)
        End Function
        
        Public Function IsTreatment_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_SymptomsTable.Treatment_user_idColumn)
        End Function
        
        Public Function IsSymptom_record_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_SymptomsTable.Symptom_record_kbnColumn)
        End Function
        
        Public Function IsSymptom_record_valueColumnNull() As Boolean
            Return Me.IsNull(Me.m_SymptomsTable.Symptom_record_valueColumn)
        End Function
        
        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_SymptomsTable.Base_idColumn)
        End Function
        
        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_SymptomsTable.Create_dateColumn)
        End Function
        
        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_SymptomsTable.Create_user_idColumn)
        End Function
        
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_SymptomsTable.Update_dateColumn)
        End Function
        
        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_SymptomsTable.Update_user_idColumn)
        End Function
        
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_SymptomsTable.Data_stateColumn)
        End Function
        
        ''' <summary>
        ''' Writes Convert.DBNull, the DBNull singleton. Afterwards IsSymptoms_idColumnNull returns
        ''' True and the Symptoms_id getter throws until a real value is assigned. Every
        ''' Set...ColumnNull below follows the same pattern for its own column.
        ''' </summary>
        Public Sub SetSymptoms_idColumnNull()
            Me(Me.m_SymptomsTable.Symptoms_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetPatient_idColumnNull()
            Me(Me.m_SymptomsTable.Patient_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetExamination_monthColumnNull()
            Me(Me.m_SymptomsTable.Examination_monthColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetTreatment_user_idColumnNull()
            Me(Me.m_SymptomsTable.Treatment_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetSymptom_record_kbnColumnNull()
            Me(Me.m_SymptomsTable.Symptom_record_kbnColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetSymptom_record_valueColumnNull()
            Me(Me.m_SymptomsTable.Symptom_record_valueColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetBase_idColumnNull()
            Me(Me.m_SymptomsTable.Base_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_SymptomsTable.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_SymptomsTable.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_SymptomsTable.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_SymptomsTable.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetData_stateColumnNull()
            Me(Me.m_SymptomsTable.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
End Namespace
