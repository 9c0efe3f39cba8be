Namespace Schema
''' <summary>
''' Stepping from caller code passes over this class because of DebuggerStepThrough.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Drugallergy_yakutbl_viewTable
    Inherits DataTable

    ''' <summary>
    ''' The four fields cache this table's columns. They are set by InitClass on construction and by
    ''' InitVars on a clone.
    ''' </summary>
    Private m_Drug_codeColumn As DataColumn
    Private m_Drug_nameColumn As DataColumn
    Private m_Allergy_numColumn As DataColumn
    Private m_Allergy_nameColumn As DataColumn

    ''' <summary>
    ''' The name passed to the base becomes TableName. InitClass runs only here, so the four columns
    ''' exist from construction onward.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Drugallergy_yakutbl_viewTable")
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

    Friend ReadOnly Property Allergy_numColumn() As DataColumn
        Get
            Return Me.m_Allergy_numColumn
        End Get
    End Property

    Friend ReadOnly Property Allergy_nameColumn() As DataColumn
        Get
            Return Me.m_Allergy_nameColumn
        End Get
    End Property

    ''' <summary>
    ''' Rows.Add throws for a row already attached to any table, so each row from
    ''' NewDrugallergy_yakutbl_viewRow is added once.
    ''' </summary>
    Public Sub AddDrugallergy_yakutbl_viewRow(ByVal row As Drugallergy_yakutbl_viewRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' InitVars rebinds the copy's fields to the copied columns by name, because the copy's Columns
    ''' holds its own DataColumn objects.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Drugallergy_yakutbl_viewTable = CType(MyBase.Clone, Drugallergy_yakutbl_viewTable)
        cln.InitVars()
        Return cln
    End Function

    Protected Overrides Function CreateInstance() As DataTable
        Return New Drugallergy_yakutbl_viewTable()
    End Function

    ''' <summary>
    ''' A name missing from Columns yields Nothing, not an exception, so a renamed column leaves its
    ''' field Nothing.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Drug_codeColumn = Me.Columns("Drug_code")
        Me.m_Drug_nameColumn = Me.Columns("Drug_name")
        Me.m_Allergy_numColumn = Me.Columns("Allergy_num")
        Me.m_Allergy_nameColumn = Me.Columns("Allergy_name")
    End Sub

    ''' <summary>
    ''' The ordinals are Drug_code 0, Drug_name 1, Allergy_num 2 and Allergy_name 3. Allergy_num and
    ''' Allergy_name share their names and types with Drugallergy_smstTable, but no DataRelation or
    ''' constraint links the two tables here. There is no key either, so one Drug_code can appear in
    ''' many rows.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Drug_codeColumn = New DataColumn("Drug_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Drug_codeColumn)
        Me.m_Drug_nameColumn = New DataColumn("Drug_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Drug_nameColumn)
        Me.m_Allergy_numColumn = New DataColumn("Allergy_num", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Allergy_numColumn)
        Me.m_Allergy_nameColumn = New DataColumn("Allergy_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Allergy_nameColumn)
    End Sub

    ''' <summary>
    ''' The cast holds because NewRowFromBuilder creates Drugallergy_yakutbl_viewRow. The new row
    ''' stays detached until added.
    ''' </summary>
    Public Function NewDrugallergy_yakutbl_viewRow() As Drugallergy_yakutbl_viewRow
        Return CType(Me.NewRow, Drugallergy_yakutbl_viewRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Drugallergy_yakutbl_viewRow(builder)
    End Function

    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Drugallergy_yakutbl_viewRow)
    End Function
End Class
End Namespace
