Namespace Schema
''' <summary>
''' Typed DataTable for one dental formula record per row. InitClass builds a fixed set of 51
''' columns, the m_ fields cache those columns, and the Friend properties expose them. Rows are
''' created as Dental_formulaRow through NewRowFromBuilder. DebuggerStepThrough makes the debugger
''' step over this class's members instead of into them.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Dental_formulaTable
    Inherits DataTable

    ''' <summary>
    ''' Each m_ field holds the DataColumn object for one column. Every field must point at a column
    ''' inside this table's own Columns collection. The constructor does that through InitClass, and
    ''' Clone does it through InitVars. A field left pointing at another table's column would let
    ''' typed access read or write the wrong table's data.
    ''' </summary>
    Private m_Dental_formula_idColumn As DataColumn
    Private m_Patient_idColumn As DataColumn
    Private m_Examination_dateColumn As DataColumn
    ''' <summary>
    ''' The 32 tooth fields use two-digit names. The first digit runs 1 to 4 and the second 1 to 8,
    ''' so there are four groups of eight: 11-18, 21-28, 31-38 and 41-48.
    ''' </summary>
    Private m_Tooth_11Column As DataColumn
    Private m_Tooth_12Column As DataColumn
    Private m_Tooth_13Column As DataColumn
    Private m_Tooth_14Column As DataColumn
    Private m_Tooth_15Column As DataColumn
    Private m_Tooth_16Column As DataColumn
    Private m_Tooth_17Column As DataColumn
    Private m_Tooth_18Column As DataColumn
    Private m_Tooth_21Column As DataColumn
    Private m_Tooth_22Column As DataColumn
    Private m_Tooth_23Column As DataColumn
    Private m_Tooth_24Column As DataColumn
    Private m_Tooth_25Column As DataColumn
    Private m_Tooth_26Column As DataColumn
    Private m_Tooth_27Column As DataColumn
    Private m_Tooth_28Column As DataColumn
    Private m_Tooth_31Column As DataColumn
    Private m_Tooth_32Column As DataColumn
    Private m_Tooth_33Column As DataColumn
    Private m_Tooth_34Column As DataColumn
    Private m_Tooth_35Column As DataColumn
    Private m_Tooth_36Column As DataColumn
    Private m_Tooth_37Column As DataColumn
    Private m_Tooth_38Column As DataColumn
    Private m_Tooth_41Column As DataColumn
    Private m_Tooth_42Column As DataColumn
    Private m_Tooth_43Column As DataColumn
    Private m_Tooth_44Column As DataColumn
    Private m_Tooth_45Column As DataColumn
    Private m_Tooth_46Column As DataColumn
    Private m_Tooth_47Column As DataColumn
    Private m_Tooth_48Column As DataColumn
    ''' <summary>
    ''' Free-text companion to the tooth columns. It is the only String column among the tooth
    ''' fields.
    ''' </summary>
    Private m_Tooth_commentColumn As DataColumn
    ''' <summary>
    ''' Six gum fields follow. Each name carries one tooth number (Gum_11, Gum_31) or a pair of them
    ''' (Gum_17_16 and so on).
    ''' </summary>
    Private m_Gum_17_16Column As DataColumn
    Private m_Gum_11Column As DataColumn
    Private m_Gum_26_27Column As DataColumn
    Private m_Gum_47_46Column As DataColumn
    Private m_Gum_31Column As DataColumn
    Private m_Gum_36_37Column As DataColumn
    Private m_Gum_commentColumn As DataColumn
    ''' <summary>
    ''' Doctor_id and Hygienist_id are plain Integer columns. No relation to any other table is
    ''' declared here, so the table does not check the values.
    ''' </summary>
    Private m_Doctor_idColumn As DataColumn
    Private m_Hygienist_idColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    ''' <summary>
    ''' The Create_ and Update_ date and user-id pairs are ordinary columns. Nothing in this class
    ''' fills them in automatically, so callers must set them.
    ''' </summary>
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    ''' <summary>
    ''' Typed with the Data_state enum, unlike the Integer and Date columns around it.
    ''' </summary>
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Friend, so only code in the same assembly can create the table. The base constructor sets
    ''' TableName to "Dental_formulaTable". That name is how a DataSet finds the table and how it is
    ''' written to XML.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Dental_formulaTable")
        ' Must run before any row is created. NewRow builds rows against the columns present at
        ' that moment, so a table with no columns would produce empty rows.
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Each property returns the cached column directly, so callers avoid a name lookup on every
    ''' access. The property is only as current as the field: after a Clone it relies on InitVars
    ''' having rebound the field.
    ''' </summary>
    Friend ReadOnly Property Dental_formula_idColumn() As DataColumn
        Get
            Return Me.m_Dental_formula_idColumn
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

    ''' <summary>
    ''' Tooth_11 through Tooth_48 follow the same pattern. Each one returns its cached Integer
    ''' column with no lookup or check.
    ''' </summary>
    Friend ReadOnly Property Tooth_11Column() As DataColumn
        Get
            Return Me.m_Tooth_11Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_12Column() As DataColumn
        Get
            Return Me.m_Tooth_12Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_13Column() As DataColumn
        Get
            Return Me.m_Tooth_13Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_14Column() As DataColumn
        Get
            Return Me.m_Tooth_14Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_15Column() As DataColumn
        Get
            Return Me.m_Tooth_15Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_16Column() As DataColumn
        Get
            Return Me.m_Tooth_16Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_17Column() As DataColumn
        Get
            Return Me.m_Tooth_17Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_18Column() As DataColumn
        Get
            Return Me.m_Tooth_18Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_21Column() As DataColumn
        Get
            Return Me.m_Tooth_21Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_22Column() As DataColumn
        Get
            Return Me.m_Tooth_22Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_23Column() As DataColumn
        Get
            Return Me.m_Tooth_23Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_24Column() As DataColumn
        Get
            Return Me.m_Tooth_24Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_25Column() As DataColumn
        Get
            Return Me.m_Tooth_25Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_26Column() As DataColumn
        Get
            Return Me.m_Tooth_26Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_27Column() As DataColumn
        Get
            Return Me.m_Tooth_27Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_28Column() As DataColumn
        Get
            Return Me.m_Tooth_28Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_31Column() As DataColumn
        Get
            Return Me.m_Tooth_31Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_32Column() As DataColumn
        Get
            Return Me.m_Tooth_32Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_33Column() As DataColumn
        Get
            Return Me.m_Tooth_33Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_34Column() As DataColumn
        Get
            Return Me.m_Tooth_34Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_35Column() As DataColumn
        Get
            Return Me.m_Tooth_35Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_36Column() As DataColumn
        Get
            Return Me.m_Tooth_36Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_37Column() As DataColumn
        Get
            Return Me.m_Tooth_37Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_38Column() As DataColumn
        Get
            Return Me.m_Tooth_38Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_41Column() As DataColumn
        Get
            Return Me.m_Tooth_41Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_42Column() As DataColumn
        Get
            Return Me.m_Tooth_42Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_43Column() As DataColumn
        Get
            Return Me.m_Tooth_43Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_44Column() As DataColumn
        Get
            Return Me.m_Tooth_44Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_45Column() As DataColumn
        Get
            Return Me.m_Tooth_45Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_46Column() As DataColumn
        Get
            Return Me.m_Tooth_46Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_47Column() As DataColumn
        Get
            Return Me.m_Tooth_47Column
        End Get
    End Property

    Friend ReadOnly Property Tooth_48Column() As DataColumn
        Get
            Return Me.m_Tooth_48Column
        End Get
    End Property

    ''' <summary>
    ''' Gives access to the String comment column that follows the tooth group in column order.
    ''' </summary>
    Friend ReadOnly Property Tooth_commentColumn() As DataColumn
        Get
            Return Me.m_Tooth_commentColumn
        End Get
    End Property

    ''' <summary>
    ''' Gum properties expose the six Integer gum columns. Renaming one means changing the field,
    ''' InitVars and InitClass together.
    ''' </summary>
    Friend ReadOnly Property Gum_17_16Column() As DataColumn
        Get
            Return Me.m_Gum_17_16Column
        End Get
    End Property

    Friend ReadOnly Property Gum_11Column() As DataColumn
        Get
            Return Me.m_Gum_11Column
        End Get
    End Property

    Friend ReadOnly Property Gum_26_27Column() As DataColumn
        Get
            Return Me.m_Gum_26_27Column
        End Get
    End Property

    Friend ReadOnly Property Gum_47_46Column() As DataColumn
        Get
            Return Me.m_Gum_47_46Column
        End Get
    End Property

    Friend ReadOnly Property Gum_31Column() As DataColumn
        Get
            Return Me.m_Gum_31Column
        End Get
    End Property

    Friend ReadOnly Property Gum_36_37Column() As DataColumn
        Get
            Return Me.m_Gum_36_37Column
        End Get
    End Property

    Friend ReadOnly Property Gum_commentColumn() As DataColumn
        Get
            Return Me.m_Gum_commentColumn
        End Get
    End Property

    ''' <summary>
    ''' Staff and location id columns are exposed the same way. Their values are not checked against
    ''' any other table here.
    ''' </summary>
    Friend ReadOnly Property Doctor_idColumn() As DataColumn
        Get
            Return Me.m_Doctor_idColumn
        End Get
    End Property

    Friend ReadOnly Property Hygienist_idColumn() As DataColumn
        Get
            Return Me.m_Hygienist_idColumn
        End Get
    End Property

    Friend ReadOnly Property Base_idColumn() As DataColumn
        Get
            Return Me.m_Base_idColumn
        End Get
    End Property

    ''' <summary>
    ''' The audit columns are exposed for callers that stamp the create and update details
    ''' themselves.
    ''' </summary>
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

    ''' <summary>
    ''' Returns the enum-typed column. Code that reads it can cast the stored value back to the
    ''' Data_state enum.
    ''' </summary>
    Friend ReadOnly Property Data_stateColumn() As DataColumn
        Get
            Return Me.m_Data_stateColumn
        End Get
    End Property

    ''' <summary>
    ''' Attaches a row to this table through Rows.Add. The row should come from NewDental_formulaRow
    ''' on this same table. Rows.Add rejects a row that already belongs to a table or was created by
    ''' a different one. Once added, the row appears in Rows and takes part in later change
    ''' tracking.
    ''' </summary>
    Public Sub AddDental_formulaRow(ByVal row As Dental_formulaRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone copies the schema without rows into a new instance that it gets from
    ''' CreateInstance. InitVars then looks each column up by name in the clone's own collection.
    ''' Afterwards the clone's typed properties refer to its own columns and not to those of the
    ''' table it was cloned from.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        ' The cast succeeds because CreateInstance always returns a Dental_formulaTable.
        Dim cln As Dental_formulaTable = CType(MyBase.Clone, Dental_formulaTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Called by the base Clone and similar base operations so that the copy they produce is this
    ''' derived type and not a plain DataTable. Because it runs the constructor, InitClass also runs
    ''' for the new instance.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Dental_formulaTable()
    End Function

    ''' <summary>
    ''' Rebinds every field by column name after the schema has been copied. The string indexer
    ''' returns Nothing when a name is missing. A name here that differs from the one in InitClass
    ''' would therefore leave the field Nothing, and the typed property would return Nothing. Any
    ''' column rename must be made in both methods.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Dental_formula_idColumn = Me.Columns("Dental_formula_id")
        Me.m_Patient_idColumn = Me.Columns("Patient_id")
        Me.m_Examination_dateColumn = Me.Columns("Examination_date")
        Me.m_Tooth_11Column = Me.Columns("Tooth_11")
        Me.m_Tooth_12Column = Me.Columns("Tooth_12")
        Me.m_Tooth_13Column = Me.Columns("Tooth_13")
        Me.m_Tooth_14Column = Me.Columns("Tooth_14")
        Me.m_Tooth_15Column = Me.Columns("Tooth_15")
        Me.m_Tooth_16Column = Me.Columns("Tooth_16")
        Me.m_Tooth_17Column = Me.Columns("Tooth_17")
        Me.m_Tooth_18Column = Me.Columns("Tooth_18")
        Me.m_Tooth_21Column = Me.Columns("Tooth_21")
        Me.m_Tooth_22Column = Me.Columns("Tooth_22")
        Me.m_Tooth_23Column = Me.Columns("Tooth_23")
        Me.m_Tooth_24Column = Me.Columns("Tooth_24")
        Me.m_Tooth_25Column = Me.Columns("Tooth_25")
        Me.m_Tooth_26Column = Me.Columns("Tooth_26")
        Me.m_Tooth_27Column = Me.Columns("Tooth_27")
        Me.m_Tooth_28Column = Me.Columns("Tooth_28")
        Me.m_Tooth_31Column = Me.Columns("Tooth_31")
        Me.m_Tooth_32Column = Me.Columns("Tooth_32")
        Me.m_Tooth_33Column = Me.Columns("Tooth_33")
        Me.m_Tooth_34Column = Me.Columns("Tooth_34")
        Me.m_Tooth_35Column = Me.Columns("Tooth_35")
        Me.m_Tooth_36Column = Me.Columns("Tooth_36")
        Me.m_Tooth_37Column = Me.Columns("Tooth_37")
        Me.m_Tooth_38Column = Me.Columns("Tooth_38")
        Me.m_Tooth_41Column = Me.Columns("Tooth_41")
        Me.m_Tooth_42Column = Me.Columns("Tooth_42")
        Me.m_Tooth_43Column = Me.Columns("Tooth_43")
        Me.m_Tooth_44Column = Me.Columns("Tooth_44")
        Me.m_Tooth_45Column = Me.Columns("Tooth_45")
        Me.m_Tooth_46Column = Me.Columns("Tooth_46")
        Me.m_Tooth_47Column = Me.Columns("Tooth_47")
        Me.m_Tooth_48Column = Me.Columns("Tooth_48")
        Me.m_Tooth_commentColumn = Me.Columns("Tooth_comment")
        Me.m_Gum_17_16Column = Me.Columns("Gum_17_16")
        Me.m_Gum_11Column = Me.Columns("Gum_11")
        Me.m_Gum_26_27Column = Me.Columns("Gum_26_27")
        Me.m_Gum_47_46Column = Me.Columns("Gum_47_46")
        Me.m_Gum_31Column = Me.Columns("Gum_31")
        Me.m_Gum_36_37Column = Me.Columns("Gum_36_37")
        Me.m_Gum_commentColumn = Me.Columns("Gum_comment")
        Me.m_Doctor_idColumn = Me.Columns("Doctor_id")
        Me.m_Hygienist_idColumn = Me.Columns("Hygienist_id")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Creates each column and adds it right away, so the Add order fixes the ordinals.
    ''' Dental_formula_id is 0, Patient_id 1 and Examination_date 2. Tooth_11 to Tooth_48 fill 3 to
    ''' 34, Tooth_comment is 35 and the gums take 36 to 41. Gum_comment is 42, and the rest run up
    ''' to Data_state at 50, for 51 columns in all. No key, uniqueness or AllowDBNull setting is
    ''' applied, so every column accepts DBNull. A second call would fail because Columns.Add
    ''' refuses a name that is already present.
    ''' </summary>
    Friend Sub InitClass()
        ' The expression argument is Nothing, so the column stores values and does not compute
        ' them. MappingType.Element writes the column as a child element in XML. The id is not
        ' auto-increment or unique here, so the table neither generates nor enforces identity
        ' values.
        Me.m_Dental_formula_idColumn = New DataColumn("Dental_formula_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Dental_formula_idColumn)
        Me.m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_idColumn)
        ' Date column. Values assigned to it must be dates or convertible to Date.
        Me.m_Examination_dateColumn = New DataColumn("Examination_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Examination_dateColumn)
        ' Integer column. A value that cannot be converted to Integer is rejected when it is
        ' assigned to the row. All 32 tooth columns repeat this definition with only the name
        ' changed.
        Me.m_Tooth_11Column = New DataColumn("Tooth_11", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tooth_11Column)
        Me.m_Tooth_12Column = New DataColumn("Tooth_12", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tooth_12Column)
        Me.m_Tooth_13Column = New DataColumn("Tooth_13", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tooth_13Column)
        Me.m_Tooth_14Column = New DataColumn("Tooth_14", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tooth_14Column)
        Me.m_Tooth_15Column = New DataColumn("Tooth_15", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tooth_15Column)
        Me.m_Tooth_16Column = New DataColumn("Tooth_16", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tooth_16Column)
        Me.m_Tooth_17Column = New DataColumn("Tooth_17", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tooth_17Column)
        Me.m_Tooth_18Column = New DataColumn("Tooth_18", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tooth_18Column)
        Me.m_Tooth_21Column = New DataColumn("Tooth_21", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tooth_21Column)
        Me.m_Tooth_22Column = New DataColumn("Tooth_22", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tooth_22Column)
        Me.m_Tooth_23Column = New DataColumn("Tooth_23", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tooth_23Column)
        Me.m_Tooth_24Column = New DataColumn("Tooth_24", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tooth_24Column)
        Me.m_Tooth_25Column = New DataColumn("Tooth_25", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tooth_25Column)
        Me.m_Tooth_26Column = New DataColumn("Tooth_26", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tooth_26Column)
        Me.m_Tooth_27Column = New DataColumn("Tooth_27", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tooth_27Column)
        Me.m_Tooth_28Column = New DataColumn("Tooth_28", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tooth_28Column)
        Me.m_Tooth_31Column = New DataColumn("Tooth_31", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tooth_31Column)
        Me.m_Tooth_32Column = New DataColumn("Tooth_32", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tooth_32Column)
        Me.m_Tooth_33Column = New DataColumn("Tooth_33", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tooth_33Column)
        Me.m_Tooth_34Column = New DataColumn("Tooth_34", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tooth_34Column)
        Me.m_Tooth_35Column = New DataColumn("Tooth_35", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tooth_35Column)
        Me.m_Tooth_36Column = New DataColumn("Tooth_36", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tooth_36Column)
        Me.m_Tooth_37Column = New DataColumn("Tooth_37", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tooth_37Column)
        Me.m_Tooth_38Column = New DataColumn("Tooth_38", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tooth_38Column)
        Me.m_Tooth_41Column = New DataColumn("Tooth_41", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tooth_41Column)
        Me.m_Tooth_42Column = New DataColumn("Tooth_42", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tooth_42Column)
        Me.m_Tooth_43Column = New DataColumn("Tooth_43", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tooth_43Column)
        Me.m_Tooth_44Column = New DataColumn("Tooth_44", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tooth_44Column)
        Me.m_Tooth_45Column = New DataColumn("Tooth_45", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tooth_45Column)
        Me.m_Tooth_46Column = New DataColumn("Tooth_46", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tooth_46Column)
        Me.m_Tooth_47Column = New DataColumn("Tooth_47", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tooth_47Column)
        Me.m_Tooth_48Column = New DataColumn("Tooth_48", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tooth_48Column)
        ' String column with no MaxLength set, so comments of any length are kept.
        Me.m_Tooth_commentColumn = New DataColumn("Tooth_comment", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Tooth_commentColumn)
        ' The gum columns are Integer like the tooth columns and are added straight after
        ' Tooth_comment.
        Me.m_Gum_17_16Column = New DataColumn("Gum_17_16", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Gum_17_16Column)
        Me.m_Gum_11Column = New DataColumn("Gum_11", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Gum_11Column)
        Me.m_Gum_26_27Column = New DataColumn("Gum_26_27", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Gum_26_27Column)
        Me.m_Gum_47_46Column = New DataColumn("Gum_47_46", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Gum_47_46Column)
        Me.m_Gum_31Column = New DataColumn("Gum_31", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Gum_31Column)
        Me.m_Gum_36_37Column = New DataColumn("Gum_36_37", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Gum_36_37Column)
        Me.m_Gum_commentColumn = New DataColumn("Gum_comment", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Gum_commentColumn)
        ' Doctor_id, Hygienist_id and Base_id are declared as Integer with no constraint attached.
        Me.m_Doctor_idColumn = New DataColumn("Doctor_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Doctor_idColumn)
        Me.m_Hygienist_idColumn = New DataColumn("Hygienist_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Hygienist_idColumn)
        Me.m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Base_idColumn)
        ' Create_date and Update_date are Date columns. The user-id columns paired with them are
        ' Integer.
        Me.m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_dateColumn)
        Me.m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_user_idColumn)
        Me.m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_dateColumn)
        Me.m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_user_idColumn)
        ' Typed with the Data_state enum, so the stored value is that enum. It is the last column
        ' added, at ordinal 50.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow calls NewRowFromBuilder, which builds a Dental_formulaRow, so the cast to that type
    ''' succeeds. The row it returns is detached, holds DBNull in every column and is not in Rows
    ''' until AddDental_formulaRow is called.
    ''' </summary>
    Public Function NewDental_formulaRow() As Dental_formulaRow
        Return CType(Me.NewRow, Dental_formulaRow)
    End Function

    ''' <summary>
    ''' DataTable calls this whenever it needs a new row, including from NewRow. Returning the typed
    ''' row here is what lets callers cast rows of this table to Dental_formulaRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Dental_formulaRow(builder)
    End Function

    ''' <summary>
    ''' Must name the same class that NewRowFromBuilder creates, so that the row type the table
    ''' reports and the rows it builds agree.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Dental_formulaRow)
    End Function
End Class
End Namespace
