Namespace Schema
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Datsumo_karteTable
    Inherits DataTable

    ''' <summary>
    ''' Cached column references, filled by InitClass when the table is built and refreshed by
    ''' InitVars after cloning. They let the accessors hand out a column without a name lookup. Each
    ''' one must point into this table's own Columns collection, because a DataColumn can belong to
    ''' only one table.
    ''' </summary>
    Private m_Datsumo_karte_idColumn As DataColumn
    Private m_Datsumo_karte_sum_idColumn As DataColumn
    Private m_Patient_noColumn As DataColumn
    Private m_BuiColumn As DataColumn
    Private m_SeqColumn As DataColumn
    Private m_PlanColumn As DataColumn
    Private m_ColorColumn As DataColumn
    Private m_Examination_dateColumn As DataColumn
    Private m_CountColumn As DataColumn
    Private m_Spot_sizeColumn As DataColumn
    Private m_HonshosyaColumn As DataColumn
    Private m_Shimispot_shosyaColumn As DataColumn
    Private m_HossekiColumn As DataColumn
    Private m_TotsuColumn As DataColumn
    Private m_CoolingColumn As DataColumn
    Private m_Nankou_tofuColumn As DataColumn
    Private m_HokuroshosyaColumn As DataColumn
    Private m_Nurse1Column As DataColumn
    Private m_BikoColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Only code in the same assembly can create the table. The base constructor sets TableName to
    ''' "Datsumo_karteTable", and InitClass then adds the columns, so a new instance already carries
    ''' its full schema when the constructor returns.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Datsumo_karteTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Like every column accessor below, this returns the cached field instead of looking the name
    ''' up. It is only as current as the last InitClass or InitVars call. If InitVars ran on a table
    ''' whose Columns lacked the name, it returns Nothing.
    ''' </summary>
    Friend ReadOnly Property Datsumo_karte_idColumn() As DataColumn
        Get
            Return Me.m_Datsumo_karte_idColumn
        End Get
    End Property

    Friend ReadOnly Property Datsumo_karte_sum_idColumn() As DataColumn
        Get
            Return Me.m_Datsumo_karte_sum_idColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_noColumn() As DataColumn
        Get
            Return Me.m_Patient_noColumn
        End Get
    End Property

    Friend ReadOnly Property BuiColumn() As DataColumn
        Get
            Return Me.m_BuiColumn
        End Get
    End Property

    Friend ReadOnly Property SeqColumn() As DataColumn
        Get
            Return Me.m_SeqColumn
        End Get
    End Property

    Friend ReadOnly Property PlanColumn() As DataColumn
        Get
            Return Me.m_PlanColumn
        End Get
    End Property

    Friend ReadOnly Property ColorColumn() As DataColumn
        Get
            Return Me.m_ColorColumn
        End Get
    End Property

    Friend ReadOnly Property Examination_dateColumn() As DataColumn
        Get
            Return Me.m_Examination_dateColumn
        End Get
    End Property

    Friend ReadOnly Property CountColumn() As DataColumn
        Get
            Return Me.m_CountColumn
        End Get
    End Property

    Friend ReadOnly Property Spot_sizeColumn() As DataColumn
        Get
            Return Me.m_Spot_sizeColumn
        End Get
    End Property

    Friend ReadOnly Property HonshosyaColumn() As DataColumn
        Get
            Return Me.m_HonshosyaColumn
        End Get
    End Property

    Friend ReadOnly Property Shimispot_shosyaColumn() As DataColumn
        Get
            Return Me.m_Shimispot_shosyaColumn
        End Get
    End Property

    Friend ReadOnly Property HossekiColumn() As DataColumn
        Get
            Return Me.m_HossekiColumn
        End Get
    End Property

    Friend ReadOnly Property TotsuColumn() As DataColumn
        Get
            Return Me.m_TotsuColumn
        End Get
    End Property

    Friend ReadOnly Property CoolingColumn() As DataColumn
        Get
            Return Me.m_CoolingColumn
        End Get
    End Property

    Friend ReadOnly Property Nankou_tofuColumn() As DataColumn
        Get
            Return Me.m_Nankou_tofuColumn
        End Get
    End Property

    Friend ReadOnly Property HokuroshosyaColumn() As DataColumn
        Get
            Return Me.m_HokuroshosyaColumn
        End Get
    End Property

    Friend ReadOnly Property Nurse1Column() As DataColumn
        Get
            Return Me.m_Nurse1Column
        End Get
    End Property

    Friend ReadOnly Property BikoColumn() As DataColumn
        Get
            Return Me.m_BikoColumn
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
    ''' Appends the row to Rows. The row should come from NewDatsumo_karteRow on this same table,
    ''' because DataRowCollection.Add throws for a row that already belongs to a table.
    ''' </summary>
    Public Sub AddDatsumo_karteRow(ByVal row As Datsumo_karteRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone builds the new table through CreateInstance and copies the schema but not the
    ''' rows.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Datsumo_karteTable = CType(MyBase.Clone, Datsumo_karteTable)
        ' The clone's fields were set by its own constructor, but the base Clone fills its Columns
        ' with copies of this table's columns. InitVars therefore re-reads each field by name.
        ' Without it, the accessors on the clone would return columns that are not in the clone's
        ' collection.
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' The DataTable base calls this whenever it needs an empty instance of the same type, as Clone
    ''' does. Returning the typed class keeps copies typed and lets the CType in Clone succeed.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Datsumo_karteTable()
    End Function

    ''' <summary>
    ''' Rebinds each cached field by column name, so every string here must match the name used in
    ''' InitClass exactly. A renamed or absent column makes the lookup yield Nothing rather than
    ''' fail here, and the error only appears later, when the field is used.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Datsumo_karte_idColumn = Me.Columns("Datsumo_karte_id")
        Me.m_Datsumo_karte_sum_idColumn = Me.Columns("Datsumo_karte_sum_id")
        Me.m_Patient_noColumn = Me.Columns("Patient_no")
        Me.m_BuiColumn = Me.Columns("Bui")
        Me.m_SeqColumn = Me.Columns("Seq")
        Me.m_PlanColumn = Me.Columns("Plan")
        Me.m_ColorColumn = Me.Columns("Color")
        Me.m_Examination_dateColumn = Me.Columns("Examination_date")
        Me.m_CountColumn = Me.Columns("Count")
        Me.m_Spot_sizeColumn = Me.Columns("Spot_size")
        Me.m_HonshosyaColumn = Me.Columns("Honshosya")
        Me.m_Shimispot_shosyaColumn = Me.Columns("Shimispot_shosya")
        Me.m_HossekiColumn = Me.Columns("Hosseki")
        Me.m_TotsuColumn = Me.Columns("Totsu")
        Me.m_CoolingColumn = Me.Columns("Cooling")
        Me.m_Nankou_tofuColumn = Me.Columns("Nankou_tofu")
        Me.m_HokuroshosyaColumn = Me.Columns("Hokuroshosya")
        Me.m_Nurse1Column = Me.Columns("Nurse1")
        Me.m_BikoColumn = Me.Columns("Biko")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Each column is created, cached in its field and added to Columns in turn, so the add order
    ''' sets the ordinals: Datsumo_karte_id is index 0, Examination_date index 7 and Data_state
    ''' index 24. No expression is given, and MappingType.Element writes each column as an XML
    ''' element. No primary key, unique constraint or AllowDBNull change is made, so every column
    ''' accepts DBNull and the table does not refuse duplicate ids.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Datsumo_karte_idColumn = New DataColumn("Datsumo_karte_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Datsumo_karte_idColumn)
        Me.m_Datsumo_karte_sum_idColumn = New DataColumn("Datsumo_karte_sum_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Datsumo_karte_sum_idColumn)
        Me.m_Patient_noColumn = New DataColumn("Patient_no", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_noColumn)
        Me.m_BuiColumn = New DataColumn("Bui", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_BuiColumn)
        Me.m_SeqColumn = New DataColumn("Seq", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_SeqColumn)
        Me.m_PlanColumn = New DataColumn("Plan", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_PlanColumn)
        Me.m_ColorColumn = New DataColumn("Color", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_ColorColumn)
        ' Examination_date, like Create_date and Update_date, is a Date column. A value assigned
        ' to it is converted to Date, and the assignment throws when that conversion is
        ' impossible.
        Me.m_Examination_dateColumn = New DataColumn("Examination_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Examination_dateColumn)
        ' Count and Spot_size are String columns, so their values are stored and compared as text.
        ' For example, a sort on Count places "10" before "9".
        Me.m_CountColumn = New DataColumn("Count", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_CountColumn)
        Me.m_Spot_sizeColumn = New DataColumn("Spot_size", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Spot_sizeColumn)
        Me.m_HonshosyaColumn = New DataColumn("Honshosya", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_HonshosyaColumn)
        Me.m_Shimispot_shosyaColumn = New DataColumn("Shimispot_shosya", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Shimispot_shosyaColumn)
        Me.m_HossekiColumn = New DataColumn("Hosseki", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_HossekiColumn)
        Me.m_TotsuColumn = New DataColumn("Totsu", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_TotsuColumn)
        Me.m_CoolingColumn = New DataColumn("Cooling", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_CoolingColumn)
        Me.m_Nankou_tofuColumn = New DataColumn("Nankou_tofu", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Nankou_tofuColumn)
        Me.m_HokuroshosyaColumn = New DataColumn("Hokuroshosya", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_HokuroshosyaColumn)
        ' Nurse1 is an Integer column, while most of the columns around it hold String values.
        Me.m_Nurse1Column = New DataColumn("Nurse1", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Nurse1Column)
        Me.m_BikoColumn = New DataColumn("Biko", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_BikoColumn)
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
        ' Data_state is typed as the DataState enum, so a value read from it can be cast straight
        ' to that enum.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow goes through NewRowFromBuilder below, so the object is already a Datsumo_karteRow and
    ''' the CType holds. The row carries this table's schema but stays detached until
    ''' AddDatsumo_karteRow adds it.
    ''' </summary>
    Public Function NewDatsumo_karteRow() As Datsumo_karteRow
        Return CType(Me.NewRow, Datsumo_karteRow)
    End Function

    ''' <summary>
    ''' The base calls this whenever it creates a row. Constructing Datsumo_karteRow here is what
    ''' makes the rows this table creates typed.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Datsumo_karteRow(builder)
    End Function

    ''' <summary>
    ''' Tells the base which row class to use when it builds row arrays, such as those returned by
    ''' Select.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Datsumo_karteRow)
    End Function
End Class
End Namespace
