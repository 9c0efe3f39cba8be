Namespace Schema

''' <summary>
''' Typed row for one doctor's diagnosis template. It holds the template name, Doctor_id,
''' Diseasename and Seq. Reads and writes pass through the DataRow indexer on the cached
''' Diagnosis_templateTable.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()>
Public Class Diagnosis_templateRow
    Inherits System.Data.DataRow

#Region "Private member variables"
    ''' --- >>>
    '''<summary>
    '''Diagnosis_templateTable object
    '''</summary>
    ''' --- <<<
    Private m_Diagnosis_templateTable As Diagnosis_templateTable
#End Region

#Region "Constructors"

    ''' --- >>>
    '''<summary>
    '''Constructor
    '''</summary>
    ''' --- <<<
    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        ' The base constructor links the row to its table, so it has to run before Me.Table is
        ' used.
        MyBase.New(rb)
        ' Casting once here spares every accessor a cast. A builder of another table type makes
        ' this throw InvalidCastException.
        Me.m_Diagnosis_templateTable = CType(Me.Table, Diagnosis_templateTable)
    End Sub

#End Region

#Region "Property"

    ''' --- >>>
    ''' <summary>
    ''' diagnosis_template_id
    ''' {PrimaryKey = True}
    ''' </summary>
    ''' --- <<<
    Public Property Diagnosis_template_id() As Integer
        Get
            ' CInt throws InvalidCastException when the column holds DBNull, so test
            ' IsDiagnosis_template_idColumnNull first. A Deleted row throws
            ' DeletedRowInaccessibleException on any read.
            Return CInt((Me(Me.m_Diagnosis_templateTable.Diagnosis_template_idColumn)))
        End Get
        Set(ByVal value As Integer)
            ' The summary marks this column as the key. If the table enforces uniqueness, reusing
            ' a value held by another attached row throws ConstraintException.
            Me(Me.m_Diagnosis_templateTable.Diagnosis_template_idColumn) = value
        End Set
    End Property

    ''' --- >>>
    ''' <summary>
    ''' diagnosis_template_name
    ''' </summary>
    ''' --- <<<
    Public Property Diagnosis_template_name() As String
        Get
            ' CStr on DBNull throws rather than returning an empty string. A missing name has to
            ' be detected with IsDiagnosis_template_nameColumnNull.
            Return CStr((Me(Me.m_Diagnosis_templateTable.Diagnosis_template_nameColumn)))
        End Get
        Set(ByVal value As String)
            Me(Me.m_Diagnosis_templateTable.Diagnosis_template_nameColumn) = value
        End Set
    End Property

    ''' --- >>>
    ''' <summary>
    ''' doctor_id
    ''' </summary>
    ''' --- <<<
    Public Property Doctor_id() As Integer
        Get
            Return CInt((Me(Me.m_Diagnosis_templateTable.Doctor_idColumn)))
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Diagnosis_templateTable.Doctor_idColumn) = value
        End Set
    End Property

    ''' --- >>>
    ''' <summary>
    ''' diseasename
    ''' </summary>
    ''' --- <<<
    Public Property Diseasename() As String
        Get
            ' This throws on null like the template name. Any text written is stored as given.
            Return CStr((Me(Me.m_Diagnosis_templateTable.DiseasenameColumn)))
        End Get
        Set(ByVal value As String)
            Me(Me.m_Diagnosis_templateTable.DiseasenameColumn) = value
        End Set
    End Property

    ''' --- >>>
    ''' <summary>
    ''' seq
    ''' </summary>
    ''' --- <<<
    Public Property Seq() As Integer
        Get
            ' A null Seq throws from CInt instead of reading as zero.
            Return CInt((Me(Me.m_Diagnosis_templateTable.SeqColumn)))
        End Get
        Set(ByVal value As Integer)
            ' Any write moves an Unchanged row to Modified. Inside BeginEdit, it stays proposed
            ' until EndEdit.
            Me(Me.m_Diagnosis_templateTable.SeqColumn) = value
        End Set
    End Property

    ''' --- >>>
    ''' <summary>
    ''' Base_Id
    ''' </summary>
    ''' --- <<<
    Public Property Base_id() As Integer
        Get
            Return CInt((Me(Me.m_Diagnosis_templateTable.Base_idColumn)))
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Diagnosis_templateTable.Base_idColumn) = value
        End Set
    End Property

    ''' --- >>>
    ''' <summary>
    ''' create_date
    ''' </summary>
    ''' --- <<<
    Public Property Create_date() As Date
        Get
            Return CDate((Me(Me.m_Diagnosis_templateTable.Create_dateColumn)))
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Diagnosis_templateTable.Create_dateColumn) = value
        End Set
    End Property

    ''' --- >>>
    ''' <summary>
    ''' create_user_id
    ''' </summary>
    ''' --- <<<
    Public Property Create_user_id() As Integer
        Get
            Return CInt((Me(Me.m_Diagnosis_templateTable.Create_user_idColumn)))
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Diagnosis_templateTable.Create_user_idColumn) = value
        End Set
    End Property

    ''' --- >>>
    ''' <summary>
    ''' update_date
    ''' </summary>
    ''' --- <<<
    Public Property Update_date() As Date
        Get
            Return CDate((Me(Me.m_Diagnosis_templateTable.Update_dateColumn)))
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Diagnosis_templateTable.Update_dateColumn) = value
        End Set
    End Property

    ''' --- >>>
    ''' <summary>
    ''' update_user_id
    ''' </summary>
    ''' --- <<<
    Public Property Update_user_id() As Integer
        Get
            Return CInt((Me(Me.m_Diagnosis_templateTable.Update_user_idColumn)))
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Diagnosis_templateTable.Update_user_idColumn) = value
        End Set
    End Property

    ''' --- >>>
    ''' <summary>
    ''' data_state
    ''' </summary>
    ''' --- <<<
    Public Property Data_state() As Common.Enums.DataState
        Get
            ' The cast does not check the stored value against the named members of DataState, and
            ' a null throws.
            Return CType(Me(Me.m_Diagnosis_templateTable.Data_stateColumn), Common.Enums.DataState)
        End Get
        Set(ByVal value As Common.Enums.DataState)
            Me(Me.m_Diagnosis_templateTable.Data_stateColumn) = value
        End Set
    End Property

