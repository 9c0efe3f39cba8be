' Gives typed access to one Drugallergy_yakutbl_viewTable row, pairing a drug's code and name with
' an allergy number and name, through the owning typed table's column objects that the constructor
' caches. Getters cast without DBNull handling, so callers test IsXxxColumnNull first.
Option Strict On
Option Explicit On

Namespace Schema
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Drugallergy_yakutbl_viewRow
    Inherits System.Data.DataRow

    ''' <summary>
    ''' Set once in the constructor from Me.Table; every accessor reads its column object from here.
    ''' </summary>
    Private m_Drugallergy_yakutbl_viewTable As Drugallergy_yakutbl_viewTable

    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        ' Throws InvalidCastException unless the row's table is a Drugallergy_yakutbl_viewTable.
        Me.m_Drugallergy_yakutbl_viewTable = CType(Me.Table, Drugallergy_yakutbl_viewTable)
    End Sub
    '医薬品コード
    Public Property Drug_code() As String
        Get
            Return CType(Me(Me.m_Drugallergy_yakutbl_viewTable.Drug_codeColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Drugallergy_yakutbl_viewTable.Drug_codeColumn) = value
        End Set
    End Property
    '医薬品名
    Public Property Drug_name() As String
        Get
            Return CType(Me(Me.m_Drugallergy_yakutbl_viewTable.Drug_nameColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Drugallergy_yakutbl_viewTable.Drug_nameColumn) = value
        End Set
    End Property
    '番号
    Public Property Allergy_num() As Integer
        Get
            ' This is the same Integer cast as the other rows' allergy numbers: a DBNull value
            ' throws rather than reading as zero.
            Return CType(Me(Me.m_Drugallergy_yakutbl_viewTable.Allergy_numColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Drugallergy_yakutbl_viewTable.Allergy_numColumn) = value
        End Set
    End Property
    '名称
    Public Property Allergy_name() As String
        Get
            Return CType(Me(Me.m_Drugallergy_yakutbl_viewTable.Allergy_nameColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Drugallergy_yakutbl_viewTable.Allergy_nameColumn) = value
        End Set
    End Property

    ''' <summary>
    ''' Each IsXxxColumnNull here checks, through DataRow.IsNull, the same column object its
    ''' property reads.
    ''' </summary>
    Public Function IsDrug_codeColumnNull() As Boolean
        Return Me.IsNull(Me.m_Drugallergy_yakutbl_viewTable.Drug_codeColumn)
    End Function

    Public Function IsDrug_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Drugallergy_yakutbl_viewTable.Drug_nameColumn)
    End Function

    Public Function IsAllergy_numColumnNull() As Boolean
        Return Me.IsNull(Me.m_Drugallergy_yakutbl_viewTable.Allergy_numColumn)
    End Function

    Public Function IsAllergy_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Drugallergy_yakutbl_viewTable.Allergy_nameColumn)
    End Function

    ''' <summary>
    ''' Each SetXxxColumnNull writes System.Convert.DBNull, so the matching IsXxxColumnNull turns
    ''' True and the getter throws until a value is set again.
    ''' </summary>
    Public Sub SetDrug_codeColumnNull()
        Me(Me.m_Drugallergy_yakutbl_viewTable.Drug_codeColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetDrug_nameColumnNull()
        Me(Me.m_Drugallergy_yakutbl_viewTable.Drug_nameColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetAllergy_numColumnNull()
        Me(Me.m_Drugallergy_yakutbl_viewTable.Allergy_numColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetAllergy_nameColumnNull()
        Me(Me.m_Drugallergy_yakutbl_viewTable.Allergy_nameColumn) = System.Convert.DBNull
    End Sub
End Class
End Namespace
