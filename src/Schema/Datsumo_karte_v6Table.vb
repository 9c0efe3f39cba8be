Namespace Schema
''' <summary>
''' A DataTable subclass with 47 typed columns whose rows are Datsumo_karte_v6Row objects, and the
''' debugger steps over its members. It shares Patient_no, Bui and its last six columns with
''' Datsumo_karte_sum_v6Table, and adds Seq plus a long run of columns that are mostly String.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Datsumo_karte_v6Table
    Inherits DataTable

    ''' <summary>
    ''' Each m_ field caches one column so that callers avoid a name lookup. InitClass fills the
    ''' fields when the table is built. InitVars refills them by name on a clone, and a field holds
    ''' Nothing if its name is not found there.
    ''' </summary>
    Private m_Patient_noColumn As DataColumn
    Private m_BuiColumn As DataColumn
    ''' <summary>
    ''' Seq has no counterpart in Datsumo_karte_sum_v6Table. Nothing in this class makes Seq, or
    ''' Patient_no with Bui, unique.
    ''' </summary>
    Private m_SeqColumn As DataColumn
    Private m_PlanColumn As DataColumn
    Private m_Examination_dateColumn As DataColumn
    ''' <summary>
    ''' Despite its name, Count is created as a String column, so its values need converting before
    ''' they can be summed or compared as numbers.
    ''' </summary>
    Private m_CountColumn As DataColumn
    ''' <summary>
    ''' Shiyopoint and Zanpoint are Integer columns, and the table keeps no computed link between
    ''' them.
    ''' </summary>
    Private m_ShiyopointColumn As DataColumn
    Private m_ZanpointColumn As DataColumn
    Private m_ShosyakankakuColumn As DataColumn
    Private m_HatsumohutosaColumn As DataColumn
    Private m_HatsumomitsudoColumn As DataColumn
    Private m_HossekiColumn As DataColumn
    Private m_MounouenColumn As DataColumn
    Private m_HihuiroColumn As DataColumn
    Private m_HiyakeColumn As DataColumn
    ''' <summary>
    ''' Test, Keanahosseki and Hihuhosseki repeat as three numbered groups, and InitClass adds each
    ''' group together: group 1 takes ordinals 15 to 17, group 2 takes 18 to 20 and group 3 takes 21
    ''' to 23.
    ''' </summary>
    Private m_Test1Column As DataColumn
    Private m_Keanahosseki1Column As DataColumn
    Private m_Hihuhosseki1Column As DataColumn
    Private m_Test2Column As DataColumn
    Private m_Keanahosseki2Column As DataColumn
    Private m_Hihuhosseki2Column As DataColumn
    Private m_Test3Column As DataColumn
    Private m_Keanahosseki3Column As DataColumn
    Private m_Hihuhosseki3Column As DataColumn
    Private m_HonshosyaColumn As DataColumn
    ''' <summary>
    ''' Hosseki2 is a column separate from Hosseki, at ordinal 25 against Hosseki's 11, and neither
    ''' is derived from the other.
    ''' </summary>
    Private m_Hosseki2Column As DataColumn
    Private m_BoushinColumn As DataColumn
    Private m_TotsuColumn As DataColumn
    Private m_BikoColumn As DataColumn
    Private m_ShosyajikanColumn As DataColumn
    Private m_JikaishosyaColumn As DataColumn
    ''' <summary>
    ''' Jikaihiduke is a Date column, while Jikaishosya just before it is String.
    ''' </summary>
    Private m_JikaihidukeColumn As DataColumn
    ''' <summary>
    ''' Doctor, Nurse1 and Nurse2 hold Integer values, and this table defines no relation that
    ''' checks them against another table.
    ''' </summary>
    Private m_DoctorColumn As DataColumn
    Private m_Nurse1Column As DataColumn
    Private m_Nurse2Column As DataColumn
    Private m_KusuriColumn As DataColumn
    Private m_KusuriryouColumn As DataColumn
    Private m_KarteariColumn As DataColumn
    ''' <summary>
    ''' The three Ml_ fields pair two Integer codes with the String column Ml_biko.
    ''' </summary>
    Private m_Ml_ope_codeColumn As DataColumn
    Private m_Ml_part_codeColumn As DataColumn
    Private m_Ml_bikoColumn As DataColumn
    ''' <summary>
    ''' Base_id and the five fields after it match the names and types of the last six fields of
    ''' Datsumo_karte_sum_v6Table.
    ''' </summary>
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Because the constructor is Friend, only this assembly can construct the table directly, and
    ''' the name passed to the base becomes TableName. InitClass must run exactly once per instance,
    ''' because repeating it would add columns with names already present, which the column
    ''' collection rejects with a DuplicateNameException.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Datsumo_karte_v6Table")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' The Friend accessors return the cached column references unchanged; on a clone they return
    ''' the clone's own columns, because Clone rebinds them.
    ''' </summary>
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

    Friend ReadOnly Property ShiyopointColumn() As DataColumn
        Get
            Return Me.m_ShiyopointColumn
        End Get
    End Property

    Friend ReadOnly Property ZanpointColumn() As DataColumn
        Get
            Return Me.m_ZanpointColumn
        End Get
    End Property

    Friend ReadOnly Property ShosyakankakuColumn() As DataColumn
        Get
            Return Me.m_ShosyakankakuColumn
        End Get
    End Property

    Friend ReadOnly Property HatsumohutosaColumn() As DataColumn
        Get
            Return Me.m_HatsumohutosaColumn
        End Get
    End Property

    Friend ReadOnly Property HatsumomitsudoColumn() As DataColumn
        Get
            Return Me.m_HatsumomitsudoColumn
        End Get
    End Property

    Friend ReadOnly Property HossekiColumn() As DataColumn
        Get
            Return Me.m_HossekiColumn
        End Get
    End Property

    Friend ReadOnly Property MounouenColumn() As DataColumn
        Get
            Return Me.m_MounouenColumn
        End Get
    End Property

    Friend ReadOnly Property HihuiroColumn() As DataColumn
        Get
            Return Me.m_HihuiroColumn
        End Get
    End Property

    Friend ReadOnly Property HiyakeColumn() As DataColumn
        Get
            Return Me.m_HiyakeColumn
        End Get
    End Property

    Friend ReadOnly Property Test1Column() As DataColumn
        Get
            Return Me.m_Test1Column
        End Get
    End Property

    Friend ReadOnly Property Keanahosseki1Column() As DataColumn
        Get
            Return Me.m_Keanahosseki1Column
        End Get
    End Property

    Friend ReadOnly Property Hihuhosseki1Column() As DataColumn
        Get
            Return Me.m_Hihuhosseki1Column
        End Get
    End Property

    Friend ReadOnly Property Test2Column() As DataColumn
        Get
            Return Me.m_Test2Column
        End Get
    End Property

    Friend ReadOnly Property Keanahosseki2Column() As DataColumn
        Get
            Return Me.m_Keanahosseki2Column
        End Get
    End Property

    Friend ReadOnly Property Hihuhosseki2Column() As DataColumn
        Get
            Return Me.m_Hihuhosseki2Column
        End Get
    End Property

    Friend ReadOnly Property Test3Column() As DataColumn
        Get
            Return Me.m_Test3Column
        End Get
    End Property

    Friend ReadOnly Property Keanahosseki3Column() As DataColumn
        Get
            Return Me.m_Keanahosseki3Column
        End Get
    End Property

    Friend ReadOnly Property Hihuhosseki3Column() As DataColumn
        Get
            Return Me.m_Hihuhosseki3Column
        End Get
    End Property

    Friend ReadOnly Property HonshosyaColumn() As DataColumn
        Get
            Return Me.m_HonshosyaColumn
        End Get
    End Property

    Friend ReadOnly Property Hosseki2Column() As DataColumn
        Get
            Return Me.m_Hosseki2Column
        End Get
    End Property

    Friend ReadOnly Property BoushinColumn() As DataColumn
        Get
            Return Me.m_BoushinColumn
        End Get
    End Property

    Friend ReadOnly Property TotsuColumn() As DataColumn
        Get
            Return Me.m_TotsuColumn
        End Get
    End Property

    Friend ReadOnly Property BikoColumn() As DataColumn
        Get
            Return Me.m_BikoColumn
        End Get
    End Property

    Friend ReadOnly Property ShosyajikanColumn() As DataColumn
        Get
            Return Me.m_ShosyajikanColumn
        End Get
    End Property

    Friend ReadOnly Property JikaishosyaColumn() As DataColumn
        Get
            Return Me.m_JikaishosyaColumn
        End Get
    End Property

    Friend ReadOnly Property JikaihidukeColumn() As DataColumn
        Get
            Return Me.m_JikaihidukeColumn
        End Get
    End Property

    Friend ReadOnly Property DoctorColumn() As DataColumn
        Get
            Return Me.m_DoctorColumn
        End Get
    End Property

    Friend ReadOnly Property Nurse1Column() As DataColumn
        Get
            Return Me.m_Nurse1Column
        End Get
    End Property

    Friend ReadOnly Property Nurse2Column() As DataColumn
        Get
            Return Me.m_Nurse2Column
        End Get
    End Property

    Friend ReadOnly Property KusuriColumn() As DataColumn
        Get
            Return Me.m_KusuriColumn
        End Get
    End Property

    Friend ReadOnly Property KusuriryouColumn() As DataColumn
        Get
            Return Me.m_KusuriryouColumn
        End Get
    End Property

    Friend ReadOnly Property KarteariColumn() As DataColumn
        Get
            Return Me.m_KarteariColumn
        End Get
    End Property

    Friend ReadOnly Property Ml_ope_codeColumn() As DataColumn
        Get
            Return Me.m_Ml_ope_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Ml_part_codeColumn() As DataColumn
        Get
            Return Me.m_Ml_part_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Ml_bikoColumn() As DataColumn
        Get
            Return Me.m_Ml_bikoColumn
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
    ''' Attaches a row, normally one from NewDatsumo_karte_v6Row, and its RowState becomes Added.
    ''' The base collection throws if the row already belongs to this table or another one. No key
    ''' is set here, so rows with the same Patient_no, Bui and Seq are all accepted.
    ''' </summary>
    Public Sub AddDatsumo_karte_v6Row(ByVal row As Datsumo_karte_v6Row)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone copies the schema without rows into an instance made by CreateInstance.
    ''' InitVars then binds the copy's m_ fields, by name, to the copy's own columns, so its
    ''' accessors never return the source table's columns.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Datsumo_karte_v6Table = CType(MyBase.Clone, Datsumo_karte_v6Table)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Must return this subclass, because Clone casts the base result to Datsumo_karte_v6Table and
    ''' a plain DataTable would make that CType throw InvalidCastException.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Datsumo_karte_v6Table()
    End Function

    ''' <summary>
    ''' Each key must equal a name given in InitClass. The Columns indexer yields Nothing for a name
    ''' it cannot find, so a typo leaves that field Nothing without any error here, and the fault
    ''' appears only where the accessor is used.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Patient_noColumn = Me.Columns("Patient_no")
        Me.m_BuiColumn = Me.Columns("Bui")
        Me.m_SeqColumn = Me.Columns("Seq")
        Me.m_PlanColumn = Me.Columns("Plan")
        Me.m_Examination_dateColumn = Me.Columns("Examination_date")
        Me.m_CountColumn = Me.Columns("Count")
        Me.m_ShiyopointColumn = Me.Columns("Shiyopoint")
        Me.m_ZanpointColumn = Me.Columns("Zanpoint")
        Me.m_ShosyakankakuColumn = Me.Columns("Shosyakankaku")
        Me.m_HatsumohutosaColumn = Me.Columns("Hatsumohutosa")
        Me.m_HatsumomitsudoColumn = Me.Columns("Hatsumomitsudo")
        Me.m_HossekiColumn = Me.Columns("Hosseki")
        Me.m_MounouenColumn = Me.Columns("Mounouen")
        Me.m_HihuiroColumn = Me.Columns("Hihuiro")
        Me.m_HiyakeColumn = Me.Columns("Hiyake")
        Me.m_Test1Column = Me.Columns("Test1")
        Me.m_Keanahosseki1Column = Me.Columns("Keanahosseki1")
        Me.m_Hihuhosseki1Column = Me.Columns("Hihuhosseki1")
        Me.m_Test2Column = Me.Columns("Test2")
        Me.m_Keanahosseki2Column = Me.Columns("Keanahosseki2")
        Me.m_Hihuhosseki2Column = Me.Columns("Hihuhosseki2")
        Me.m_Test3Column = Me.Columns("Test3")
        Me.m_Keanahosseki3Column = Me.Columns("Keanahosseki3")
        Me.m_Hihuhosseki3Column = Me.Columns("Hihuhosseki3")
        Me.m_HonshosyaColumn = Me.Columns("Honshosya")
        Me.m_Hosseki2Column = Me.Columns("Hosseki2")
        Me.m_BoushinColumn = Me.Columns("Boushin")
        Me.m_TotsuColumn = Me.Columns("Totsu")
        Me.m_BikoColumn = Me.Columns("Biko")
        Me.m_ShosyajikanColumn = Me.Columns("Shosyajikan")
        Me.m_JikaishosyaColumn = Me.Columns("Jikaishosya")
        Me.m_JikaihidukeColumn = Me.Columns("Jikaihiduke")
        Me.m_DoctorColumn = Me.Columns("Doctor")
        Me.m_Nurse1Column = Me.Columns("Nurse1")
        Me.m_Nurse2Column = Me.Columns("Nurse2")
        Me.m_KusuriColumn = Me.Columns("Kusuri")
        Me.m_KusuriryouColumn = Me.Columns("Kusuriryou")
        Me.m_KarteariColumn = Me.Columns("Karteari")
        Me.m_Ml_ope_codeColumn = Me.Columns("Ml_ope_code")
        Me.m_Ml_part_codeColumn = Me.Columns("Ml_part_code")
        Me.m_Ml_bikoColumn = Me.Columns("Ml_biko")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Builds all 47 columns in ordinal order, from Patient_no at 0 to Data_state at 46. Each is a
    ''' stored column written as an XML element, and none changes AllowDBNull or uniqueness, so
    ''' every column accepts DBNull. Reordering these calls shifts every later ordinal, which breaks
    ''' any code that reads rows by index.
    ''' </summary>
    Friend Sub InitClass()
        ' Patient_no, Bui and Seq take ordinals 0 to 2 and are all Integer, so a value that cannot
        ' be converted to Integer is rejected when it is assigned.
        Me.m_Patient_noColumn = New DataColumn("Patient_no", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_noColumn)
        Me.m_BuiColumn = New DataColumn("Bui", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_BuiColumn)
        Me.m_SeqColumn = New DataColumn("Seq", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_SeqColumn)
        Me.m_PlanColumn = New DataColumn("Plan", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_PlanColumn)
        ' Examination_date at ordinal 4 is the first Date column, and Count follows at 5 as a
        ' String.
        Me.m_Examination_dateColumn = New DataColumn("Examination_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Examination_dateColumn)
        Me.m_CountColumn = New DataColumn("Count", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_CountColumn)
        ' Ordinals 6 and 7 are the only Integer columns between Seq at 2 and Doctor at 32.
        Me.m_ShiyopointColumn = New DataColumn("Shiyopoint", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_ShiyopointColumn)
        Me.m_ZanpointColumn = New DataColumn("Zanpoint", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_ZanpointColumn)
        ' Every column from Shosyakankaku at 8 through Jikaishosya at 30 is String, so the table
        ' imposes no format on any of them.
        Me.m_ShosyakankakuColumn = New DataColumn("Shosyakankaku", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_ShosyakankakuColumn)
        Me.m_HatsumohutosaColumn = New DataColumn("Hatsumohutosa", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_HatsumohutosaColumn)
        Me.m_HatsumomitsudoColumn = New DataColumn("Hatsumomitsudo", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_HatsumomitsudoColumn)
        Me.m_HossekiColumn = New DataColumn("Hosseki", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_HossekiColumn)
        Me.m_MounouenColumn = New DataColumn("Mounouen", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_MounouenColumn)
        Me.m_HihuiroColumn = New DataColumn("Hihuiro", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_HihuiroColumn)
        Me.m_HiyakeColumn = New DataColumn("Hiyake", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_HiyakeColumn)
        ' The Test1 group is added first, so Test1, Keanahosseki1 and Hihuhosseki1 take ordinals
        ' 15, 16 and 17.
        Me.m_Test1Column = New DataColumn("Test1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Test1Column)
        Me.m_Keanahosseki1Column = New DataColumn("Keanahosseki1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Keanahosseki1Column)
        Me.m_Hihuhosseki1Column = New DataColumn("Hihuhosseki1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Hihuhosseki1Column)
        Me.m_Test2Column = New DataColumn("Test2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Test2Column)
        Me.m_Keanahosseki2Column = New DataColumn("Keanahosseki2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Keanahosseki2Column)
        Me.m_Hihuhosseki2Column = New DataColumn("Hihuhosseki2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Hihuhosseki2Column)
        Me.m_Test3Column = New DataColumn("Test3", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Test3Column)
        Me.m_Keanahosseki3Column = New DataColumn("Keanahosseki3", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Keanahosseki3Column)
        Me.m_Hihuhosseki3Column = New DataColumn("Hihuhosseki3", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Hihuhosseki3Column)
        Me.m_HonshosyaColumn = New DataColumn("Honshosya", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_HonshosyaColumn)
        Me.m_Hosseki2Column = New DataColumn("Hosseki2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Hosseki2Column)
        Me.m_BoushinColumn = New DataColumn("Boushin", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_BoushinColumn)
        Me.m_TotsuColumn = New DataColumn("Totsu", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_TotsuColumn)
        Me.m_BikoColumn = New DataColumn("Biko", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_BikoColumn)
        Me.m_ShosyajikanColumn = New DataColumn("Shosyajikan", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_ShosyajikanColumn)
        Me.m_JikaishosyaColumn = New DataColumn("Jikaishosya", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_JikaishosyaColumn)
        ' Jikaihiduke at ordinal 31 is typed Date, unlike the String column Jikaishosya at 30, so
        ' a value that cannot be converted to Date throws on assignment instead of being kept as
        ' text.
        Me.m_JikaihidukeColumn = New DataColumn("Jikaihiduke", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_JikaihidukeColumn)
        ' Doctor, Nurse1 and Nurse2 take ordinals 32 to 34 as Integer columns.
        Me.m_DoctorColumn = New DataColumn("Doctor", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_DoctorColumn)
        Me.m_Nurse1Column = New DataColumn("Nurse1", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Nurse1Column)
        Me.m_Nurse2Column = New DataColumn("Nurse2", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Nurse2Column)
        ' Kusuri, Kusuriryou and Karteari take ordinals 35 to 37 as String columns.
        Me.m_KusuriColumn = New DataColumn("Kusuri", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_KusuriColumn)
        Me.m_KusuriryouColumn = New DataColumn("Kusuriryou", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_KusuriryouColumn)
        Me.m_KarteariColumn = New DataColumn("Karteari", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_KarteariColumn)
        ' Ml_ope_code and Ml_part_code at ordinals 38 and 39 are Integer, and Ml_biko at 40 is
        ' String.
        Me.m_Ml_ope_codeColumn = New DataColumn("Ml_ope_code", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Ml_ope_codeColumn)
        Me.m_Ml_part_codeColumn = New DataColumn("Ml_part_code", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Ml_part_codeColumn)
        Me.m_Ml_bikoColumn = New DataColumn("Ml_biko", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Ml_bikoColumn)
        ' Base_id through Data_state take ordinals 41 to 46 here, but 16 to 21 in
        ' Datsumo_karte_sum_v6Table, so code that moves values between the two tables must match
        ' columns by name and not by index.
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
        ' Data_state is typed to the DataState enumeration instead of Integer or String.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' Returns a detached row with this table's schema that stays outside Rows until it is passed
    ''' to AddDatsumo_karte_v6Row. The cast holds because the base NewRow builds every row through
    ''' NewRowFromBuilder.
    ''' </summary>
    Public Function NewDatsumo_karte_v6Row() As Datsumo_karte_v6Row
        Return CType(Me.NewRow, Datsumo_karte_v6Row)
    End Function

    ''' <summary>
    ''' This is where the base table gets each row object it creates, so new and loaded rows are
    ''' Datsumo_karte_v6Row and not plain DataRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Datsumo_karte_v6Row(builder)
    End Function

    ''' <summary>
    ''' Reports the row class to the base DataTable, which uses it when it builds arrays of rows,
    ''' such as the result of Select.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Datsumo_karte_v6Row)
    End Function
End Class
End Namespace
