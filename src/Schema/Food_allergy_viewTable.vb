Namespace Schema
''' <summary>
''' The attribute keeps the debugger from stepping into this class's members.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Food_allergy_viewTable
    Inherits DataTable

    ''' <summary>
    ''' These seven column references are set by InitClass, and set again by name in InitVars on a
    ''' clone. Unlike the facilities tables, this table has no audit-date, user-id or Data_state
    ''' columns.
    ''' </summary>
    Private m_Patient_idColumn As DataColumn
    Private m_Food_codeColumn As DataColumn
    Private m_NameColumn As DataColumn
    Private m_FoodNameColumn As DataColumn
    Private m_Drug_codeColumn As DataColumn
    Private m_Drug_nameColumn As DataColumn
    Private m_Kwd_prm_codeColumn As DataColumn

    ''' <summary>
    ''' Only this assembly can construct the table directly. The constructor sets the table name and
    ''' builds the columns before any row can be made.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Food_allergy_viewTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Returns the cached column. It is Nothing only if InitVars could not find Patient_id by name.
    ''' </summary>
    Friend ReadOnly Property Patient_idColumn() As DataColumn
        Get
            Return Me.m_Patient_idColumn
        End Get
    End Property

    Friend ReadOnly Property Food_codeColumn() As DataColumn
        Get
            Return Me.m_Food_codeColumn
        End Get
    End Property

    Friend ReadOnly Property NameColumn() As DataColumn
        Get
            Return Me.m_NameColumn
        End Get
    End Property

    Friend ReadOnly Property FoodNameColumn() As DataColumn
        Get
            Return Me.m_FoodNameColumn
        End Get
    End Property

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

    Friend ReadOnly Property Kwd_prm_codeColumn() As DataColumn
        Get
            Return Me.m_Kwd_prm_codeColumn
        End Get
    End Property

    ''' <summary>
    ''' The row has to be detached and made by NewFood_allergy_viewRow. Rows.Add raises an error for
    ''' a row already in this table or in another one. No key is declared, so several rows can share
    ''' a Patient_id, and more than one row for the same patient is accepted.
    ''' </summary>
    Public Sub AddFood_allergy_viewRow(ByVal row As Food_allergy_viewRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' Copies the columns but none of the rows through the base Clone, which builds the copy with
    ''' CreateInstance. InitVars then binds the copy's fields to its own columns by name.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Food_allergy_viewTable = CType(MyBase.Clone, Food_allergy_viewTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Makes the base class produce a Food_allergy_viewTable, which the cast in Clone depends on.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Food_allergy_viewTable()
    End Function

    ''' <summary>
    ''' Each name must equal the one given in InitClass. A missing name yields Nothing for that
    ''' field.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Patient_idColumn = Me.Columns("Patient_id")
        Me.m_Food_codeColumn = Me.Columns("Food_code")
        Me.m_NameColumn = Me.Columns("Name")
        Me.m_FoodNameColumn = Me.Columns("FoodName")
        Me.m_Drug_codeColumn = Me.Columns("Drug_code")
        Me.m_Drug_nameColumn = Me.Columns("Drug_name")
        Me.m_Kwd_prm_codeColumn = Me.Columns("Kwd_prm_code")
    End Sub

    ''' <summary>
    ''' Adding the columns in this order gives Patient_id ordinal 0 and Kwd_prm_code ordinal 6.
    ''' Patient_id is the only Integer column and the other six hold strings. No column has an
    ''' expression, all map to XML elements, and all allow DBNull.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_idColumn)
        Me.m_Food_codeColumn = New DataColumn("Food_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Food_codeColumn)
        Me.m_NameColumn = New DataColumn("Name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_NameColumn)
        Me.m_FoodNameColumn = New DataColumn("FoodName", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_FoodNameColumn)
        Me.m_Drug_codeColumn = New DataColumn("Drug_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Drug_codeColumn)
        Me.m_Drug_nameColumn = New DataColumn("Drug_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Drug_nameColumn)
        Me.m_Kwd_prm_codeColumn = New DataColumn("Kwd_prm_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Kwd_prm_codeColumn)
    End Sub

    ''' <summary>
    ''' The cast is valid because NewRow calls NewRowFromBuilder. The row is detached until
    ''' AddFood_allergy_viewRow adds it.
    ''' </summary>
    Public Function NewFood_allergy_viewRow() As Food_allergy_viewRow
        Return CType(Me.NewRow, Food_allergy_viewRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Food_allergy_viewRow(builder)
    End Function

    ''' <summary>
    ''' Tells the base class which row type to use for row arrays, such as those returned by Select.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Food_allergy_viewRow)
    End Function
End Class
End Namespace
