Namespace Schema
''' <summary>
''' DebuggerStepThrough makes the debugger skip over this class's members. The 19 columns are
''' created in InitClass and cached in the fields that follow.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Bloodinspection_tTable
    Inherits DataTable

    ''' <summary>
    ''' Each field holds the column object made in InitClass, so the Friend properties need no
    ''' lookup by name. Clone refreshes the fields through InitVars.
    ''' </summary>
    Private m_Bloodinspection_idColumn As DataColumn
    ''' <summary>
    ''' Patient_id, Examination_date and Seq are typed Integer, Date and Integer. The nine fields
    ''' from Nyubi to Unit all hold String columns.
    ''' </summary>
    Private m_Patient_idColumn As DataColumn
    Private m_Examination_dateColumn As DataColumn
    Private m_SeqColumn As DataColumn
    Private m_NyubiColumn As DataColumn
    Private m_YoketsuColumn As DataColumn
    Private m_Inspection_codeColumn As DataColumn
    Private m_Inspection_nameColumn As DataColumn
    ''' <summary>
    ''' Inspection_result, Standard and Unit are String columns, so numeric-looking values are kept
    ''' as text and compare as text. For example, "10" orders before "9" because '1' is less than
    ''' '9'.
    ''' </summary>
    Private m_Inspection_resultColumn As DataColumn
    Private m_Komento1Column As DataColumn
    Private m_Komento2Column As DataColumn
    Private m_StandardColumn As DataColumn
    Private m_UnitColumn As DataColumn
    ''' <summary>
    ''' The Base_id, create and update, and Data_state fields use the same names and types as the
    ''' matching columns of Auto_updateTable.
    ''' </summary>
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Gives the base DataTable its fixed name and then creates all columns, so the table is usable
    ''' straight after construction.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Bloodinspection_tTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' The Friend properties return the cached column, for use with the row indexer or Columns
    ''' methods. They yield Nothing only if InitVars found no column of that name.
    ''' </summary>
    Friend ReadOnly Property Bloodinspection_idColumn() As DataColumn
        Get
            Return Me.m_Bloodinspection_idColumn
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

    Friend ReadOnly Property SeqColumn() As DataColumn
        Get
            Return Me.m_SeqColumn
        End Get
    End Property

    Friend ReadOnly Property NyubiColumn() As DataColumn
        Get
            Return Me.m_NyubiColumn
        End Get
    End Property

    Friend ReadOnly Property YoketsuColumn() As DataColumn
        Get
            Return Me.m_YoketsuColumn
        End Get
    End Property

    Friend ReadOnly Property Inspection_codeColumn() As DataColumn
        Get
            Return Me.m_Inspection_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Inspection_nameColumn() As DataColumn
        Get
            Return Me.m_Inspection_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Inspection_resultColumn() As DataColumn
        Get
            Return Me.m_Inspection_resultColumn
        End Get
    End Property

    Friend ReadOnly Property Komento1Column() As DataColumn
        Get
            Return Me.m_Komento1Column
        End Get
    End Property

    Friend ReadOnly Property Komento2Column() As DataColumn
        Get
            Return Me.m_Komento2Column
        End Get
    End Property

    Friend ReadOnly Property StandardColumn() As DataColumn
        Get
            Return Me.m_StandardColumn
        End Get
    End Property

    Friend ReadOnly Property UnitColumn() As DataColumn
        Get
            Return Me.m_UnitColumn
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
    ''' Rows.Add rejects a row that was made by another table or is already attached. Rows should
    ''' therefore come from NewBloodinspection_tRow on this same instance. No key or unique
    ''' constraint exists, so repeated ids are accepted.
    ''' </summary>
    Public Sub AddBloodinspection_tRow(ByVal row As Bloodinspection_tRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone copies the schema into a fresh instance from CreateInstance, without rows.
    ''' InitVars then rebinds each field to the copy's column of the same name, so the copy does not
    ''' point at this table's columns.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Bloodinspection_tTable = CType(MyBase.Clone, Bloodinspection_tTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Overridden so that DataTable's internal copying produces a Bloodinspection_tTable rather
    ''' than a plain DataTable.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Bloodinspection_tTable()
    End Function

    ''' <summary>
    ''' Each name must equal the one used in InitClass. A lookup that finds no column returns
    ''' Nothing and leaves that field Nothing.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Bloodinspection_idColumn = Me.Columns("Bloodinspection_id")
        Me.m_Patient_idColumn = Me.Columns("Patient_id")
        Me.m_Examination_dateColumn = Me.Columns("Examination_date")
        Me.m_SeqColumn = Me.Columns("Seq")
        Me.m_NyubiColumn = Me.Columns("Nyubi")
        Me.m_YoketsuColumn = Me.Columns("Yoketsu")
        Me.m_Inspection_codeColumn = Me.Columns("Inspection_code")
        Me.m_Inspection_nameColumn = Me.Columns("Inspection_name")
        Me.m_Inspection_resultColumn = Me.Columns("Inspection_result")
        Me.m_Komento1Column = Me.Columns("Komento1")
        Me.m_Komento2Column = Me.Columns("Komento2")
        Me.m_StandardColumn = Me.Columns("Standard")
        Me.m_UnitColumn = Me.Columns("Unit")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' The Add calls fix ordinals from 0 (Bloodinspection_id) to 18 (Data_state). A second call
    ''' would throw DuplicateNameException on the first name, so only the constructor calls this.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Bloodinspection_idColumn = New DataColumn("Bloodinspection_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Bloodinspection_idColumn)
        Me.m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_idColumn)
        ' No DefaultValue is set on any column, so a new row holds DBNull in Examination_date and
        ' in every other column until it is assigned.
        Me.m_Examination_dateColumn = New DataColumn("Examination_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Examination_dateColumn)
        Me.m_SeqColumn = New DataColumn("Seq", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_SeqColumn)
        Me.m_NyubiColumn = New DataColumn("Nyubi", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_NyubiColumn)
        Me.m_YoketsuColumn = New DataColumn("Yoketsu", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_YoketsuColumn)
        Me.m_Inspection_codeColumn = New DataColumn("Inspection_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Inspection_codeColumn)
        Me.m_Inspection_nameColumn = New DataColumn("Inspection_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Inspection_nameColumn)
        Me.m_Inspection_resultColumn = New DataColumn("Inspection_result", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Inspection_resultColumn)
        Me.m_Komento1Column = New DataColumn("Komento1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Komento1Column)
        Me.m_Komento2Column = New DataColumn("Komento2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Komento2Column)
        Me.m_StandardColumn = New DataColumn("Standard", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_StandardColumn)
        Me.m_UnitColumn = New DataColumn("Unit", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_UnitColumn)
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
        ' Data_state is typed as the DataState enum rather than as an Integer.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow goes through NewRowFromBuilder, so the result is always a Bloodinspection_tRow. It
    ''' stays detached until AddBloodinspection_tRow is called.
    ''' </summary>
    Public Function NewBloodinspection_tRow() As Bloodinspection_tRow
        Return CType(Me.NewRow, Bloodinspection_tRow)
    End Function

    ''' <summary>
    ''' The base class calls this for each new row, which keeps every row of this table typed.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Bloodinspection_tRow(builder)
    End Function

    ''' <summary>
    ''' Reports the typed row class so that DataTable knows which row type this table holds.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Bloodinspection_tRow)
    End Function
End Class
End Namespace
