Namespace Schema
''' <summary>
''' Typed DataTable that holds prescription-check settings. It builds a fixed set of 43 columns in
''' its constructor and keeps one field per column, so callers can reach each column without looking
''' it up by name. It also plugs its own row class into the base DataTable's row-creation hooks. The
''' DebuggerStepThrough attribute makes the debugger step over these members when stepping.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Prescription_checkTable
    Inherits DataTable

    ''' <summary>
    ''' Cached column references, one per schema column. InitClass fills them when it creates the
    ''' columns, and InitVars fills them again from the Columns collection after a clone. Each
    ''' ...Column property only returns its field, so a field left Nothing comes back as Nothing
    ''' from its property.
    ''' </summary>
    Private m_Prescription_check_idColumn As DataColumn
    Private m_Staff_idColumn As DataColumn
    ''' <summary>
    ''' Five groups (Incompatible_drugs, Contraindication, Target_age, Pregnancy_suckle, Sex) each
    ''' get six numbered level flags. Each level is its own Boolean column rather than one level
    ''' number, so any mix of levels can be on at once, and turning several on means setting each
    ''' flag separately.
    ''' </summary>
    Private m_Incompatible_drugs_level_1_flagColumn As DataColumn
    Private m_Incompatible_drugs_level_2_flagColumn As DataColumn
    Private m_Incompatible_drugs_level_3_flagColumn As DataColumn
    Private m_Incompatible_drugs_level_4_flagColumn As DataColumn
    Private m_Incompatible_drugs_level_5_flagColumn As DataColumn
    Private m_Incompatible_drugs_level_6_flagColumn As DataColumn
    Private m_Contraindication_level_1_flagColumn As DataColumn
    Private m_Contraindication_level_2_flagColumn As DataColumn
    Private m_Contraindication_level_3_flagColumn As DataColumn
    Private m_Contraindication_level_4_flagColumn As DataColumn
    Private m_Contraindication_level_5_flagColumn As DataColumn
    Private m_Contraindication_level_6_flagColumn As DataColumn
    Private m_Target_age_level_1_flagColumn As DataColumn
    Private m_Target_age_level_2_flagColumn As DataColumn
    Private m_Target_age_level_3_flagColumn As DataColumn
    Private m_Target_age_level_4_flagColumn As DataColumn
    Private m_Target_age_level_5_flagColumn As DataColumn
    Private m_Target_age_level_6_flagColumn As DataColumn
    Private m_Pregnancy_suckle_level_1_flagColumn As DataColumn
    Private m_Pregnancy_suckle_level_2_flagColumn As DataColumn
    Private m_Pregnancy_suckle_level_3_flagColumn As DataColumn
    Private m_Pregnancy_suckle_level_4_flagColumn As DataColumn
    Private m_Pregnancy_suckle_level_5_flagColumn As DataColumn
    Private m_Pregnancy_suckle_level_6_flagColumn As DataColumn
    Private m_Sex_level_1_flagColumn As DataColumn
    Private m_Sex_level_2_flagColumn As DataColumn
    Private m_Sex_level_3_flagColumn As DataColumn
    Private m_Sex_level_4_flagColumn As DataColumn
    Private m_Sex_level_5_flagColumn As DataColumn
    Private m_Sex_level_6_flagColumn As DataColumn
    ''' <summary>
    ''' These five flags stand outside the leveled groups: each is a single Boolean column with no
    ''' level number.
    ''' </summary>
    Private m_Teiou_byoumei_flagColumn As DataColumn
    Private m_Dosage_flagColumn As DataColumn
    Private m_Select_medical_save_flagColumn As DataColumn
    Private m_Edit_medical_save_flagColumn As DataColumn
    Private m_Medical_record_save_flagColumn As DataColumn
    ''' <summary>
    ''' The columns from Base_id to Data_state are the same bookkeeping set that
    ''' Prescription_contactTable declares, with matching names and types. Code that handles those
    ''' fields generically can therefore treat both tables alike.
    ''' </summary>
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Friend, so only code in this assembly can construct the table. The base constructor sets
    ''' TableName, which is the name used for the table inside a DataSet and in XML output.
    ''' InitClass then adds every column, so a new instance starts with its full schema and no rows.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Prescription_checkTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Nothing in this class sets a PrimaryKey, Unique constraint or AutoIncrement on this column.
    ''' The table therefore accepts duplicate or unset ids, and it never generates them.
    ''' </summary>
    Friend ReadOnly Property Prescription_check_idColumn() As DataColumn
        Get
            Return Me.m_Prescription_check_idColumn
        End Get
    End Property

    ''' <summary>
    ''' Like every ...Column property, this is a plain field read and cheap to call repeatedly.
    ''' Callers can index a DataRow with the returned DataColumn instead of a name string, which
    ''' avoids a name lookup on each access.
    ''' </summary>
    Friend ReadOnly Property Staff_idColumn() As DataColumn
        Get
            Return Me.m_Staff_idColumn
        End Get
    End Property

    ''' <summary>
    ''' Within each leveled group, the number in the property name matches the number in the column
    ''' name. Level 1 of Incompatible_drugs sits at ordinal 2 and level 6 at ordinal 7 of the
    ''' Columns collection.
    ''' </summary>
    Friend ReadOnly Property Incompatible_drugs_level_1_flagColumn() As DataColumn
        Get
            Return Me.m_Incompatible_drugs_level_1_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Incompatible_drugs_level_2_flagColumn() As DataColumn
        Get
            Return Me.m_Incompatible_drugs_level_2_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Incompatible_drugs_level_3_flagColumn() As DataColumn
        Get
            Return Me.m_Incompatible_drugs_level_3_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Incompatible_drugs_level_4_flagColumn() As DataColumn
        Get
            Return Me.m_Incompatible_drugs_level_4_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Incompatible_drugs_level_5_flagColumn() As DataColumn
        Get
            Return Me.m_Incompatible_drugs_level_5_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Incompatible_drugs_level_6_flagColumn() As DataColumn
        Get
            Return Me.m_Incompatible_drugs_level_6_flagColumn
        End Get
    End Property

    ''' <summary>
    ''' Contraindication levels 1 to 6 occupy ordinals 8 to 13. The properties return those columns
    ''' regardless of their position, because the fields hold references, not indexes.
    ''' </summary>
    Friend ReadOnly Property Contraindication_level_1_flagColumn() As DataColumn
        Get
            Return Me.m_Contraindication_level_1_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Contraindication_level_2_flagColumn() As DataColumn
        Get
            Return Me.m_Contraindication_level_2_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Contraindication_level_3_flagColumn() As DataColumn
        Get
            Return Me.m_Contraindication_level_3_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Contraindication_level_4_flagColumn() As DataColumn
        Get
            Return Me.m_Contraindication_level_4_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Contraindication_level_5_flagColumn() As DataColumn
        Get
            Return Me.m_Contraindication_level_5_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Contraindication_level_6_flagColumn() As DataColumn
        Get
            Return Me.m_Contraindication_level_6_flagColumn
        End Get
    End Property

    ''' <summary>
    ''' Target_age levels 1 to 6 occupy ordinals 14 to 19.
    ''' </summary>
    Friend ReadOnly Property Target_age_level_1_flagColumn() As DataColumn
        Get
            Return Me.m_Target_age_level_1_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Target_age_level_2_flagColumn() As DataColumn
        Get
            Return Me.m_Target_age_level_2_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Target_age_level_3_flagColumn() As DataColumn
        Get
            Return Me.m_Target_age_level_3_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Target_age_level_4_flagColumn() As DataColumn
        Get
            Return Me.m_Target_age_level_4_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Target_age_level_5_flagColumn() As DataColumn
        Get
            Return Me.m_Target_age_level_5_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Target_age_level_6_flagColumn() As DataColumn
        Get
            Return Me.m_Target_age_level_6_flagColumn
        End Get
    End Property

    ''' <summary>
    ''' Pregnancy_suckle levels 1 to 6 occupy ordinals 20 to 25.
    ''' </summary>
    Friend ReadOnly Property Pregnancy_suckle_level_1_flagColumn() As DataColumn
        Get
            Return Me.m_Pregnancy_suckle_level_1_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Pregnancy_suckle_level_2_flagColumn() As DataColumn
        Get
            Return Me.m_Pregnancy_suckle_level_2_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Pregnancy_suckle_level_3_flagColumn() As DataColumn
        Get
            Return Me.m_Pregnancy_suckle_level_3_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Pregnancy_suckle_level_4_flagColumn() As DataColumn
        Get
            Return Me.m_Pregnancy_suckle_level_4_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Pregnancy_suckle_level_5_flagColumn() As DataColumn
        Get
            Return Me.m_Pregnancy_suckle_level_5_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Pregnancy_suckle_level_6_flagColumn() As DataColumn
        Get
            Return Me.m_Pregnancy_suckle_level_6_flagColumn
        End Get
    End Property

    ''' <summary>
    ''' Sex levels 1 to 6 occupy ordinals 26 to 31.
    ''' </summary>
    Friend ReadOnly Property Sex_level_1_flagColumn() As DataColumn
        Get
            Return Me.m_Sex_level_1_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Sex_level_2_flagColumn() As DataColumn
        Get
            Return Me.m_Sex_level_2_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Sex_level_3_flagColumn() As DataColumn
        Get
            Return Me.m_Sex_level_3_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Sex_level_4_flagColumn() As DataColumn
        Get
            Return Me.m_Sex_level_4_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Sex_level_5_flagColumn() As DataColumn
        Get
            Return Me.m_Sex_level_5_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Sex_level_6_flagColumn() As DataColumn
        Get
            Return Me.m_Sex_level_6_flagColumn
        End Get
    End Property

    ''' <summary>
    ''' The single flags Teiou_byoumei through Medical_record_save occupy ordinals 32 to 36.
    ''' </summary>
    Friend ReadOnly Property Teiou_byoumei_flagColumn() As DataColumn
        Get
            Return Me.m_Teiou_byoumei_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Dosage_flagColumn() As DataColumn
        Get
            Return Me.m_Dosage_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Select_medical_save_flagColumn() As DataColumn
        Get
            Return Me.m_Select_medical_save_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Edit_medical_save_flagColumn() As DataColumn
        Get
            Return Me.m_Edit_medical_save_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Medical_record_save_flagColumn() As DataColumn
        Get
            Return Me.m_Medical_record_save_flagColumn
        End Get
    End Property

    ''' <summary>
    ''' The bookkeeping columns occupy ordinals 37 to 42, with Data_state last at 42.
    ''' </summary>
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
    ''' Appends a row, normally one made by NewPrescription_checkRow and filled in first. Rows.Add
    ''' throws if the row already belongs to a table. Adding moves the row from Detached to Added.
    ''' </summary>
    Public Sub AddPrescription_checkRow(ByVal row As Prescription_checkRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' MyBase.Clone makes the copy through CreateInstance and carries the schema but no rows.
    ''' InitVars then points the copy's fields, by name, at the columns in the copy's own
    ''' collection. As a result, the clone's ...Column properties return columns of the clone and
    ''' not of this table.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Prescription_checkTable = CType(MyBase.Clone, Prescription_checkTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' The base class calls this, for example from Clone, to get an empty instance of the right
    ''' type. Because it runs the constructor, that instance already holds the column set that
    ''' InitClass builds.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Prescription_checkTable()
    End Function

    ''' <summary>
    ''' Looks up each column by name. The string indexer of DataColumnCollection returns Nothing for
    ''' an unknown name, so renaming a column in InitClass without also changing it here leaves that
    ''' field, and its property, Nothing. The order of these lookups does not matter, since none of
    ''' them depends on position.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Prescription_check_idColumn = Me.Columns("Prescription_check_id")
        Me.m_Staff_idColumn = Me.Columns("Staff_id")
        Me.m_Incompatible_drugs_level_1_flagColumn = Me.Columns("Incompatible_drugs_level_1_flag")
        Me.m_Incompatible_drugs_level_2_flagColumn = Me.Columns("Incompatible_drugs_level_2_flag")
        Me.m_Incompatible_drugs_level_3_flagColumn = Me.Columns("Incompatible_drugs_level_3_flag")
        Me.m_Incompatible_drugs_level_4_flagColumn = Me.Columns("Incompatible_drugs_level_4_flag")
        Me.m_Incompatible_drugs_level_5_flagColumn = Me.Columns("Incompatible_drugs_level_5_flag")
        Me.m_Incompatible_drugs_level_6_flagColumn = Me.Columns("Incompatible_drugs_level_6_flag")
        Me.m_Contraindication_level_1_flagColumn = Me.Columns("Contraindication_level_1_flag")
        Me.m_Contraindication_level_2_flagColumn = Me.Columns("Contraindication_level_2_flag")
        Me.m_Contraindication_level_3_flagColumn = Me.Columns("Contraindication_level_3_flag")
        Me.m_Contraindication_level_4_flagColumn = Me.Columns("Contraindication_level_4_flag")
        Me.m_Contraindication_level_5_flagColumn = Me.Columns("Contraindication_level_5_flag")
        Me.m_Contraindication_level_6_flagColumn = Me.Columns("Contraindication_level_6_flag")
        Me.m_Target_age_level_1_flagColumn = Me.Columns("Target_age_level_1_flag")
        Me.m_Target_age_level_2_flagColumn = Me.Columns("Target_age_level_2_flag")
        Me.m_Target_age_level_3_flagColumn = Me.Columns("Target_age_level_3_flag")
        Me.m_Target_age_level_4_flagColumn = Me.Columns("Target_age_level_4_flag")
        Me.m_Target_age_level_5_flagColumn = Me.Columns("Target_age_level_5_flag")
        Me.m_Target_age_level_6_flagColumn = Me.Columns("Target_age_level_6_flag")
        Me.m_Pregnancy_suckle_level_1_flagColumn = Me.Columns("Pregnancy_suckle_level_1_flag")
        Me.m_Pregnancy_suckle_level_2_flagColumn = Me.Columns("Pregnancy_suckle_level_2_flag")
        Me.m_Pregnancy_suckle_level_3_flagColumn = Me.Columns("Pregnancy_suckle_level_3_flag")
        Me.m_Pregnancy_suckle_level_4_flagColumn = Me.Columns("Pregnancy_suckle_level_4_flag")
        Me.m_Pregnancy_suckle_level_5_flagColumn = Me.Columns("Pregnancy_suckle_level_5_flag")
        Me.m_Pregnancy_suckle_level_6_flagColumn = Me.Columns("Pregnancy_suckle_level_6_flag")
        Me.m_Sex_level_1_flagColumn = Me.Columns("Sex_level_1_flag")
        Me.m_Sex_level_2_flagColumn = Me.Columns("Sex_level_2_flag")
        Me.m_Sex_level_3_flagColumn = Me.Columns("Sex_level_3_flag")
        Me.m_Sex_level_4_flagColumn = Me.Columns("Sex_level_4_flag")
        Me.m_Sex_level_5_flagColumn = Me.Columns("Sex_level_5_flag")
        Me.m_Sex_level_6_flagColumn = Me.Columns("Sex_level_6_flag")
        Me.m_Teiou_byoumei_flagColumn = Me.Columns("Teiou_byoumei_flag")
        Me.m_Dosage_flagColumn = Me.Columns("Dosage_flag")
        Me.m_Select_medical_save_flagColumn = Me.Columns("Select_medical_save_flag")
        Me.m_Edit_medical_save_flagColumn = Me.Columns("Edit_medical_save_flag")
        Me.m_Medical_record_save_flagColumn = Me.Columns("Medical_record_save_flag")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    Friend Sub InitClass()
        ' The order of these Add calls sets each column's ordinal, starting at 0 here and ending
        ' at 42 with Data_state. Code that reads values by index or through ItemArray depends on
        ' this order, so insert new columns with care. The Nothing argument means a stored column,
        ' not a computed expression. MappingType.Element makes WriteXml write the value as a child
        ' element.
        Me.m_Prescription_check_idColumn = New DataColumn("Prescription_check_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Prescription_check_idColumn)
        ' Staff_id is a plain Integer with no relation or constraint, so the table does not check
        ' it against any other table.
        Me.m_Staff_idColumn = New DataColumn("Staff_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Staff_idColumn)
        ' The flag columns get no DefaultValue and keep AllowDBNull at its default of True. A new
        ' row therefore holds DBNull in every flag until one is assigned, and a reader sees three
        ' states (True, False, DBNull) unless it treats DBNull as False.
        Me.m_Incompatible_drugs_level_1_flagColumn = New DataColumn("Incompatible_drugs_level_1_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Incompatible_drugs_level_1_flagColumn)
        Me.m_Incompatible_drugs_level_2_flagColumn = New DataColumn("Incompatible_drugs_level_2_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Incompatible_drugs_level_2_flagColumn)
        Me.m_Incompatible_drugs_level_3_flagColumn = New DataColumn("Incompatible_drugs_level_3_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Incompatible_drugs_level_3_flagColumn)
        Me.m_Incompatible_drugs_level_4_flagColumn = New DataColumn("Incompatible_drugs_level_4_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Incompatible_drugs_level_4_flagColumn)
        Me.m_Incompatible_drugs_level_5_flagColumn = New DataColumn("Incompatible_drugs_level_5_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Incompatible_drugs_level_5_flagColumn)
        Me.m_Incompatible_drugs_level_6_flagColumn = New DataColumn("Incompatible_drugs_level_6_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Incompatible_drugs_level_6_flagColumn)
        Me.m_Contraindication_level_1_flagColumn = New DataColumn("Contraindication_level_1_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Contraindication_level_1_flagColumn)
        Me.m_Contraindication_level_2_flagColumn = New DataColumn("Contraindication_level_2_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Contraindication_level_2_flagColumn)
        Me.m_Contraindication_level_3_flagColumn = New DataColumn("Contraindication_level_3_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Contraindication_level_3_flagColumn)
        Me.m_Contraindication_level_4_flagColumn = New DataColumn("Contraindication_level_4_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Contraindication_level_4_flagColumn)
        Me.m_Contraindication_level_5_flagColumn = New DataColumn("Contraindication_level_5_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Contraindication_level_5_flagColumn)
        Me.m_Contraindication_level_6_flagColumn = New DataColumn("Contraindication_level_6_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Contraindication_level_6_flagColumn)
        Me.m_Target_age_level_1_flagColumn = New DataColumn("Target_age_level_1_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Target_age_level_1_flagColumn)
        Me.m_Target_age_level_2_flagColumn = New DataColumn("Target_age_level_2_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Target_age_level_2_flagColumn)
        Me.m_Target_age_level_3_flagColumn = New DataColumn("Target_age_level_3_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Target_age_level_3_flagColumn)
        Me.m_Target_age_level_4_flagColumn = New DataColumn("Target_age_level_4_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Target_age_level_4_flagColumn)
        Me.m_Target_age_level_5_flagColumn = New DataColumn("Target_age_level_5_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Target_age_level_5_flagColumn)
        Me.m_Target_age_level_6_flagColumn = New DataColumn("Target_age_level_6_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Target_age_level_6_flagColumn)
        Me.m_Pregnancy_suckle_level_1_flagColumn = New DataColumn("Pregnancy_suckle_level_1_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Pregnancy_suckle_level_1_flagColumn)
        Me.m_Pregnancy_suckle_level_2_flagColumn = New DataColumn("Pregnancy_suckle_level_2_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Pregnancy_suckle_level_2_flagColumn)
        Me.m_Pregnancy_suckle_level_3_flagColumn = New DataColumn("Pregnancy_suckle_level_3_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Pregnancy_suckle_level_3_flagColumn)
        Me.m_Pregnancy_suckle_level_4_flagColumn = New DataColumn("Pregnancy_suckle_level_4_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Pregnancy_suckle_level_4_flagColumn)
        Me.m_Pregnancy_suckle_level_5_flagColumn = New DataColumn("Pregnancy_suckle_level_5_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Pregnancy_suckle_level_5_flagColumn)
        Me.m_Pregnancy_suckle_level_6_flagColumn = New DataColumn("Pregnancy_suckle_level_6_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Pregnancy_suckle_level_6_flagColumn)
        Me.m_Sex_level_1_flagColumn = New DataColumn("Sex_level_1_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Sex_level_1_flagColumn)
        Me.m_Sex_level_2_flagColumn = New DataColumn("Sex_level_2_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Sex_level_2_flagColumn)
        Me.m_Sex_level_3_flagColumn = New DataColumn("Sex_level_3_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Sex_level_3_flagColumn)
        Me.m_Sex_level_4_flagColumn = New DataColumn("Sex_level_4_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Sex_level_4_flagColumn)
        Me.m_Sex_level_5_flagColumn = New DataColumn("Sex_level_5_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Sex_level_5_flagColumn)
        Me.m_Sex_level_6_flagColumn = New DataColumn("Sex_level_6_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Sex_level_6_flagColumn)
        ' Teiou_byoumei_flag uses the same column settings as the leveled flags, so it also starts
        ' as DBNull.
        Me.m_Teiou_byoumei_flagColumn = New DataColumn("Teiou_byoumei_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Teiou_byoumei_flagColumn)
        Me.m_Dosage_flagColumn = New DataColumn("Dosage_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Dosage_flagColumn)
        Me.m_Select_medical_save_flagColumn = New DataColumn("Select_medical_save_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Select_medical_save_flagColumn)
        Me.m_Edit_medical_save_flagColumn = New DataColumn("Edit_medical_save_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Edit_medical_save_flagColumn)
        Me.m_Medical_record_save_flagColumn = New DataColumn("Medical_record_save_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Medical_record_save_flagColumn)
        ' Integer id columns for the bookkeeping set. Like the key column, they carry no
        ' constraint or default.
        Me.m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Base_idColumn)
        ' GetType(Date) is System.DateTime. No DateTimeMode is set, so the column keeps the
        ' DataColumn default for how it treats the Kind of stored values.
        Me.m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_dateColumn)
        Me.m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_user_idColumn)
        Me.m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_dateColumn)
        Me.m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_user_idColumn)
        ' Data_state is typed as the DataState enum from the common Enums namespace rather than as
        ' Integer, so values stored in it are of that enum type.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow creates rows through NewRowFromBuilder below, so the object is always a
    ''' Prescription_checkRow and the CType cannot fail. The row has this table's schema but stays
    ''' Detached until it is added with AddPrescription_checkRow.
    ''' </summary>
    Public Function NewPrescription_checkRow() As Prescription_checkRow
        Return CType(Me.NewRow, Prescription_checkRow)
    End Function

    ''' <summary>
    ''' The base class creates rows through this hook, so every row this table makes, whether from
    ''' NewRow, a load or an import, is a Prescription_checkRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Prescription_checkRow(builder)
    End Function

    ''' <summary>
    ''' Tells the base DataTable which row class this table produces, so arrays of rows it builds,
    ''' such as the result of Select, use the typed row class.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Prescription_checkRow)
    End Function
End Class
End Namespace
