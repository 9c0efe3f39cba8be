' Gives typed access to one row of an account-list DataTable whose cells mix patient, examination,
' treatment, item and amount values held as Integer, Date or String. The constructor caches the
' owning Account_listTable, and every property and null helper indexes the row by that table's
' DataColumn objects. Getters convert the stored object to the property type and throw on a null
' cell, so callers test the matching IsXColumnNull function first. The SetXColumnNull subs store
' DBNull, subject to the table's column rules.
Option Strict Off
Option Explicit On

Namespace Schema
<Global.System.Diagnostics.DebuggerStepThrough()>
Public Class Account_listRow
    Inherits Global.System.Data.DataRow

    ''' <summary>
    ''' Assigned once in the constructor and never reassigned. It gives each accessor the column
    ''' objects of the table that owns this row.
    ''' </summary>
    Private m_Account_listTable As Account_listTable

    Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
        MyBase.New(rb)
        ' Throws InvalidCastException if the row's table is not an Account_listTable, so the error
        ' appears when the row is created rather than later in an accessor.
        Me.m_Account_listTable = CType(Me.Table, Account_listTable)
    End Sub


    ''' <summary>
    ''' Reading a DBNull cell throws InvalidCastException, since Integer has no null value;
    ''' IsPatient_noColumnNull is the guard to call first.
    ''' </summary>
    Public Property Patient_no() As Integer
        Get
            Return CType(Me(Me.m_Account_listTable.Patient_noColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_listTable.Patient_noColumn) = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the stored DateTime as it is; no date-only truncation or time-zone adjustment is
    ''' applied.
    ''' </summary>
    Public Property Examination_date() As Date
        Get
            Return CType(Me(Me.m_Account_listTable.Examination_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Account_listTable.Examination_dateColumn) = value
        End Set
    End Property

    Public Property Seq() As Integer
        Get
            Return CType(Me(Me.m_Account_listTable.SeqColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_listTable.SeqColumn) = value
        End Set
    End Property

    Public Property Patient_name() As String
        Get
            ' String getters also throw on DBNull instead of returning Nothing or an empty string,
            ' because the conversion rejects DBNull. Test IsPatient_nameColumnNull when a name may
            ' be absent.
            Return CType(Me(Me.m_Account_listTable.Patient_nameColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Account_listTable.Patient_nameColumn) = value
        End Set
    End Property

    Public Property Account_type() As String
        Get
            Return CType(Me(Me.m_Account_listTable.Account_typeColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Account_listTable.Account_typeColumn) = value
        End Set
    End Property

    Public Property Account_dtl() As Integer
        Get
            Return CType(Me(Me.m_Account_listTable.Account_dtlColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_listTable.Account_dtlColumn) = value
        End Set
    End Property

    Public Property Ope_name() As String
        Get
            Return CType(Me(Me.m_Account_listTable.Ope_nameColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Account_listTable.Ope_nameColumn) = value
        End Set
    End Property

    ''' <summary>
    ''' Held as text, not as a Boolean, so callers compare its string value; no conversion to a flag
    ''' happens here.
    ''' </summary>
    Public Property Insurance_flg() As String
        Get
            Return CType(Me(Me.m_Account_listTable.Insurance_flgColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Account_listTable.Insurance_flgColumn) = value
        End Set
    End Property

    Public Property Itemtype_name() As String
        Get
            Return CType(Me(Me.m_Account_listTable.Itemtype_nameColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Account_listTable.Itemtype_nameColumn) = value
        End Set
    End Property

    Public Property Account_part() As Integer
        Get
            Return CType(Me(Me.m_Account_listTable.Account_partColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_listTable.Account_partColumn) = value
        End Set
    End Property

    Public Property Part_name() As String
        Get
            Return CType(Me(Me.m_Account_listTable.Part_nameColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Account_listTable.Part_nameColumn) = value
        End Set
    End Property

    Public Property Item_name() As String
        Get
            Return CType(Me(Me.m_Account_listTable.Item_nameColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Account_listTable.Item_nameColumn) = value
        End Set
    End Property

    Public Property Account_treatment() As Integer
        Get
            Return CType(Me(Me.m_Account_listTable.Account_treatmentColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_listTable.Account_treatmentColumn) = value
        End Set
    End Property

    Public Property Treatment_name() As String
        Get
            Return CType(Me(Me.m_Account_listTable.Treatment_nameColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Account_listTable.Treatment_nameColumn) = value
        End Set
    End Property

    Public Property Quantity() As Integer
        Get
            ' Converted to Integer, so if the cell holds a fractional number it is rounded rather
            ' than rejected. VB rounds a half to the even neighbour, so 2.5 reads as 2 and 3.5
            ' reads as 4.
            Return CType(Me(Me.m_Account_listTable.QuantityColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_listTable.QuantityColumn) = value
        End Set
    End Property

    Public Property Sales_staff() As Integer
        Get
            Return CType(Me(Me.m_Account_listTable.Sales_staffColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_listTable.Sales_staffColumn) = value
        End Set
    End Property

    ''' <summary>
    ''' Amount and Amount_true are Integer here but Decimal on the account-line row, and the same
    ''' rounding applies when a fractional cell is read.
    ''' </summary>
    Public Property Amount() As Integer
        Get
            Return CType(Me(Me.m_Account_listTable.AmountColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_listTable.AmountColumn) = value
        End Set
    End Property

    Public Property Amount_true() As Integer
        Get
            Return CType(Me(Me.m_Account_listTable.Amount_trueColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Account_listTable.Amount_trueColumn) = value
        End Set
    End Property

    ''' <summary>
    ''' No_tax is text here, unlike the Boolean No_tax_flag of the account-line row, so any mapping
    ''' between the two belongs to the caller.
    ''' </summary>
    Public Property No_tax() As String
        Get
            Return CType(Me(Me.m_Account_listTable.No_taxColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Account_listTable.No_taxColumn) = value
        End Set
    End Property

    Public Property Insurance_kbn() As String
        Get
            Return CType(Me(Me.m_Account_listTable.Insurance_kbnColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Account_listTable.Insurance_kbnColumn) = value
        End Set
    End Property

    ''' <summary>
    ''' Checks the current version of the cell. On a deleted row this throws
    ''' DeletedRowInaccessibleException rather than returning True or False.
    ''' </summary>
    Public Function IsPatient_noColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_listTable.Patient_noColumn)
    End Function

    Public Function IsExamination_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_listTable.Examination_dateColumn)
    End Function

    Public Function IsSeqColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_listTable.SeqColumn)
    End Function

    Public Function IsPatient_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_listTable.Patient_nameColumn)
    End Function

    Public Function IsAccount_typeColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_listTable.Account_typeColumn)
    End Function

    Public Function IsAccount_dtlColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_listTable.Account_dtlColumn)
    End Function

    Public Function IsOpe_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_listTable.Ope_nameColumn)
    End Function

    Public Function IsInsurance_flgColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_listTable.Insurance_flgColumn)
    End Function

    Public Function IsItemtype_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_listTable.Itemtype_nameColumn)
    End Function

    Public Function IsAccount_partColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_listTable.Account_partColumn)
    End Function

    Public Function IsPart_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_listTable.Part_nameColumn)
    End Function

    Public Function IsItem_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_listTable.Item_nameColumn)
    End Function

    Public Function IsAccount_treatmentColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_listTable.Account_treatmentColumn)
    End Function

    Public Function IsTreatment_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_listTable.Treatment_nameColumn)
    End Function

    Public Function IsQuantityColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_listTable.QuantityColumn)
    End Function

    Public Function IsSales_staffColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_listTable.Sales_staffColumn)
    End Function

    Public Function IsAmountColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_listTable.AmountColumn)
    End Function

    Public Function IsAmount_trueColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_listTable.Amount_trueColumn)
    End Function

    Public Function IsNo_taxColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_listTable.No_taxColumn)
    End Function

    Public Function IsInsurance_kbnColumnNull() As Boolean
        Return Me.IsNull(Me.m_Account_listTable.Insurance_kbnColumn)
    End Function

    ''' <summary>
    ''' Stores Convert.DBNull. Afterwards IsPatient_noColumnNull returns True and Patient_no throws
    ''' until an Integer is assigned again.
    ''' </summary>
    Public Sub SetPatient_noColumnNull()
        Me(Me.m_Account_listTable.Patient_noColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetExamination_dateColumnNull()
        Me(Me.m_Account_listTable.Examination_dateColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetSeqColumnNull()
        Me(Me.m_Account_listTable.SeqColumn) = Global.System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' A string column is nulled the same way; assigning Nothing through the Patient_name setter is
    ''' a different write from storing DBNull here.
    ''' </summary>
    Public Sub SetPatient_nameColumnNull()
        Me(Me.m_Account_listTable.Patient_nameColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetAccount_typeColumnNull()
        Me(Me.m_Account_listTable.Account_typeColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetAccount_dtlColumnNull()
        Me(Me.m_Account_listTable.Account_dtlColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetOpe_nameColumnNull()
        Me(Me.m_Account_listTable.Ope_nameColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetInsurance_flgColumnNull()
        Me(Me.m_Account_listTable.Insurance_flgColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetItemtype_nameColumnNull()
        Me(Me.m_Account_listTable.Itemtype_nameColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetAccount_partColumnNull()
        Me(Me.m_Account_listTable.Account_partColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetPart_nameColumnNull()
        Me(Me.m_Account_listTable.Part_nameColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetItem_nameColumnNull()
        Me(Me.m_Account_listTable.Item_nameColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetAccount_treatmentColumnNull()
        Me(Me.m_Account_listTable.Account_treatmentColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetTreatment_nameColumnNull()
        Me(Me.m_Account_listTable.Treatment_nameColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetQuantityColumnNull()
        Me(Me.m_Account_listTable.QuantityColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetSales_staffColumnNull()
        Me(Me.m_Account_listTable.Sales_staffColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetAmountColumnNull()
        Me(Me.m_Account_listTable.AmountColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetAmount_trueColumnNull()
        Me(Me.m_Account_listTable.Amount_trueColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetNo_taxColumnNull()
        Me(Me.m_Account_listTable.No_taxColumn) = Global.System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' A column whose AllowDBNull is False rejects this write with NoNullAllowedException, so
    ''' whether each null setter succeeds depends on how the table defines its columns.
    ''' </summary>
    Public Sub SetInsurance_kbnColumnNull()
        Me(Me.m_Account_listTable.Insurance_kbnColumn) = Global.System.Convert.DBNull
    End Sub
End Class
End Namespace
