Namespace Schema
''' <summary>
''' DebuggerStepThrough makes the debugger step over the members of this class rather than into
''' them; remove it for a while if you need to trace how the columns are set up.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Receipt_list_viewTable
    Inherits DataTable

    ''' <summary>
    ''' Each field holds one column object, so the accessors below reach a column directly instead
    ''' of looking it up by name. InitClass creates all sixteen, InitVars finds them again by name,
    ''' and the two methods must list the same columns with the same names.
    ''' </summary>
    Private m_Division_receipt_sum_idColumn As DataColumn
    Private m_Patient_idColumn As DataColumn
    Private m_Examination_dateColumn As DataColumn
    Private m_Medical_seqColumn As DataColumn
    Private m_Treatment_user_idColumn As DataColumn
    Private m_Treatment_user_nameColumn As DataColumn
    Private m_Master_codeColumn As DataColumn
    Private m_Master_kindColumn As DataColumn
    Private m_SuryoColumn As DataColumn
    Private m_Medical_noColumn As DataColumn
    Private m_First_nameColumn As DataColumn
    Private m_Last_nameColumn As DataColumn
    Private m_Patient_nameColumn As DataColumn
    Private m_Medical_nameColumn As DataColumn
    Private m_TensuColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Gives the base DataTable the fixed table name and builds the columns at once, so a new
    ''' instance has its full schema and no rows. The constructor is Friend, so only code in this
    ''' assembly can create one.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Receipt_list_viewTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' The read-only column accessors return the cached field as it stands. After Clone that is
    ''' whatever InitVars found, which is Nothing for a name it could not find.
    ''' </summary>
    Friend ReadOnly Property Division_receipt_sum_idColumn() As DataColumn
        Get
            Return Me.m_Division_receipt_sum_idColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_idColumn() As DataColumn
        Get
            Return Me.m_Patient_idColumn
        End Get
    End Property

    Friend ReadOnly Property Examination_dateColumn() As DataColumn
        Get
            Return Me.m_Examination_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Medical_seqColumn() As DataColumn
        Get
            Return Me.m_Medical_seqColumn
        End Get
    End Property

    Friend ReadOnly Property Treatment_user_idColumn() As DataColumn
        Get
            Return Me.m_Treatment_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Treatment_user_nameColumn() As DataColumn
        Get
            Return Me.m_Treatment_user_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Master_codeColumn() As DataColumn
        Get
            Return Me.m_Master_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Master_kindColumn() As DataColumn
        Get
            Return Me.m_Master_kindColumn
        End Get
    End Property

    Friend ReadOnly Property SuryoColumn() As DataColumn
        Get
            Return Me.m_SuryoColumn
        End Get
    End Property

    Friend ReadOnly Property Medical_noColumn() As DataColumn
        Get
            Return Me.m_Medical_noColumn
        End Get
    End Property

    Friend ReadOnly Property First_nameColumn() As DataColumn
        Get
            Return Me.m_First_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Last_nameColumn() As DataColumn
        Get
            Return Me.m_Last_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_nameColumn() As DataColumn
        Get
            Return Me.m_Patient_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Medical_nameColumn() As DataColumn
        Get
            Return Me.m_Medical_nameColumn
        End Get
    End Property

    Friend ReadOnly Property TensuColumn() As DataColumn
        Get
            Return Me.m_TensuColumn
        End Get
    End Property

    Friend ReadOnly Property Data_stateColumn() As DataColumn
        Get
            Return Me.m_Data_stateColumn
        End Get
    End Property

    ''' <summary>
    ''' Rows.Add throws if the row is already in this table or belongs to another one. Pass a row
    ''' made by NewReceipt_list_viewRow on this same table, and add it only once.
    ''' </summary>
    Public Sub AddReceipt_list_viewRow(ByVal row As Receipt_list_viewRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone creates the copy through CreateInstance and copies the schema but none of the
    ''' rows. InitVars then points the copy's cached fields at the columns in its own collection, so
    ''' its accessors never hand back this table's columns.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Receipt_list_viewTable = CType(MyBase.Clone, Receipt_list_viewTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' The base class calls this whenever it needs a fresh table of the same kind, as Clone does.
    ''' Returning the derived type keeps the CType in Clone valid, and the constructor it runs has
    ''' already built the columns.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Receipt_list_viewTable()
    End Function

    ''' <summary>
    ''' Each lookup uses the exact column name. DataColumnCollection returns Nothing for a name it
    ''' lacks, so if you rename a column in InitClass without changing the string here, that field
    ''' is left Nothing after Clone.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Division_receipt_sum_idColumn = Me.Columns("Division_receipt_sum_id")
        Me.m_Patient_idColumn = Me.Columns("Patient_id")
        Me.m_Examination_dateColumn = Me.Columns("Examination_date")
        Me.m_Medical_seqColumn = Me.Columns("Medical_seq")
        Me.m_Treatment_user_idColumn = Me.Columns("Treatment_user_id")
        Me.m_Treatment_user_nameColumn = Me.Columns("Treatment_user_name")
        Me.m_Master_codeColumn = Me.Columns("Master_code")
        Me.m_Master_kindColumn = Me.Columns("Master_kind")
        Me.m_SuryoColumn = Me.Columns("Suryo")
        Me.m_Medical_noColumn = Me.Columns("Medical_no")
        Me.m_First_nameColumn = Me.Columns("First_name")
        Me.m_Last_nameColumn = Me.Columns("Last_name")
        Me.m_Patient_nameColumn = Me.Columns("Patient_name")
        Me.m_Medical_nameColumn = Me.Columns("Medical_name")
        Me.m_TensuColumn = Me.Columns("Tensu")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    Friend Sub InitClass()
        ' The order of the Add calls fixes the column ordinals, from Division_receipt_sum_id at 0
        ' to Data_state at 15. Nothing means no computed expression, and MappingType.Element
        ' writes each value as an XML element. No key or unique constraint is declared, so the
        ' table accepts repeated ids.
        Me.m_Division_receipt_sum_idColumn = New DataColumn("Division_receipt_sum_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Division_receipt_sum_idColumn)
        Me.m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_idColumn)
        Me.m_Examination_dateColumn = New DataColumn("Examination_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Examination_dateColumn)
        Me.m_Medical_seqColumn = New DataColumn("Medical_seq", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Medical_seqColumn)
        Me.m_Treatment_user_idColumn = New DataColumn("Treatment_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Treatment_user_idColumn)
        Me.m_Treatment_user_nameColumn = New DataColumn("Treatment_user_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Treatment_user_nameColumn)
        Me.m_Master_codeColumn = New DataColumn("Master_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Master_codeColumn)
        Me.m_Master_kindColumn = New DataColumn("Master_kind", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Master_kindColumn)
        ' Suryo and Tensu further down are Decimal, so fractional values are kept exactly, without
        ' floating-point rounding.
        Me.m_SuryoColumn = New DataColumn("Suryo", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_SuryoColumn)
        Me.m_Medical_noColumn = New DataColumn("Medical_no", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Medical_noColumn)
        Me.m_First_nameColumn = New DataColumn("First_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_First_nameColumn)
        Me.m_Last_nameColumn = New DataColumn("Last_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Last_nameColumn)
        ' Patient_name is a separate stored column. Nothing here fills it from First_name and
        ' Last_name, so setting one does not update the other.
        Me.m_Patient_nameColumn = New DataColumn("Patient_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_nameColumn)
        Me.m_Medical_nameColumn = New DataColumn("Medical_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Medical_nameColumn)
        Me.m_TensuColumn = New DataColumn("Tensu", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_TensuColumn)
        ' Data_state stores a DataState enum value from the common library. A value of another
        ' type is converted to it or rejected when it is assigned.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow creates the row through NewRowFromBuilder, so the cast always succeeds. The row has
    ''' this table's schema but stays detached until it is passed to AddReceipt_list_viewRow.
    ''' </summary>
    Public Function NewReceipt_list_viewRow() As Receipt_list_viewRow
        Return CType(Me.NewRow, Receipt_list_viewRow)
    End Function

    ''' <summary>
    ''' This override makes every row the base class builds for this table a Receipt_list_viewRow
    ''' instead of a plain DataRow, and that is what the casts elsewhere depend on.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Receipt_list_viewRow(builder)
    End Function

    ''' <summary>
    ''' The base class uses this type when it creates row arrays, so arrays it returns, such as the
    ''' result of Select, can be cast to Receipt_list_viewRow arrays.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Receipt_list_viewRow)
    End Function
End Class
End Namespace
