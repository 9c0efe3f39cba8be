Namespace Schema
''' <summary>
''' Typed DataTable holding Receipt_output_dtl_view rows. The constructor builds a fixed schema of
''' 28 columns through InitClass. The private fields cache each DataColumn so callers can reach a
''' column without a name lookup. NewRowFromBuilder and GetRowType make the base class produce
''' Receipt_output_dtl_viewRow objects. DebuggerStepThrough makes the debugger step over this
''' class's members instead of into them.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Receipt_output_dtl_viewTable
    Inherits DataTable

    ''' <summary>
    ''' Each of these fields is set at two points in a table's life: by InitClass, which creates the
    ''' column and adds it, and by InitVars after a clone, which finds it again by name. The Friend
    ''' properties below only read them.
    ''' </summary>
    Private m_Division_receipt_idColumn As DataColumn
    Private m_Division_receipt_sum_idColumn As DataColumn
    Private m_ZainumColumn As DataColumn
    Private m_RennumColumn As DataColumn
    Private m_Division_categoryColumn As DataColumn
    Private m_Syoho_kbnColumn As DataColumn
    Private m_Division_codeColumn As DataColumn
    Private m_Master_codeColumn As DataColumn
    Private m_Master_kindColumn As DataColumn
    Private m_SuryoColumn As DataColumn
    Private m_AUTO_KBNColumn As DataColumn
    Private m_Tensu_discriminationColumn As DataColumn
    Private m_TensuColumn As DataColumn
    Private m_Input_commentColumn As DataColumn
    Private m_Input_1Column As DataColumn
    Private m_Input_2Column As DataColumn
    Private m_Input_3Column As DataColumn
    Private m_Input_4Column As DataColumn
    Private m_Disp_unit_codeColumn As DataColumn
    Private m_Insurance_combi_idColumn As DataColumn
    Private m_Primary_patient_insurance_idColumn As DataColumn
    Private m_Patient_public_money_id1Column As DataColumn
    Private m_Patient_public_money_id2Column As DataColumn
    Private m_Patient_public_money_id3Column As DataColumn
    Private m_Patient_public_money_id4Column As DataColumn
    Private m_Fault_kbnColumn As DataColumn
    Private m_Fault_examination_monthColumn As DataColumn
    Private m_Examination_dateColumn As DataColumn

    ''' <summary>
    ''' Friend, so tables of this type are built only inside this assembly. The base constructor
    ''' sets TableName. InitClass has to run here so a new table already has every column before any
    ''' row is created from it.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Receipt_output_dtl_viewTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Every property of this kind hands back the same DataColumn instance that sits in Columns, so
    ''' a value can be read as row(table.Division_receipt_idColumn) without looking the column up by
    ''' its string name.
    ''' </summary>
    Friend ReadOnly Property Division_receipt_idColumn() As DataColumn
        Get
            Return Me.m_Division_receipt_idColumn
        End Get
    End Property

    Friend ReadOnly Property Division_receipt_sum_idColumn() As DataColumn
        Get
            Return Me.m_Division_receipt_sum_idColumn
        End Get
    End Property

    Friend ReadOnly Property ZainumColumn() As DataColumn
        Get
            Return Me.m_ZainumColumn
        End Get
    End Property

    Friend ReadOnly Property RennumColumn() As DataColumn
        Get
            Return Me.m_RennumColumn
        End Get
    End Property

    Friend ReadOnly Property Division_categoryColumn() As DataColumn
        Get
            Return Me.m_Division_categoryColumn
        End Get
    End Property

    Friend ReadOnly Property Syoho_kbnColumn() As DataColumn
        Get
            Return Me.m_Syoho_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Division_codeColumn() As DataColumn
        Get
            Return Me.m_Division_codeColumn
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

    Friend ReadOnly Property AUTO_KBNColumn() As DataColumn
        Get
            Return Me.m_AUTO_KBNColumn
        End Get
    End Property

    Friend ReadOnly Property Tensu_discriminationColumn() As DataColumn
        Get
            Return Me.m_Tensu_discriminationColumn
        End Get
    End Property

    Friend ReadOnly Property TensuColumn() As DataColumn
        Get
            Return Me.m_TensuColumn
        End Get
    End Property

    Friend ReadOnly Property Input_commentColumn() As DataColumn
        Get
            Return Me.m_Input_commentColumn
        End Get
    End Property

    Friend ReadOnly Property Input_1Column() As DataColumn
        Get
            Return Me.m_Input_1Column
        End Get
    End Property

    Friend ReadOnly Property Input_2Column() As DataColumn
        Get
            Return Me.m_Input_2Column
        End Get
    End Property

    Friend ReadOnly Property Input_3Column() As DataColumn
        Get
            Return Me.m_Input_3Column
        End Get
    End Property

    Friend ReadOnly Property Input_4Column() As DataColumn
        Get
            Return Me.m_Input_4Column
        End Get
    End Property

    Friend ReadOnly Property Disp_unit_codeColumn() As DataColumn
        Get
            Return Me.m_Disp_unit_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Insurance_combi_idColumn() As DataColumn
        Get
            Return Me.m_Insurance_combi_idColumn
        End Get
    End Property

    Friend ReadOnly Property Primary_patient_insurance_idColumn() As DataColumn
        Get
            Return Me.m_Primary_patient_insurance_idColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_public_money_id1Column() As DataColumn
        Get
            Return Me.m_Patient_public_money_id1Column
        End Get
    End Property

    Friend ReadOnly Property Patient_public_money_id2Column() As DataColumn
        Get
            Return Me.m_Patient_public_money_id2Column
        End Get
    End Property

    Friend ReadOnly Property Patient_public_money_id3Column() As DataColumn
        Get
            Return Me.m_Patient_public_money_id3Column
        End Get
    End Property

    Friend ReadOnly Property Patient_public_money_id4Column() As DataColumn
        Get
            Return Me.m_Patient_public_money_id4Column
        End Get
    End Property

    Friend ReadOnly Property Fault_kbnColumn() As DataColumn
        Get
            Return Me.m_Fault_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Fault_examination_monthColumn() As DataColumn
        Get
            Return Me.m_Fault_examination_monthColumn
        End Get
    End Property

    Friend ReadOnly Property Examination_dateColumn() As DataColumn
        Get
            Return Me.m_Examination_dateColumn
        End Get
    End Property

    ''' <summary>
    ''' Adding the row is what attaches it to the table, since a row from
    ''' NewReceipt_output_dtl_viewRow starts out detached. DataRowCollection.Add throws if the row
    ''' already belongs to a table.
    ''' </summary>
    Public Sub AddReceipt_output_dtl_viewRow(ByVal row As Receipt_output_dtl_viewRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone creates an empty instance through CreateInstance and copies this table's
    ''' schema into it, without the rows. InitVars then points the clone's cached fields at the
    ''' columns the clone actually holds. Without that call, the typed properties could return
    ''' columns that are not in the clone's Columns collection.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Receipt_output_dtl_viewTable = CType(MyBase.Clone, Receipt_output_dtl_viewTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' The base class calls this whenever it needs a fresh table of the same type, as in Clone.
    ''' Returning this class rather than a plain DataTable is what lets the CType in Clone succeed.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Receipt_output_dtl_viewTable()
    End Function

    ''' <summary>
    ''' Rebinds every cached field by looking its column up by name in Columns. The names must match
    ''' those used in InitClass. A name that is not found makes the indexer return Nothing, and the
    ''' matching property then returns Nothing as well.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Division_receipt_idColumn = Me.Columns("Division_receipt_id")
        Me.m_Division_receipt_sum_idColumn = Me.Columns("Division_receipt_sum_id")
        Me.m_ZainumColumn = Me.Columns("Zainum")
        Me.m_RennumColumn = Me.Columns("Rennum")
        Me.m_Division_categoryColumn = Me.Columns("Division_category")
        Me.m_Syoho_kbnColumn = Me.Columns("Syoho_kbn")
        Me.m_Division_codeColumn = Me.Columns("Division_code")
        Me.m_Master_codeColumn = Me.Columns("Master_code")
        Me.m_Master_kindColumn = Me.Columns("Master_kind")
        Me.m_SuryoColumn = Me.Columns("Suryo")
        Me.m_AUTO_KBNColumn = Me.Columns("AUTO_KBN")
        Me.m_Tensu_discriminationColumn = Me.Columns("Tensu_discrimination")
        Me.m_TensuColumn = Me.Columns("Tensu")
        Me.m_Input_commentColumn = Me.Columns("Input_comment")
        Me.m_Input_1Column = Me.Columns("Input_1")
        Me.m_Input_2Column = Me.Columns("Input_2")
        Me.m_Input_3Column = Me.Columns("Input_3")
        Me.m_Input_4Column = Me.Columns("Input_4")
        Me.m_Disp_unit_codeColumn = Me.Columns("Disp_unit_code")
        Me.m_Insurance_combi_idColumn = Me.Columns("Insurance_combi_id")
        Me.m_Primary_patient_insurance_idColumn = Me.Columns("Primary_patient_insurance_id")
        Me.m_Patient_public_money_id1Column = Me.Columns("Patient_public_money_id1")
        Me.m_Patient_public_money_id2Column = Me.Columns("Patient_public_money_id2")
        Me.m_Patient_public_money_id3Column = Me.Columns("Patient_public_money_id3")
        Me.m_Patient_public_money_id4Column = Me.Columns("Patient_public_money_id4")
        Me.m_Fault_kbnColumn = Me.Columns("Fault_kbn")
        Me.m_Fault_examination_monthColumn = Me.Columns("Fault_examination_month")
        Me.m_Examination_dateColumn = Me.Columns("Examination_date")
    End Sub

    ''' <summary>
    ''' The order of the Columns.Add calls fixes each column's ordinal, so ItemArray and positional
    ''' access follow this order. Each column stores a plain value (its expression is Nothing) and
    ''' maps to an XML element. None has a default value, so the fields of a new row are DBNull
    ''' until they are assigned.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Division_receipt_idColumn = New DataColumn("Division_receipt_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Division_receipt_idColumn)
        Me.m_Division_receipt_sum_idColumn = New DataColumn("Division_receipt_sum_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Division_receipt_sum_idColumn)
        Me.m_ZainumColumn = New DataColumn("Zainum", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_ZainumColumn)
        Me.m_RennumColumn = New DataColumn("Rennum", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_RennumColumn)
        ' The column type is the divisionCategory enum and not Integer, so values must be assigned
        ' as that enum and are read back as it. Syoho_kbn and Fault_kbn below follow the same rule
        ' with their own enum types.
        Me.m_Division_categoryColumn = New DataColumn("Division_category", GetType(Global.FENDAZA.Common.EnumsReceipt.divisionCategory), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Division_categoryColumn)
        Me.m_Syoho_kbnColumn = New DataColumn("Syoho_kbn", GetType(Global.FENDAZA.Common.Enums.ShohoKbn), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Syoho_kbnColumn)
        Me.m_Division_codeColumn = New DataColumn("Division_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Division_codeColumn)
        Me.m_Master_codeColumn = New DataColumn("Master_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Master_codeColumn)
        Me.m_Master_kindColumn = New DataColumn("Master_kind", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Master_kindColumn)
        ' Decimal keeps Suryo exact, so fractional values avoid binary floating-point rounding.
        ' Tensu below uses the same type.
        Me.m_SuryoColumn = New DataColumn("Suryo", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_SuryoColumn)
        Me.m_AUTO_KBNColumn = New DataColumn("AUTO_KBN", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_AUTO_KBNColumn)
        Me.m_Tensu_discriminationColumn = New DataColumn("Tensu_discrimination", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tensu_discriminationColumn)
        Me.m_TensuColumn = New DataColumn("Tensu", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_TensuColumn)
        Me.m_Input_commentColumn = New DataColumn("Input_comment", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Input_commentColumn)
        Me.m_Input_1Column = New DataColumn("Input_1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Input_1Column)
        Me.m_Input_2Column = New DataColumn("Input_2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Input_2Column)
        Me.m_Input_3Column = New DataColumn("Input_3", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Input_3Column)
        Me.m_Input_4Column = New DataColumn("Input_4", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Input_4Column)
        ' Disp_unit_code is an Integer column, unlike the String code columns above, so it has to
        ' be assigned a number and not text.
        Me.m_Disp_unit_codeColumn = New DataColumn("Disp_unit_code", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Disp_unit_codeColumn)
        Me.m_Insurance_combi_idColumn = New DataColumn("Insurance_combi_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Insurance_combi_idColumn)
        Me.m_Primary_patient_insurance_idColumn = New DataColumn("Primary_patient_insurance_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Primary_patient_insurance_idColumn)
        ' The four Patient_public_money_id columns are separate Integer columns, each of which can
        ' be DBNull on its own. Code that treats them as a set has to check all four.
        Me.m_Patient_public_money_id1Column = New DataColumn("Patient_public_money_id1", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_public_money_id1Column)
        Me.m_Patient_public_money_id2Column = New DataColumn("Patient_public_money_id2", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_public_money_id2Column)
        Me.m_Patient_public_money_id3Column = New DataColumn("Patient_public_money_id3", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_public_money_id3Column)
        Me.m_Patient_public_money_id4Column = New DataColumn("Patient_public_money_id4", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_public_money_id4Column)
        Me.m_Fault_kbnColumn = New DataColumn("Fault_kbn", GetType(Global.FENDAZA.Common.EnumsReceipt.FaultKbn), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Fault_kbnColumn)
        ' Fault_examination_month is held as text, so its format depends entirely on whatever
        ' fills it. Examination_date, by contrast, is a DateTime column.
        Me.m_Fault_examination_monthColumn = New DataColumn("Fault_examination_month", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Fault_examination_monthColumn)
        Me.m_Examination_dateColumn = New DataColumn("Examination_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Examination_dateColumn)
    End Sub

    ''' <summary>
    ''' NewRow goes through NewRowFromBuilder, so the cast always succeeds. The row carries this
    ''' table's schema but stays detached until it is passed to AddReceipt_output_dtl_viewRow or
    ''' Rows.Add.
    ''' </summary>
    Public Function NewReceipt_output_dtl_viewRow() As Receipt_output_dtl_viewRow
        Return CType(Me.NewRow, Receipt_output_dtl_viewRow)
    End Function

    ''' <summary>
    ''' The base class calls this factory for each row it creates internally, so the rows in Rows
    ''' are Receipt_output_dtl_viewRow instances.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Receipt_output_dtl_viewRow(builder)
    End Function

    ''' <summary>
    ''' Tells the base class which row type to use when it builds row arrays internally, so those
    ''' arrays hold Receipt_output_dtl_viewRow elements.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Receipt_output_dtl_viewRow)
    End Function
End Class
End Namespace
