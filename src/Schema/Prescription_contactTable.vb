Namespace Schema
''' <summary>
''' Typed DataTable for prescription contact records. Its 37 columns cover patient, date and doctor
''' fields, then two numbered sets (1 and 2) of right (r) and left (l) values, then the shared
''' bookkeeping columns. Like Prescription_checkTable, it caches each column in a field and hands
''' out its own row class through the base DataTable hooks.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Prescription_contactTable
    Inherits DataTable

    ''' <summary>
    ''' Each field caches the DataColumn of the same name. InitClass sets the fields at construction
    ''' and InitVars resets them after a clone, and every property simply returns its field.
    ''' </summary>
    Private m_Prescription_contact_idColumn As DataColumn
    Private m_Patient_idColumn As DataColumn
    Private m_Examination_dateColumn As DataColumn
    Private m_Prescription_contact_seqColumn As DataColumn
    Private m_Limit_dateColumn As DataColumn
    Private m_Docter_idColumn As DataColumn
    Private m_CommentColumn As DataColumn
    ''' <summary>
    ''' Suffix _r_ and _l_ pairs are the right and left members of a set, and _1 or _2 is the set
    ''' number. Set 1 takes ordinals 7 to 18 and set 2 ordinals 19 to 30. In each set, the right
    ''' Bc/Pwr/Size/Add_c/Ax values come before the left ones.
    ''' </summary>
    Private m_Goods_name_r_1Column As DataColumn
    Private m_Goods_name_l_1Column As DataColumn
    Private m_Bc_r_1Column As DataColumn
    Private m_Pwr_r_1Column As DataColumn
    Private m_Size_r_1Column As DataColumn
    Private m_Add_c_r_1Column As DataColumn
    Private m_Ax_r_1Column As DataColumn
    Private m_Bc_l_1Column As DataColumn
    Private m_Pwr_l_1Column As DataColumn
    Private m_Size_l_1Column As DataColumn
    Private m_Add_c_l_1Column As DataColumn
    Private m_Ax_l_1Column As DataColumn
    Private m_Goods_name_r_2Column As DataColumn
    Private m_Goods_name_l_2Column As DataColumn
    Private m_Bc_r_2Column As DataColumn
    Private m_Pwr_r_2Column As DataColumn
    Private m_Size_r_2Column As DataColumn
    Private m_Add_c_r_2Column As DataColumn
    Private m_Ax_r_2Column As DataColumn
    Private m_Bc_l_2Column As DataColumn
    Private m_Pwr_l_2Column As DataColumn
    Private m_Size_l_2Column As DataColumn
    Private m_Add_c_l_2Column As DataColumn
    Private m_Ax_l_2Column As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Only code in this assembly can construct the table. TableName becomes
    ''' Prescription_contactTable, and InitClass supplies the full column set before any row exists.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Prescription_contactTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Nothing here makes this column a primary key, unique or auto-incrementing, so id values are
    ''' neither generated nor checked by the table.
    ''' </summary>
    Friend ReadOnly Property Prescription_contact_idColumn() As DataColumn
        Get
            Return Me.m_Prescription_contact_idColumn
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
    ''' The sequence number is an ordinary Integer column. The table enforces no ordering or
    ''' uniqueness for it, together with Patient_id and Examination_date or otherwise.
    ''' </summary>
    Friend ReadOnly Property Prescription_contact_seqColumn() As DataColumn
        Get
            Return Me.m_Prescription_contact_seqColumn
        End Get
    End Property

    Friend ReadOnly Property Limit_dateColumn() As DataColumn
        Get
            Return Me.m_Limit_dateColumn
        End Get
    End Property

    ''' <summary>
    ''' Docter_id is spelled this way in both the property and the column name. Any lookup by name,
    ''' including the one in InitVars, must use this exact spelling.
    ''' </summary>
    Friend ReadOnly Property Docter_idColumn() As DataColumn
        Get
            Return Me.m_Docter_idColumn
        End Get
    End Property

    Friend ReadOnly Property CommentColumn() As DataColumn
        Get
            Return Me.m_CommentColumn
        End Get
    End Property

    ''' <summary>
    ''' Goods name properties return String columns with no MaxLength set, so text of any length is
    ''' accepted.
    ''' </summary>
    Friend ReadOnly Property Goods_name_r_1Column() As DataColumn
        Get
            Return Me.m_Goods_name_r_1Column
        End Get
    End Property

    Friend ReadOnly Property Goods_name_l_1Column() As DataColumn
        Get
            Return Me.m_Goods_name_l_1Column
        End Get
    End Property

    ''' <summary>
    ''' Bc, Pwr, Size, Add_c and Ax values are all String columns. The table applies no numeric
    ''' parsing, range or format check to them, so whatever text is assigned is stored as is.
    ''' </summary>
    Friend ReadOnly Property Bc_r_1Column() As DataColumn
        Get
            Return Me.m_Bc_r_1Column
        End Get
    End Property

    Friend ReadOnly Property Pwr_r_1Column() As DataColumn
        Get
            Return Me.m_Pwr_r_1Column
        End Get
    End Property

    Friend ReadOnly Property Size_r_1Column() As DataColumn
        Get
            Return Me.m_Size_r_1Column
        End Get
    End Property

    Friend ReadOnly Property Add_c_r_1Column() As DataColumn
        Get
            Return Me.m_Add_c_r_1Column
        End Get
    End Property

    Friend ReadOnly Property Ax_r_1Column() As DataColumn
        Get
            Return Me.m_Ax_r_1Column
        End Get
    End Property

    Friend ReadOnly Property Bc_l_1Column() As DataColumn
        Get
            Return Me.m_Bc_l_1Column
        End Get
    End Property

    Friend ReadOnly Property Pwr_l_1Column() As DataColumn
        Get
            Return Me.m_Pwr_l_1Column
        End Get
    End Property

    Friend ReadOnly Property Size_l_1Column() As DataColumn
        Get
            Return Me.m_Size_l_1Column
        End Get
    End Property

    Friend ReadOnly Property Add_c_l_1Column() As DataColumn
        Get
            Return Me.m_Add_c_l_1Column
        End Get
    End Property

    Friend ReadOnly Property Ax_l_1Column() As DataColumn
        Get
            Return Me.m_Ax_l_1Column
        End Get
    End Property

    Friend ReadOnly Property Goods_name_r_2Column() As DataColumn
        Get
            Return Me.m_Goods_name_r_2Column
        End Get
    End Property

    Friend ReadOnly Property Goods_name_l_2Column() As DataColumn
        Get
            Return Me.m_Goods_name_l_2Column
        End Get
    End Property

    Friend ReadOnly Property Bc_r_2Column() As DataColumn
        Get
            Return Me.m_Bc_r_2Column
        End Get
    End Property

    Friend ReadOnly Property Pwr_r_2Column() As DataColumn
        Get
            Return Me.m_Pwr_r_2Column
        End Get
    End Property

    Friend ReadOnly Property Size_r_2Column() As DataColumn
        Get
            Return Me.m_Size_r_2Column
        End Get
    End Property

    Friend ReadOnly Property Add_c_r_2Column() As DataColumn
        Get
            Return Me.m_Add_c_r_2Column
        End Get
    End Property

    Friend ReadOnly Property Ax_r_2Column() As DataColumn
        Get
            Return Me.m_Ax_r_2Column
        End Get
    End Property

    Friend ReadOnly Property Bc_l_2Column() As DataColumn
        Get
            Return Me.m_Bc_l_2Column
        End Get
    End Property

    Friend ReadOnly Property Pwr_l_2Column() As DataColumn
        Get
            Return Me.m_Pwr_l_2Column
        End Get
    End Property

    Friend ReadOnly Property Size_l_2Column() As DataColumn
        Get
            Return Me.m_Size_l_2Column
        End Get
    End Property

    Friend ReadOnly Property Add_c_l_2Column() As DataColumn
        Get
            Return Me.m_Add_c_l_2Column
        End Get
    End Property

    Friend ReadOnly Property Ax_l_2Column() As DataColumn
        Get
            Return Me.m_Ax_l_2Column
        End Get
    End Property

    ''' <summary>
    ''' The bookkeeping properties from here on mirror those in Prescription_checkTable. In this
    ''' table they sit at ordinals 31 to 36.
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
    ''' Adds a row built by NewPrescription_contactRow. Rows.Add rejects a row that already belongs
    ''' to a table, and it is here that the row's state changes from Detached to Added.
    ''' </summary>
    Public Sub AddPrescription_contactRow(ByVal row As Prescription_contactRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base clone copies the schema but not the rows. InitVars then re-binds the copy's fields
    ''' by column name, so the clone's properties refer to the clone's own columns.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Prescription_contactTable = CType(MyBase.Clone, Prescription_contactTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' The base class uses this to create an empty table of this type during Clone. The constructor
    ''' call gives that instance its columns through InitClass.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Prescription_contactTable()
    End Function

    ''' <summary>
    ''' Each lookup is by name and returns Nothing if no column has that name. The strings here must
    ''' stay identical to those in InitClass, or the matching property returns Nothing on a cloned
    ''' table.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Prescription_contact_idColumn = Me.Columns("Prescription_contact_id")
        Me.m_Patient_idColumn = Me.Columns("Patient_id")
        Me.m_Examination_dateColumn = Me.Columns("Examination_date")
        Me.m_Prescription_contact_seqColumn = Me.Columns("Prescription_contact_seq")
        Me.m_Limit_dateColumn = Me.Columns("Limit_date")
        Me.m_Docter_idColumn = Me.Columns("Docter_id")
        Me.m_CommentColumn = Me.Columns("Comment")
        Me.m_Goods_name_r_1Column = Me.Columns("Goods_name_r_1")
        Me.m_Goods_name_l_1Column = Me.Columns("Goods_name_l_1")
        Me.m_Bc_r_1Column = Me.Columns("Bc_r_1")
        Me.m_Pwr_r_1Column = Me.Columns("Pwr_r_1")
        Me.m_Size_r_1Column = Me.Columns("Size_r_1")
        Me.m_Add_c_r_1Column = Me.Columns("Add_c_r_1")
        Me.m_Ax_r_1Column = Me.Columns("Ax_r_1")
        Me.m_Bc_l_1Column = Me.Columns("Bc_l_1")
        Me.m_Pwr_l_1Column = Me.Columns("Pwr_l_1")
        Me.m_Size_l_1Column = Me.Columns("Size_l_1")
        Me.m_Add_c_l_1Column = Me.Columns("Add_c_l_1")
        Me.m_Ax_l_1Column = Me.Columns("Ax_l_1")
        Me.m_Goods_name_r_2Column = Me.Columns("Goods_name_r_2")
        Me.m_Goods_name_l_2Column = Me.Columns("Goods_name_l_2")
        Me.m_Bc_r_2Column = Me.Columns("Bc_r_2")
        Me.m_Pwr_r_2Column = Me.Columns("Pwr_r_2")
        Me.m_Size_r_2Column = Me.Columns("Size_r_2")
        Me.m_Add_c_r_2Column = Me.Columns("Add_c_r_2")
        Me.m_Ax_r_2Column = Me.Columns("Ax_r_2")
        Me.m_Bc_l_2Column = Me.Columns("Bc_l_2")
        Me.m_Pwr_l_2Column = Me.Columns("Pwr_l_2")
        Me.m_Size_l_2Column = Me.Columns("Size_l_2")
        Me.m_Add_c_l_2Column = Me.Columns("Add_c_l_2")
        Me.m_Ax_l_2Column = Me.Columns("Ax_l_2")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    Friend Sub InitClass()
        ' The order of these Add calls fixes the ordinals. Examples: Prescription_contact_id is 0,
        ' Comment is 6, Goods_name_r_1 is 7, Ax_l_2 is 30 and Data_state is 36. Index-based reads
        ' such as ItemArray depend on this order. All columns are stored, not computed, and are
        ' written as XML elements.
        Me.m_Prescription_contact_idColumn = New DataColumn("Prescription_contact_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Prescription_contact_idColumn)
        Me.m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_idColumn)
        ' Examination_date and Limit_date are DateTime columns with no default, so they are DBNull
        ' in a new row until assigned.
        Me.m_Examination_dateColumn = New DataColumn("Examination_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Examination_dateColumn)
        Me.m_Prescription_contact_seqColumn = New DataColumn("Prescription_contact_seq", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Prescription_contact_seqColumn)
        Me.m_Limit_dateColumn = New DataColumn("Limit_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Limit_dateColumn)
        Me.m_Docter_idColumn = New DataColumn("Docter_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Docter_idColumn)
        ' Comment and the 24 set columns that follow are all String, giving 25 string columns in
        ' total. None has a DefaultValue, so an unset value reads as DBNull rather than an empty
        ' string.
        Me.m_CommentColumn = New DataColumn("Comment", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_CommentColumn)
        Me.m_Goods_name_r_1Column = New DataColumn("Goods_name_r_1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Goods_name_r_1Column)
        Me.m_Goods_name_l_1Column = New DataColumn("Goods_name_l_1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Goods_name_l_1Column)
        Me.m_Bc_r_1Column = New DataColumn("Bc_r_1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Bc_r_1Column)
        Me.m_Pwr_r_1Column = New DataColumn("Pwr_r_1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Pwr_r_1Column)
        Me.m_Size_r_1Column = New DataColumn("Size_r_1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Size_r_1Column)
        Me.m_Add_c_r_1Column = New DataColumn("Add_c_r_1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Add_c_r_1Column)
        Me.m_Ax_r_1Column = New DataColumn("Ax_r_1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Ax_r_1Column)
        Me.m_Bc_l_1Column = New DataColumn("Bc_l_1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Bc_l_1Column)
        Me.m_Pwr_l_1Column = New DataColumn("Pwr_l_1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Pwr_l_1Column)
        Me.m_Size_l_1Column = New DataColumn("Size_l_1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Size_l_1Column)
        Me.m_Add_c_l_1Column = New DataColumn("Add_c_l_1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Add_c_l_1Column)
        Me.m_Ax_l_1Column = New DataColumn("Ax_l_1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Ax_l_1Column)
        Me.m_Goods_name_r_2Column = New DataColumn("Goods_name_r_2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Goods_name_r_2Column)
        Me.m_Goods_name_l_2Column = New DataColumn("Goods_name_l_2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Goods_name_l_2Column)
        Me.m_Bc_r_2Column = New DataColumn("Bc_r_2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Bc_r_2Column)
        Me.m_Pwr_r_2Column = New DataColumn("Pwr_r_2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Pwr_r_2Column)
        Me.m_Size_r_2Column = New DataColumn("Size_r_2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Size_r_2Column)
        Me.m_Add_c_r_2Column = New DataColumn("Add_c_r_2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Add_c_r_2Column)
        Me.m_Ax_r_2Column = New DataColumn("Ax_r_2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Ax_r_2Column)
        Me.m_Bc_l_2Column = New DataColumn("Bc_l_2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Bc_l_2Column)
        Me.m_Pwr_l_2Column = New DataColumn("Pwr_l_2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Pwr_l_2Column)
        Me.m_Size_l_2Column = New DataColumn("Size_l_2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Size_l_2Column)
        Me.m_Add_c_l_2Column = New DataColumn("Add_c_l_2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Add_c_l_2Column)
        Me.m_Ax_l_2Column = New DataColumn("Ax_l_2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Ax_l_2Column)
        ' The bookkeeping columns are created with the same types as in Prescription_checkTable:
        ' Integer ids, Date stamps and the DataState enum.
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
        ' Values stored here are of the DataState enum type, matching the Data_state column of
        ' Prescription_checkTable.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' The cast always succeeds, because NewRow creates rows through NewRowFromBuilder. The
    ''' returned row is Detached until it is added to the table.
    ''' </summary>
    Public Function NewPrescription_contactRow() As Prescription_contactRow
        Return CType(Me.NewRow, Prescription_contactRow)
    End Function

    ''' <summary>
    ''' Every row this table creates inside the base class, by NewRow or by loading, comes from this
    ''' hook as a Prescription_contactRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Prescription_contactRow(builder)
    End Function

    ''' <summary>
    ''' Gives the base class the typed row class, so row arrays it allocates, such as from Select,
    ''' are of Prescription_contactRow.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Prescription_contactRow)
    End Function
End Class
End Namespace
