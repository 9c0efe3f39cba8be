Namespace Schema
''' <summary>
''' Typed table for insurer records. Each of its 25 columns is created once in InitClass and cached
''' in a matching field. The row factory overrides make every row this table builds an
''' Insurer_infoRow. Stepping into its members in the debugger steps over them.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Insurer_infoTable
    Inherits DataTable

    ''' <summary>
    ''' Each field caches the DataColumn of the same name so row code can reach a column without a
    ''' string lookup. InitClass fills the fields when the table is built, and InitVars refills them
    ''' from Columns for a copy, so a field stays Nothing if the two methods disagree on a column
    ''' name.
    ''' </summary>
    Private m_Insurer_noColumn As DataColumn
    Private m_Insurer_nameColumn As DataColumn
    Private m_Insurer_name_short1Column As DataColumn
    Private m_Insurer_name_short2Column As DataColumn
    Private m_Insurer_name_short3Column As DataColumn
    Private m_Insurance_noColumn As DataColumn
    Private m_Outpatient_rateColumn As DataColumn
    Private m_Hosp_rateColumn As DataColumn
    Private m_F_outpatient_rateColumn As DataColumn
    Private m_F_hosp_rateColumn As DataColumn
    Private m_PostColumn As DataColumn
    Private m_Address1Column As DataColumn
    Private m_Address2Column As DataColumn
    Private m_TelColumn As DataColumn
    Private m_Insure_codeColumn As DataColumn
    Private m_MoveColumn As DataColumn
    Private m_Move_dateColumn As DataColumn
    Private m_Start_dateColumn As DataColumn
    Private m_End_dateColumn As DataColumn
    Private m_User_flgColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Friend, so tables of this type are created only inside this assembly. Every instance gets
    ''' the same table name, and InitClass must run here so that a new table has its full column set
    ''' before any row is made.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Insurer_infoTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' The accessors return the cached field and never search Columns themselves, so a column that
    ''' InitClass or InitVars did not assign comes back as Nothing.
    ''' </summary>
    Friend ReadOnly Property Insurer_noColumn() As DataColumn
        Get
            Return Me.m_Insurer_noColumn
        End Get
    End Property

    Friend ReadOnly Property Insurer_nameColumn() As DataColumn
        Get
            Return Me.m_Insurer_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Insurer_name_short1Column() As DataColumn
        Get
            Return Me.m_Insurer_name_short1Column
        End Get
    End Property

    Friend ReadOnly Property Insurer_name_short2Column() As DataColumn
        Get
            Return Me.m_Insurer_name_short2Column
        End Get
    End Property

    Friend ReadOnly Property Insurer_name_short3Column() As DataColumn
        Get
            Return Me.m_Insurer_name_short3Column
        End Get
    End Property

    Friend ReadOnly Property Insurance_noColumn() As DataColumn
        Get
            Return Me.m_Insurance_noColumn
        End Get
    End Property

    Friend ReadOnly Property Outpatient_rateColumn() As DataColumn
        Get
            Return Me.m_Outpatient_rateColumn
        End Get
    End Property

    Friend ReadOnly Property Hosp_rateColumn() As DataColumn
        Get
            Return Me.m_Hosp_rateColumn
        End Get
    End Property

    Friend ReadOnly Property F_outpatient_rateColumn() As DataColumn
        Get
            Return Me.m_F_outpatient_rateColumn
        End Get
    End Property

    Friend ReadOnly Property F_hosp_rateColumn() As DataColumn
        Get
            Return Me.m_F_hosp_rateColumn
        End Get
    End Property

    Friend ReadOnly Property PostColumn() As DataColumn
        Get
            Return Me.m_PostColumn
        End Get
    End Property

    Friend ReadOnly Property Address1Column() As DataColumn
        Get
            Return Me.m_Address1Column
        End Get
    End Property

    Friend ReadOnly Property Address2Column() As DataColumn
        Get
            Return Me.m_Address2Column
        End Get
    End Property

    Friend ReadOnly Property TelColumn() As DataColumn
        Get
            Return Me.m_TelColumn
        End Get
    End Property

    Friend ReadOnly Property Insure_codeColumn() As DataColumn
        Get
            Return Me.m_Insure_codeColumn
        End Get
    End Property

    Friend ReadOnly Property MoveColumn() As DataColumn
        Get
            Return Me.m_MoveColumn
        End Get
    End Property

    Friend ReadOnly Property Move_dateColumn() As DataColumn
        Get
            Return Me.m_Move_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Start_dateColumn() As DataColumn
        Get
            Return Me.m_Start_dateColumn
        End Get
    End Property

    Friend ReadOnly Property End_dateColumn() As DataColumn
        Get
            Return Me.m_End_dateColumn
        End Get
    End Property

    Friend ReadOnly Property User_flgColumn() As DataColumn
        Get
            Return Me.m_User_flgColumn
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
    ''' Appends a row built by NewInsurer_infoRow. The base Rows.Add rejects a row that belongs to
    ''' another table or is already in one. This class defines no primary key or unique constraint,
    ''' so two rows with the same Insurer_no are both accepted.
    ''' </summary>
    Public Sub AddInsurer_infoRow(ByVal row As Insurer_infoRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' MyBase.Clone copies the schema, without rows, into a fresh instance obtained from
    ''' CreateInstance. InitVars then re-reads the cached fields by name, so the accessors on the
    ''' copy return the columns that the copy actually holds and not columns of this table.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Insurer_infoTable = CType(MyBase.Clone, Insurer_infoTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' The base class calls this when it needs a blank table of the same type, as Clone does.
    ''' Returning the typed class is what keeps the CType in Clone from failing.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Insurer_infoTable()
    End Function

    ''' <summary>
    ''' Each column is looked up by its name string, and the strings must match the names given in
    ''' InitClass exactly. A name that is not found yields Nothing rather than an error, and that
    ''' column's accessor then returns Nothing.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Insurer_noColumn = Me.Columns("Insurer_no")
        Me.m_Insurer_nameColumn = Me.Columns("Insurer_name")
        Me.m_Insurer_name_short1Column = Me.Columns("Insurer_name_short1")
        Me.m_Insurer_name_short2Column = Me.Columns("Insurer_name_short2")
        Me.m_Insurer_name_short3Column = Me.Columns("Insurer_name_short3")
        Me.m_Insurance_noColumn = Me.Columns("Insurance_no")
        Me.m_Outpatient_rateColumn = Me.Columns("Outpatient_rate")
        Me.m_Hosp_rateColumn = Me.Columns("Hosp_rate")
        Me.m_F_outpatient_rateColumn = Me.Columns("F_outpatient_rate")
        Me.m_F_hosp_rateColumn = Me.Columns("F_hosp_rate")
        Me.m_PostColumn = Me.Columns("Post")
        Me.m_Address1Column = Me.Columns("Address1")
        Me.m_Address2Column = Me.Columns("Address2")
        Me.m_TelColumn = Me.Columns("Tel")
        Me.m_Insure_codeColumn = Me.Columns("Insure_code")
        Me.m_MoveColumn = Me.Columns("Move")
        Me.m_Move_dateColumn = Me.Columns("Move_date")
        Me.m_Start_dateColumn = Me.Columns("Start_date")
        Me.m_End_dateColumn = Me.Columns("End_date")
        Me.m_User_flgColumn = Me.Columns("User_flg")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Builds the schema in a fixed order, which sets each column's ordinal: Insurer_no is ordinal
    ''' 0 and Data_state is ordinal 24. Every column stores plain values with no expression, and
    ''' MappingType.Element writes each one as an XML element. No default, key or AllowDBNull
    ''' setting is made, so every column accepts DBNull.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Insurer_noColumn = New DataColumn("Insurer_no", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Insurer_noColumn)
        Me.m_Insurer_nameColumn = New DataColumn("Insurer_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Insurer_nameColumn)
        Me.m_Insurer_name_short1Column = New DataColumn("Insurer_name_short1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Insurer_name_short1Column)
        Me.m_Insurer_name_short2Column = New DataColumn("Insurer_name_short2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Insurer_name_short2Column)
        Me.m_Insurer_name_short3Column = New DataColumn("Insurer_name_short3", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Insurer_name_short3Column)
        Me.m_Insurance_noColumn = New DataColumn("Insurance_no", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Insurance_noColumn)
        ' The four rate columns are typed Integer, unlike the text columns around them, so rates
        ' are held as whole numbers.
        Me.m_Outpatient_rateColumn = New DataColumn("Outpatient_rate", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Outpatient_rateColumn)
        Me.m_Hosp_rateColumn = New DataColumn("Hosp_rate", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Hosp_rateColumn)
        Me.m_F_outpatient_rateColumn = New DataColumn("F_outpatient_rate", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_F_outpatient_rateColumn)
        Me.m_F_hosp_rateColumn = New DataColumn("F_hosp_rate", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_F_hosp_rateColumn)
        Me.m_PostColumn = New DataColumn("Post", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_PostColumn)
        Me.m_Address1Column = New DataColumn("Address1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Address1Column)
        Me.m_Address2Column = New DataColumn("Address2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Address2Column)
        Me.m_TelColumn = New DataColumn("Tel", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_TelColumn)
        Me.m_Insure_codeColumn = New DataColumn("Insure_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Insure_codeColumn)
        Me.m_MoveColumn = New DataColumn("Move", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_MoveColumn)
        ' Move_date, Start_date, End_date and the two audit dates are Date columns, while Move
        ' itself is a String and not a flag.
        Me.m_Move_dateColumn = New DataColumn("Move_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Move_dateColumn)
        Me.m_Start_dateColumn = New DataColumn("Start_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Start_dateColumn)
        Me.m_End_dateColumn = New DataColumn("End_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_End_dateColumn)
        ' User_flg is the only Boolean column in this table.
        Me.m_User_flgColumn = New DataColumn("User_flg", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_User_flgColumn)
        Me.m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_dateColumn)
        Me.m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_user_idColumn)
        Me.m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_dateColumn)
        Me.m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_user_idColumn)
        ' Data_state is typed with the DataState enumeration from the common library, so a row
        ' holds that enum value rather than a raw number or text.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow goes through the NewRowFromBuilder override below, which is why the cast to
    ''' Insurer_infoRow holds. The row stays detached, with every field DBNull, until it is passed
    ''' to AddInsurer_infoRow.
    ''' </summary>
    Public Function NewInsurer_infoRow() As Insurer_infoRow
        Return CType(Me.NewRow, Insurer_infoRow)
    End Function

    ''' <summary>
    ''' The base table calls this for each row it creates, both through NewRow and while loading
    ''' data, so every row in this table is an Insurer_infoRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Insurer_infoRow(builder)
    End Function

    ''' <summary>
    ''' Reports the row class to the base table, which uses it wherever it needs the row type, such
    ''' as when it builds row arrays.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Insurer_infoRow)
    End Function
End Class
End Namespace
