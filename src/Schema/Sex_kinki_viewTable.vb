Namespace Schema
''' <summary>
''' The DebuggerStepThrough attribute makes the debugger step over every member of this table, so
''' stepping never stops inside these column and row helpers.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Sex_kinki_viewTable
    Inherits DataTable

    ''' <summary>
    ''' Each column field is set twice in the table's life: by InitClass when the columns are
    ''' created, and by InitVars when a clone has to find its columns again by name.
    ''' </summary>
    Private m_Drug_codeColumn As DataColumn
    Private m_Drug_nameColumn As DataColumn
    Private m_Sex_distinctionColumn As DataColumn
    Private m_Kwd_prm_codeColumn As DataColumn

    ''' <summary>
    ''' Friend, so only this assembly can build the table; the name passed to the base becomes
    ''' TableName, and InitClass fills the column fields before any property can read them.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Sex_kinki_viewTable")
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

    Friend ReadOnly Property Sex_distinctionColumn() As DataColumn
        Get
            Return Me.m_Sex_distinctionColumn
        End Get
    End Property

    Friend ReadOnly Property Kwd_prm_codeColumn() As DataColumn
        Get
            Return Me.m_Kwd_prm_codeColumn
        End Get
    End Property

    ''' <summary>
    ''' The row should come from NewSex_kinki_viewRow on this same table; DataTable rejects a row
    ''' that already belongs to a table.
    ''' </summary>
    Public Sub AddSex_kinki_viewRow(ByVal row As Sex_kinki_viewRow)
        Me.Rows.Add(row)
    End Sub

    Public Overrides Function Clone() As DataTable
        Dim cln As Sex_kinki_viewTable = CType(MyBase.Clone, Sex_kinki_viewTable)
        ' Rebinding by name makes the column properties return the clone's own columns rather than
        ' the source table's.
        cln.InitVars()
        Return cln
    End Function

    Protected Overrides Function CreateInstance() As DataTable
        Return New Sex_kinki_viewTable()
    End Function

    ''' <summary>
    ''' Looking up a name that is not in Columns gives Nothing, so each string here must match the
    ''' name used in InitClass or the property returns Nothing.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Drug_codeColumn = Me.Columns("Drug_code")
        Me.m_Drug_nameColumn = Me.Columns("Drug_name")
        Me.m_Sex_distinctionColumn = Me.Columns("Sex_distinction")
        Me.m_Kwd_prm_codeColumn = Me.Columns("Kwd_prm_code")
    End Sub

    Friend Sub InitClass()
        Me.m_Drug_codeColumn = New DataColumn("Drug_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Drug_codeColumn)
        Me.m_Drug_nameColumn = New DataColumn("Drug_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Drug_nameColumn)
        Me.m_Sex_distinctionColumn = New DataColumn("Sex_distinction", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Sex_distinctionColumn)
        Me.m_Kwd_prm_codeColumn = New DataColumn("Kwd_prm_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Kwd_prm_codeColumn)
    End Sub

    Public Function NewSex_kinki_viewRow() As Sex_kinki_viewRow
        Return CType(Me.NewRow, Sex_kinki_viewRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Sex_kinki_viewRow(builder)
    End Function

    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Sex_kinki_viewRow)
    End Function
End Class
End Namespace
