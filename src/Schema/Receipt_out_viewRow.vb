' Exposes one row of the receipt output view table as typed properties: patient and treating-user
' columns, Insurance_kind and Fault_kbn as enums from the receipt enum set, Total_score_month and
' Receipt_daycount as Decimal, and Examination_month as text. All reads and writes go through the
' column objects of the typed table captured in the constructor. A getter on a DBNull cell throws
' InvalidCastException, so each property has an IsXxxColumnNull test to call first and a
' SetXxxColumnNull sub to clear it.
Option Strict Off
Option Explicit On

Namespace Schema
''' ------------------------------------------------------------------------------
''' <summary>
'''Receipt_out_viewRow クラス
''' </summary>
''' <remarks>
'''【機能】 Receipt_out_viewRow クラス
'''【備考】 なし
''' </remarks>
''' ----------------------------------------------------------------------------
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Receipt_out_viewRow
    Inherits System.Data.DataRow
    ''' <summary>
    ''' The owning table is kept in its typed form so each accessor reaches its DataColumn directly.
    ''' It is set only in the constructor.
    ''' </summary>
    Private m_Receipt_out_viewTable As Receipt_out_viewTable

    ''' <summary>
    ''' A DataRowBuilder comes only from a DataTable creating a row. The base constructor must run
    ''' before Me.Table can be read.
    ''' </summary>
    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        ' The cast fails with InvalidCastException unless the owning table is a
        ' Receipt_out_viewTable.
        Me.m_Receipt_out_viewTable = CType(Me.Table, Receipt_out_viewTable)
    End Sub

    Public Property Patient_id() As Integer
        Get
            Return CType(Me(Me.m_Receipt_out_viewTable.Patient_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Receipt_out_viewTable.Patient_idColumn) = value
        End Set
    End Property

    Public Property Medical_no() As String
        Get
            Return CType(Me(Me.m_Receipt_out_viewTable.Medical_noColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Receipt_out_viewTable.Medical_noColumn) = value
        End Set
    End Property

    Public Property First_name() As String
        Get
            Return CType(Me(Me.m_Receipt_out_viewTable.First_nameColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Receipt_out_viewTable.First_nameColumn) = value
        End Set
    End Property

    Public Property Last_name() As String
        Get
            Return CType(Me(Me.m_Receipt_out_viewTable.Last_nameColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Receipt_out_viewTable.Last_nameColumn) = value
        End Set
    End Property

    Public Property Treatment_user_id() As Integer
        Get
            Return CType(Me(Me.m_Receipt_out_viewTable.Treatment_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Receipt_out_viewTable.Treatment_user_idColumn) = value
        End Set
    End Property

    Public Property Treatment_user_name() As String
        Get
            Return CType(Me(Me.m_Receipt_out_viewTable.Treatment_user_nameColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Receipt_out_viewTable.Treatment_user_nameColumn) = value
        End Set
    End Property

    Public Property Insurance_kind() As FENDAZA.Common.EnumsReceipt.InsuranceKind
        Get
            ' The stored value is converted to InsuranceKind without checking that it names a
            ' defined member. A DBNull cell throws instead of returning the enum's zero value.
            Return CType(Me(Me.m_Receipt_out_viewTable.Insurance_kindColumn), FENDAZA.Common.EnumsReceipt.InsuranceKind)
        End Get
        Set(ByVal value As FENDAZA.Common.EnumsReceipt.InsuranceKind)
            Me(Me.m_Receipt_out_viewTable.Insurance_kindColumn) = value
        End Set
    End Property

    Public Property Total_score_month() As Decimal
        Get
            ' A DBNull cell throws here, so a month with no recorded score must be checked with
            ' IsTotal_score_monthColumnNull first.
            Return CType(Me(Me.m_Receipt_out_viewTable.Total_score_monthColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_Receipt_out_viewTable.Total_score_monthColumn) = value
        End Set
    End Property

    Public Property Receipt_daycount() As Decimal
        Get
            ' Receipt_daycount is typed Decimal rather than Integer, so CType accepts whatever
            ' numeric type the column holds; a stored whole number such as 12 comes back as 12D.
            Return CType(Me(Me.m_Receipt_out_viewTable.Receipt_daycountColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_Receipt_out_viewTable.Receipt_daycountColumn) = value
        End Set
    End Property

    Public Property Fault_kbn() As FENDAZA.Common.EnumsReceipt.FaultKbn
        Get
            ' Same conversion as Insurance_kind: any numeric value maps to a FaultKbn, and only
            ' DBNull makes the cast throw.
            Return CType(Me(Me.m_Receipt_out_viewTable.Fault_kbnColumn), FENDAZA.Common.EnumsReceipt.FaultKbn)
        End Get
        Set(ByVal value As FENDAZA.Common.EnumsReceipt.FaultKbn)
            Me(Me.m_Receipt_out_viewTable.Fault_kbnColumn) = value
        End Set
    End Property

    Public Property Examination_month() As String
        Get
            ' Examination_month is plain text; nothing here parses it or checks its format, so it
            ' is returned exactly as stored.
            Return CType(Me(Me.m_Receipt_out_viewTable.Examination_monthColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Receipt_out_viewTable.Examination_monthColumn) = value
        End Set
    End Property

    Public Function IsPatient_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Receipt_out_viewTable.Patient_idColumn)
    End Function

    Public Function IsMedical_noColumnNull() As Boolean
        Return Me.IsNull(Me.m_Receipt_out_viewTable.Medical_noColumn)
    End Function

    Public Function IsFirst_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Receipt_out_viewTable.First_nameColumn)
    End Function

    Public Function IsLast_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Receipt_out_viewTable.Last_nameColumn)
    End Function

    Public Function IsTreatment_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Receipt_out_viewTable.Treatment_user_idColumn)
    End Function

    Public Function IsTreatment_user_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Receipt_out_viewTable.Treatment_user_nameColumn)
    End Function

    Public Function IsInsurance_kindColumnNull() As Boolean
        ' Returns True for DBNull, which is the guard that keeps the Insurance_kind getter from
        ' throwing.
        Return Me.IsNull(Me.m_Receipt_out_viewTable.Insurance_kindColumn)
    End Function

    Public Function IsTotal_score_monthColumnNull() As Boolean
        Return Me.IsNull(Me.m_Receipt_out_viewTable.Total_score_monthColumn)
    End Function

    Public Function IsReceipt_daycountColumnNull() As Boolean
        Return Me.IsNull(Me.m_Receipt_out_viewTable.Receipt_daycountColumn)
    End Function

    Public Function IsFault_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.m_Receipt_out_viewTable.Fault_kbnColumn)
    End Function

    Public Function IsExamination_monthColumnNull() As Boolean
        Return Me.IsNull(Me.m_Receipt_out_viewTable.Examination_monthColumn)
    End Function

    Public Sub SetPatient_idColumnNull()
        Me(Me.m_Receipt_out_viewTable.Patient_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetMedical_noColumnNull()
        Me(Me.m_Receipt_out_viewTable.Medical_noColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetFirst_nameColumnNull()
        Me(Me.m_Receipt_out_viewTable.First_nameColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetLast_nameColumnNull()
        Me(Me.m_Receipt_out_viewTable.Last_nameColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetTreatment_user_idColumnNull()
        Me(Me.m_Receipt_out_viewTable.Treatment_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetTreatment_user_nameColumnNull()
        Me(Me.m_Receipt_out_viewTable.Treatment_user_nameColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetInsurance_kindColumnNull()
        ' Writes Convert.DBNull, which is DBNull.Value, into the enum column. The typed setter
        ' cannot clear it because any enum value it takes is stored as data.
        Me(Me.m_Receipt_out_viewTable.Insurance_kindColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetTotal_score_monthColumnNull()
        Me(Me.m_Receipt_out_viewTable.Total_score_monthColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetReceipt_daycountColumnNull()
        Me(Me.m_Receipt_out_viewTable.Receipt_daycountColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetFault_kbnColumnNull()
        Me(Me.m_Receipt_out_viewTable.Fault_kbnColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetExamination_monthColumnNull()
        ' After clearing, the Examination_month getter throws rather than returning Nothing or an
        ' empty string.
        Me(Me.m_Receipt_out_viewTable.Examination_monthColumn) = System.Convert.DBNull
    End Sub
End Class
End Namespace
