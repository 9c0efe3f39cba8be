Namespace Schema
''' <summary>
''' Typed DataTable of seven columns. It pairs Drug_code and Drug_name with the keyword, flag and
''' text columns also found in Kwdidx_l1_27_jokenTable, and it has no Base_id, audit or Data_state
''' columns.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Kwdidx_l1_27_joken_viewTable
    Inherits DataTable

    ''' <summary>
    ''' Each field references the column object held in Columns; these are set in InitClass and
    ''' re-read by InitVars on a clone.
    ''' </summary>
    Private m_Drug_codeColumn As DataColumn
    Private m_Drug_nameColumn As DataColumn
    Private m_Kwd_prm_code1Column As DataColumn
    Private m_Kwd_prm_code2Column As DataColumn
    Private m_Kwd_bunsho_noColumn As DataColumn
    Private m_JokenflagColumn As DataColumn
    Private m_BunshoColumn As DataColumn

    ''' <summary>
    ''' The base constructor sets TableName first. InitClass then adds the columns so that Drug_code
    ''' is ordinal 0 and Bunsho is ordinal 6.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Kwdidx_l1_27_joken_viewTable")
        Me.InitClass()
    End Sub

    Friend ReadOnly Property Drug_codeColumn() As DataColumn
        Get
            Return Me.m_Drug_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Drug_nameColumn() As DataColumn
        Get
            Return Me.m_Drug_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Kwd_prm_code1Column() As DataColumn
        Get
            Return Me.m_Kwd_prm_code1Column
        End Get
    End Property

    Friend ReadOnly Property Kwd_prm_code2Column() As DataColumn
        Get
            Return Me.m_Kwd_prm_code2Column
        End Get
    End Property

    Friend ReadOnly Property Kwd_bunsho_noColumn() As DataColumn
        Get
            Return Me.m_Kwd_bunsho_noColumn
        End Get
    End Property

    Friend ReadOnly Property JokenflagColumn() As DataColumn
        Get
            Return Me.m_JokenflagColumn
        End Get
    End Property

    Friend ReadOnly Property BunshoColumn() As DataColumn
        Get
            Return Me.m_BunshoColumn
        End Get
    End Property

    ''' <summary>
    ''' The row must be detached; adding one owned by another table throws. No key is defined, so
    ''' repeated drug and keyword combinations are all kept.
    ''' </summary>
    Public Sub AddKwdidx_l1_27_joken_viewRow(ByVal row As Kwdidx_l1_27_joken_viewRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' After the base Clone builds the copy through CreateInstance, InitVars rebinds the seven
    ''' fields to the copy's columns by name.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Kwdidx_l1_27_joken_viewTable = CType(MyBase.Clone, Kwdidx_l1_27_joken_viewTable)
        cln.InitVars()
        Return cln
    End Function

    Protected Overrides Function CreateInstance() As DataTable
        Return New Kwdidx_l1_27_joken_viewTable()
    End Function

    ''' <summary>
    ''' A name here that differs from the one used in InitClass leaves that field Nothing silently.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Drug_codeColumn = Me.Columns("Drug_code")
        Me.m_Drug_nameColumn = Me.Columns("Drug_name")
        Me.m_Kwd_prm_code1Column = Me.Columns("Kwd_prm_code1")
        Me.m_Kwd_prm_code2Column = Me.Columns("Kwd_prm_code2")
        Me.m_Kwd_bunsho_noColumn = Me.Columns("Kwd_bunsho_no")
        Me.m_JokenflagColumn = Me.Columns("Jokenflag")
        Me.m_BunshoColumn = Me.Columns("Bunsho")
    End Sub

    ''' <summary>
    ''' All seven columns are stored values mapped to XML elements. Only Jokenflag is Integer; the
    ''' other six are String.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Drug_codeColumn = New DataColumn("Drug_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Drug_codeColumn)
        Me.m_Drug_nameColumn = New DataColumn("Drug_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Drug_nameColumn)
        Me.m_Kwd_prm_code1Column = New DataColumn("Kwd_prm_code1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Kwd_prm_code1Column)
        Me.m_Kwd_prm_code2Column = New DataColumn("Kwd_prm_code2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Kwd_prm_code2Column)
        Me.m_Kwd_bunsho_noColumn = New DataColumn("Kwd_bunsho_no", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Kwd_bunsho_noColumn)
        Me.m_JokenflagColumn = New DataColumn("Jokenflag", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_JokenflagColumn)
        Me.m_BunshoColumn = New DataColumn("Bunsho", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_BunshoColumn)
    End Sub

    ''' <summary>
    ''' The cast matches because NewRowFromBuilder returns this row type. The new row is not in Rows
    ''' until AddKwdidx_l1_27_joken_viewRow adds it.
    ''' </summary>
    Public Function NewKwdidx_l1_27_joken_viewRow() As Kwdidx_l1_27_joken_viewRow
        Return CType(Me.NewRow, Kwdidx_l1_27_joken_viewRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Kwdidx_l1_27_joken_viewRow(builder)
    End Function

    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Kwdidx_l1_27_joken_viewRow)
    End Function
End Class
End Namespace
