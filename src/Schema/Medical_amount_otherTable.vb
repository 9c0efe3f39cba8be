Namespace Schema
''' <summary>
''' Typed DataTable of thirteen columns: an Integer id, patient and public-money ids, an examination
''' month and date, a clinic name, a Decimal Amount, Base_id, and the audit and Data_state columns.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Medical_amount_otherTable
    Inherits DataTable

    ''' <summary>
    ''' Fields are the same objects as the entries in Columns. InitClass sets them when the table is
    ''' built and InitVars when it is cloned.
    ''' </summary>
    Private m_Medical_amount_other_idColumn As DataColumn
    Private m_Patient_idColumn As DataColumn
    Private m_Patient_public_money_idColumn As DataColumn
    Private m_Examination_monthColumn As DataColumn
    Private m_Examination_dateColumn As DataColumn
    Private m_Clinic_nameColumn As DataColumn
    Private m_AmountColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' The base constructor sets TableName, then InitClass adds the columns in field order.
    ''' Medical_amount_other_id is ordinal 0 and Data_state ordinal 12.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Medical_amount_otherTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Cached column; it is Nothing if InitVars ran on a Columns collection lacking
    ''' "Medical_amount_other_id".
    ''' </summary>
    Friend ReadOnly Property Medical_amount_other_idColumn() As DataColumn
        Get
            Return Me.m_Medical_amount_other_idColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_idColumn() As DataColumn
        Get
            Return Me.m_Patient_idColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_public_money_idColumn() As DataColumn
        Get
            Return Me.m_Patient_public_money_idColumn
        End Get
    End Property

    Friend ReadOnly Property Examination_monthColumn() As DataColumn
        Get
            Return Me.m_Examination_monthColumn
        End Get
    End Property

    Friend ReadOnly Property Examination_dateColumn() As DataColumn
        Get
            Return Me.m_Examination_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Clinic_nameColumn() As DataColumn
        Get
            Return Me.m_Clinic_nameColumn
        End Get
    End Property

    Friend ReadOnly Property AmountColumn() As DataColumn
        Get
            Return Me.m_AmountColumn
        End Get
    End Property

    Friend ReadOnly Property Base_idColumn() As DataColumn
        Get
            Return Me.m_Base_idColumn
        End Get
    End Property

    Friend ReadOnly Property Create_dateColumn() As DataColumn
        Get
            Return Me.m_Create_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Create_user_idColumn() As DataColumn
        Get
            Return Me.m_Create_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Update_dateColumn() As DataColumn
        Get
            Return Me.m_Update_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Update_user_idColumn() As DataColumn
        Get
            Return Me.m_Update_user_idColumn
        End Get
    End Property

    Friend ReadOnly Property Data_stateColumn() As DataColumn
        Get
            Return Me.m_Data_stateColumn
        End Get
    End Property

    ''' <summary>
    ''' DataRowCollection.Add throws if the row already belongs to a table. Without a key or unique
    ''' constraint, several rows may share the same patient, month and clinic.
    ''' </summary>
    Public Sub AddMedical_amount_otherRow(ByVal row As Medical_amount_otherRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' MyBase.Clone copies the schema into an instance from CreateInstance. InitVars is needed
    ''' afterwards so the clone's typed properties return the clone's own columns.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Medical_amount_otherTable = CType(MyBase.Clone, Medical_amount_otherTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' The base class calls this for empty instances, so copies remain Medical_amount_otherTable
    ''' with Medical_amount_otherRow rows.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Medical_amount_otherTable()
    End Function

    ''' <summary>
    ''' The thirteen names must match those in InitClass; any that differ leave their field Nothing,
    ''' with no error at this point.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Medical_amount_other_idColumn = Me.Columns("Medical_amount_other_id")
        Me.m_Patient_idColumn = Me.Columns("Patient_id")
        Me.m_Patient_public_money_idColumn = Me.Columns("Patient_public_money_id")
        Me.m_Examination_monthColumn = Me.Columns("Examination_month")
        Me.m_Examination_dateColumn = Me.Columns("Examination_date")
        Me.m_Clinic_nameColumn = Me.Columns("Clinic_name")
        Me.m_AmountColumn = Me.Columns("Amount")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Columns are stored values mapped to XML elements, added in field order. Ids are Integer,
    ''' text String, dates DateTime, and Amount Decimal.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Medical_amount_other_idColumn = New DataColumn("Medical_amount_other_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Medical_amount_other_idColumn)
        Me.m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_idColumn)
        Me.m_Patient_public_money_idColumn = New DataColumn("Patient_public_money_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_public_money_idColumn)
        ' Examination_month is kept as String, while Examination_date is a DateTime. The table
        ' does not check that the two agree.
        Me.m_Examination_monthColumn = New DataColumn("Examination_month", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Examination_monthColumn)
        Me.m_Examination_dateColumn = New DataColumn("Examination_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Examination_dateColumn)
        Me.m_Clinic_nameColumn = New DataColumn("Clinic_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Clinic_nameColumn)
        ' Decimal holds the amount exactly in base ten, so sums of values such as 0.1 do not drift
        ' the way Double values would.
        Me.m_AmountColumn = New DataColumn("Amount", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_AmountColumn)
        Me.m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Base_idColumn)
        Me.m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_dateColumn)
        Me.m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_user_idColumn)
        Me.m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_dateColumn)
        Me.m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_user_idColumn)
        ' In this table Data_state is typed Integer, whereas the other tables here use the
        ' DataState enum type. Values read from this column come back as Integer.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow creates the row via NewRowFromBuilder, so the cast matches. The row stays detached
    ''' until passed to AddMedical_amount_otherRow.
    ''' </summary>
    Public Function NewMedical_amount_otherRow() As Medical_amount_otherRow
        Return CType(Me.NewRow, Medical_amount_otherRow)
    End Function

    ''' <summary>
    ''' This is the sole constructor path for rows of this table, giving each row typed access to
    ''' the thirteen columns.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Medical_amount_otherRow(builder)
    End Function

    ''' <summary>
    ''' Tells the base class which type to use for row arrays such as Select results, so they can be
    ''' cast to Medical_amount_otherRow().
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Medical_amount_otherRow)
    End Function
End Class
End Namespace
