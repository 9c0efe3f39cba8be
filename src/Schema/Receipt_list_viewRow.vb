' Gives typed access to one row of the receipt list view table: ids, Examination_date,
' Medical_seq, treating user, Master_code and Master_kind, Suryo and Tensu, and the name columns.
' Each property converts between the raw cell object and its declared type through the DataColumn
' objects of the typed table captured in the constructor. Each column has a matching
' IsXxxColumnNull test and SetXxxColumnNull clear. A getter on a DBNull cell throws
' InvalidCastException, so rows whose columns may be empty need the null tests before reading.
Option Strict Off
Option Explicit On

Namespace Schema
''' ------------------------------------------------------------------------------
''' <summary>
'''Receipt_list_viewRow クラス
''' </summary>
''' <remarks>
'''【機能】 Receipt_list_viewRow クラス
'''【備考】 なし
''' </remarks>
''' ----------------------------------------------------------------------------
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Receipt_list_viewRow
    Inherits System.Data.DataRow
    ''' <summary>
    ''' This is the typed owner table, assigned once in the constructor and not reassigned anywhere
    ''' in this class, so a row keeps using the column objects of the table it was created for.
    ''' </summary>
    Private m_Receipt_list_viewTable As Receipt_list_viewTable

    ''' <summary>
    ''' Only a DataTable creating a row can supply the DataRowBuilder. MyBase.New has to run before
    ''' the cast below, because Me.Table is meaningless until the base row exists.
    ''' </summary>
    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        ' Throws InvalidCastException when the builder belongs to a table that is not a
        ' Receipt_list_viewTable.
        Me.m_Receipt_list_viewTable = CType(Me.Table, Receipt_list_viewTable)
    End Sub

    Public Property Division_receipt_sum_id() As Integer
        Get
            ' A DBNull id makes this CType throw rather than return 0. Check
            ' IsDivision_receipt_sum_idColumnNull first when the id may be absent.
            Return CType(Me(Me.m_Receipt_list_viewTable.Division_receipt_sum_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Receipt_list_viewTable.Division_receipt_sum_idColumn) = value
        End Set
    End Property

    Public Property Patient_id() As Integer
        Get
            Return CType(Me(Me.m_Receipt_list_viewTable.Patient_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Receipt_list_viewTable.Patient_idColumn) = value
        End Set
    End Property

    Public Property Examination_date() As Date
        Get
            ' Returns the stored DateTime with its time part intact. A DBNull cell throws, so
            ' check IsExamination_dateColumnNull first when the date is optional.
            Return CType(Me(Me.m_Receipt_list_viewTable.Examination_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Receipt_list_viewTable.Examination_dateColumn) = value
        End Set
    End Property

    Public Property Medical_seq() As Integer
        Get
            ' Medical_seq is read as Integer. Whatever numeric type the column holds is converted
            ' by CType, and the conversion fails on DBNull.
            Return CType(Me(Me.m_Receipt_list_viewTable.Medical_seqColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Receipt_list_viewTable.Medical_seqColumn) = value
        End Set
    End Property

    Public Property Treatment_user_id() As Integer
        Get
            Return CType(Me(Me.m_Receipt_list_viewTable.Treatment_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Receipt_list_viewTable.Treatment_user_idColumn) = value
        End Set
    End Property

    Public Property Treatment_user_name() As String
        Get
            Return CType(Me(Me.m_Receipt_list_viewTable.Treatment_user_nameColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Receipt_list_viewTable.Treatment_user_nameColumn) = value
        End Set
    End Property

    Public Property Master_code() As String
        Get
            Return CType(Me(Me.m_Receipt_list_viewTable.Master_codeColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Receipt_list_viewTable.Master_codeColumn) = value
        End Set
    End Property

    Public Property Master_kind() As String
        Get
            Return CType(Me(Me.m_Receipt_list_viewTable.Master_kindColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Receipt_list_viewTable.Master_kindColumn) = value
        End Set
    End Property

    Public Property Suryo() As Decimal
        Get
            ' Suryo is Decimal, so fractional values survive the round trip. If the cell holds
            ' another numeric type, CType converts it; for example, a boxed Double 2.5 comes back
            ' as 2.5D.
            Return CType(Me(Me.m_Receipt_list_viewTable.SuryoColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_Receipt_list_viewTable.SuryoColumn) = value
        End Set
    End Property

    Public Property Medical_no() As String
        Get
            Return CType(Me(Me.m_Receipt_list_viewTable.Medical_noColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Receipt_list_viewTable.Medical_noColumn) = value
        End Set
    End Property

    Public Property First_name() As String
        Get
            Return CType(Me(Me.m_Receipt_list_viewTable.First_nameColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Receipt_list_viewTable.First_nameColumn) = value
        End Set
    End Property

    Public Property Last_name() As String
        Get
            Return CType(Me(Me.m_Receipt_list_viewTable.Last_nameColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Receipt_list_viewTable.Last_nameColumn) = value
        End Set
    End Property

    Public Property Patient_name() As String
        Get
            ' Patient_name is its own column beside First_name and Last_name. Nothing here
            ' combines the parts or keeps them in step, so setting a name part leaves Patient_name
            ' unchanged.
            Return CType(Me(Me.m_Receipt_list_viewTable.Patient_nameColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Receipt_list_viewTable.Patient_nameColumn) = value
        End Set
    End Property

    Public Property Medical_name() As String
        Get
            Return CType(Me(Me.m_Receipt_list_viewTable.Medical_nameColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Receipt_list_viewTable.Medical_nameColumn) = value
        End Set
    End Property

    Public Property Tensu() As Decimal
        Get
            ' Tensu is converted the same way as Suryo. Its Decimal type keeps values such as 12.5
            ' exact instead of rounding them to an Integer.
            Return CType(Me(Me.m_Receipt_list_viewTable.TensuColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_Receipt_list_viewTable.TensuColumn) = value
        End Set
    End Property

    Public Property Data_state() As FENDAZA.Common.Enums.DataState
        Get
            ' CType onto the DataState enum accepts any numeric value, including one with no named
            ' member. Only DBNull makes it throw.
            Return CType(Me(Me.m_Receipt_list_viewTable.Data_stateColumn), FENDAZA.Common.Enums.DataState)
        End Get
        Set(ByVal value As FENDAZA.Common.Enums.DataState)
            Me(Me.m_Receipt_list_viewTable.Data_stateColumn) = value
        End Set
    End Property

    Public Function IsDivision_receipt_sum_idColumnNull() As Boolean
        ' Returns True when the cell holds DBNull. This is the check that makes the
        ' Division_receipt_sum_id getter safe to call.
        Return Me.IsNull(Me.m_Receipt_list_viewTable.Division_receipt_sum_idColumn)
    End Function

    Public Function IsPatient_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Receipt_list_viewTable.Patient_idColumn)
    End Function

    Public Function IsExamination_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Receipt_list_viewTable.Examination_dateColumn)
    End Function

    Public Function IsMedical_seqColumnNull() As Boolean
        Return Me.IsNull(Me.m_Receipt_list_viewTable.Medical_seqColumn)
    End Function

    Public Function IsTreatment_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Receipt_list_viewTable.Treatment_user_idColumn)
    End Function

    Public Function IsTreatment_user_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Receipt_list_viewTable.Treatment_user_nameColumn)
    End Function

    Public Function IsMaster_codeColumnNull() As Boolean
        Return Me.IsNull(Me.m_Receipt_list_viewTable.Master_codeColumn)
    End Function

    Public Function IsMaster_kindColumnNull() As Boolean
        Return Me.IsNull(Me.m_Receipt_list_viewTable.Master_kindColumn)
    End Function

    Public Function IsSuryoColumnNull() As Boolean
        Return Me.IsNull(Me.m_Receipt_list_viewTable.SuryoColumn)
    End Function

    Public Function IsMedical_noColumnNull() As Boolean
        Return Me.IsNull(Me.m_Receipt_list_viewTable.Medical_noColumn)
    End Function

    Public Function IsFirst_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Receipt_list_viewTable.First_nameColumn)
    End Function

    Public Function IsLast_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Receipt_list_viewTable.Last_nameColumn)
    End Function

    Public Function IsPatient_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Receipt_list_viewTable.Patient_nameColumn)
    End Function

    Public Function IsMedical_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Receipt_list_viewTable.Medical_nameColumn)
    End Function

    Public Function IsTensuColumnNull() As Boolean
        Return Me.IsNull(Me.m_Receipt_list_viewTable.TensuColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Receipt_list_viewTable.Data_stateColumn)
    End Function

    Public Sub SetDivision_receipt_sum_idColumnNull()
        ' Storing Convert.DBNull is the only way to null this Integer column through the row,
        ' since the typed setter cannot take Nothing as a null.
        Me(Me.m_Receipt_list_viewTable.Division_receipt_sum_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPatient_idColumnNull()
        Me(Me.m_Receipt_list_viewTable.Patient_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetExamination_dateColumnNull()
        Me(Me.m_Receipt_list_viewTable.Examination_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetMedical_seqColumnNull()
        Me(Me.m_Receipt_list_viewTable.Medical_seqColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetTreatment_user_idColumnNull()
        Me(Me.m_Receipt_list_viewTable.Treatment_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetTreatment_user_nameColumnNull()
        Me(Me.m_Receipt_list_viewTable.Treatment_user_nameColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetMaster_codeColumnNull()
        Me(Me.m_Receipt_list_viewTable.Master_codeColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetMaster_kindColumnNull()
        Me(Me.m_Receipt_list_viewTable.Master_kindColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetSuryoColumnNull()
        Me(Me.m_Receipt_list_viewTable.SuryoColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetMedical_noColumnNull()
        Me(Me.m_Receipt_list_viewTable.Medical_noColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetFirst_nameColumnNull()
        Me(Me.m_Receipt_list_viewTable.First_nameColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetLast_nameColumnNull()
        Me(Me.m_Receipt_list_viewTable.Last_nameColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPatient_nameColumnNull()
        Me(Me.m_Receipt_list_viewTable.Patient_nameColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetMedical_nameColumnNull()
        Me(Me.m_Receipt_list_viewTable.Medical_nameColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetTensuColumnNull()
        ' After this call, the Tensu getter throws until a number is stored again.
        Me(Me.m_Receipt_list_viewTable.TensuColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetData_stateColumnNull()
        ' Clearing Data_state leaves the enum getter throwing InvalidCastException until a state
        ' is assigned again.
        Me(Me.m_Receipt_list_viewTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class
End Namespace