#End Region

#Region "Instance Method"

    ''' --- >>>
    '''<summary>
    '''adapt the diagnosis_template_id By DataRow data.
    '''</summary>
    ''' --- <<<
    Public Function IsDiagnosis_template_idColumnNull() As Boolean
        ' A result of True means the Diagnosis_template_id getter would throw.
        Return Me.IsNull(Me.m_Diagnosis_templateTable.Diagnosis_template_idColumn)
    End Function

    ''' --- >>>
    '''<summary>
    '''adapt the diagnosis_template_name By DataRow data.
    '''</summary>
    ''' --- <<<
    Public Function IsDiagnosis_template_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Diagnosis_templateTable.Diagnosis_template_nameColumn)
    End Function

    ''' --- >>>
    '''<summary>
    '''adapt the doctor_id By DataRow data.
    '''</summary>
    ''' --- <<<
    Public Function IsDoctor_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Diagnosis_templateTable.Doctor_idColumn)
    End Function

    ''' --- >>>
    '''<summary>
    '''adapt the diseasename By DataRow data.
    '''</summary>
    ''' --- <<<
    Public Function IsDiseasenameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Diagnosis_templateTable.DiseasenameColumn)
    End Function

    ''' --- >>>
    '''<summary>
    '''adapt the seq By DataRow data.
    '''</summary>
    ''' --- <<<
    Public Function IsSeqColumnNull() As Boolean
        Return Me.IsNull(Me.m_Diagnosis_templateTable.SeqColumn)
    End Function

    ''' --- >>>
    '''<summary>
    '''adapt the base_id By DataRow data.
    '''</summary>
    ''' --- <<<
    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Diagnosis_templateTable.Base_idColumn)
    End Function

    ''' --- >>>
    '''<summary>
    '''adapt the create_date By DataRow data.
    '''</summary>
    ''' --- <<<
    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Diagnosis_templateTable.Create_dateColumn)
    End Function

    ''' --- >>>
    '''<summary>
    '''adapt the create_user_id By DataRow data.
    '''</summary>
    ''' --- <<<
    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Diagnosis_templateTable.Create_user_idColumn)
    End Function

    ''' --- >>>
    '''<summary>
    '''adapt the update_date By DataRow data.
    '''</summary>
    ''' --- <<<
    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Diagnosis_templateTable.Update_dateColumn)
    End Function

    ''' --- >>>
    '''<summary>
    '''adapt the update_user_id By DataRow data.
    '''</summary>
    ''' --- <<<
    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Diagnosis_templateTable.Update_user_idColumn)
    End Function

    ''' --- >>>
    '''<summary>
    '''adapt the data_state By DataRow data.
    '''</summary>
    ''' --- <<<
    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Diagnosis_templateTable.Data_stateColumn)
    End Function

    ''' --- >>>
    '''<summary>
    '''adapt the diagnosis_template_id to DBNull.Value
    '''</summary>
    ''' --- <<<
    Public Sub SetDiagnosis_template_idColumnNull()
        ' This throws NoNullAllowedException when the column forbids nulls. After it succeeds, the
        ' getter throws until a value is set.
        Me(Me.m_Diagnosis_templateTable.Diagnosis_template_idColumn) = System.Convert.DBNull
    End Sub

    ''' --- >>>
    '''<summary>
    '''adapt the diagnosis_template_name to DBNull.Value
    '''</summary>
    ''' --- <<<
    Public Sub SetDiagnosis_template_nameColumnNull()
        Me(Me.m_Diagnosis_templateTable.Diagnosis_template_nameColumn) = System.Convert.DBNull
    End Sub

    ''' --- >>>
    '''<summary>
    '''adapt the doctor_id to DBNull.Value
    '''</summary>
    ''' --- <<<
    Public Sub SetDoctor_idColumnNull()
        Me(Me.m_Diagnosis_templateTable.Doctor_idColumn) = System.Convert.DBNull
    End Sub

    ''' --- >>>
    '''<summary>
    '''adapt the diseasename to DBNull.Value
    '''</summary>
    ''' --- <<<
    Public Sub SetDiseasenameColumnNull()
        Me(Me.m_Diagnosis_templateTable.DiseasenameColumn) = System.Convert.DBNull
    End Sub

    ''' --- >>>
    '''<summary>
    '''adapt the seq to DBNull.Value
    '''</summary>
    ''' --- <<<
    Public Sub SetSeqColumnNull()
        ' Clearing Seq stores DBNull, not zero, so the Seq getter then throws.
        Me(Me.m_Diagnosis_templateTable.SeqColumn) = System.Convert.DBNull
    End Sub

    ''' --- >>>
    '''<summary>
    '''adapt the base_id to DBNull.Value
    '''</summary>
    ''' --- <<<
    Public Sub SetBase_idColumnNull()
        Me(Me.m_Diagnosis_templateTable.Base_idColumn) = System.Convert.DBNull
    End Sub

    ''' --- >>>
    '''<summary>
    '''adapt the create_date to DBNull.Value
    '''</summary>
    ''' --- <<<
    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Diagnosis_templateTable.Create_dateColumn) = System.Convert.DBNull
    End Sub

    ''' --- >>>
    '''<summary>
    '''adapt the create_user_id to DBNull.Value
    '''</summary>
    ''' --- <<<
    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Diagnosis_templateTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub

    ''' --- >>>
    '''<summary>
    '''adapt the update_date to DBNull.Value
    '''</summary>
    ''' --- <<<
    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Diagnosis_templateTable.Update_dateColumn) = System.Convert.DBNull
    End Sub

    ''' --- >>>
    '''<summary>
    '''adapt the update_user_id to DBNull.Value
    '''</summary>
    ''' --- <<<
    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Diagnosis_templateTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub

    ''' --- >>>
    '''<summary>
    '''adapt the data_state to DBNull.Value
    '''</summary>
    ''' --- <<<
    Public Sub SetData_stateColumnNull()
        Me(Me.m_Diagnosis_templateTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
#End Region

End Class
End Namespace
