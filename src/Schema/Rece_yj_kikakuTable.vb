' Typed DataTable with seventeen columns. There are integer ids, text codes and a name, three
' packing columns, Record_kbn, Master_update_date, Start_date and End_date, Base_id, creation and
' update audit columns, and a Data_state enum. InitClass creates the columns in the constructor
' and keeps a field for each one. InitVars finds them again by name after Clone, and the row
' overrides make NewRow return Rece_yj_kikakuRow. Every column name appears in both InitClass and
' InitVars, and the two must agree.
Namespace Schema
''' <summary>
''' The debugger steps over this class's members.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Rece_yj_kikakuTable
    Inherits DataTable

    ''' <summary>
    ''' One field per column. InitClass sets each field in the constructor, and InitVars resets it
    ''' on a clone. The Friend properties below hand the fields out only within this assembly.
    ''' </summary>
    Private m_Rece_yj_kikaku_idColumn As DataColumn
    Private m_Hot13_codeColumn As DataColumn
    Private m_Drug_codeColumn As DataColumn
    Private m_Rece_nameColumn As DataColumn
    Private m_Packing_formColumn As DataColumn
    Private m_Packing_numColumn As DataColumn
    Private m_Packing_unitColumn As DataColumn
    Private m_Record_kbnColumn As DataColumn
    Private m_Master_update_dateColumn As DataColumn
    Private m_Start_dateColumn As DataColumn
    Private m_End_dateColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Builds all seventeen columns at once, so a new table is ready for rows with no further call.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Rece_yj_kikakuTable")
        Me.InitClass()
    End Sub

    Friend ReadOnly Property Rece_yj_kikaku_idColumn() As DataColumn
        Get
            Return Me.m_Rece_yj_kikaku_idColumn
        End Get
    End Property

    Friend ReadOnly Property Hot13_codeColumn() As DataColumn
        Get
            Return Me.m_Hot13_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Drug_codeColumn() As DataColumn
        Get
            Return Me.m_Drug_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Rece_nameColumn() As DataColumn
        Get
            Return Me.m_Rece_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Packing_formColumn() As DataColumn
        Get
            Return Me.m_Packing_formColumn
        End Get
    End Property

    Friend ReadOnly Property Packing_numColumn() As DataColumn
        Get
            Return Me.m_Packing_numColumn
        End Get
    End Property

    Friend ReadOnly Property Packing_unitColumn() As DataColumn
        Get
            Return Me.m_Packing_unitColumn
        End Get
    End Property

    Friend ReadOnly Property Record_kbnColumn() As DataColumn
        Get
            Return Me.m_Record_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Master_update_dateColumn() As DataColumn
        Get
            Return Me.m_Master_update_dateColumn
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
    ''' Expects a row from NewRece_yj_kikakuRow. DataTable refuses a row that already belongs to
    ''' another table.
    ''' </summary>
    Public Sub AddRece_yj_kikakuRow(ByVal row As Rece_yj_kikakuRow)
        Me.Rows.Add(row)
    End Sub

    Public Overrides Function Clone() As DataTable
        ' The base Clone makes the copy through CreateInstance and copies the columns into it, so
        ' the inherited fields would not point to the copy's own columns. InitVars rebinds them by
        ' name.
        Dim cln As Rece_yj_kikakuTable = CType(MyBase.Clone, Rece_yj_kikakuTable)
        cln.InitVars()
        Return cln
    End Function

    Protected Overrides Function CreateInstance() As DataTable
        ' DataTable calls this when it needs a fresh instance of the same type, as in Clone. Like
        ' any constructor call, it runs InitClass.
        Return New Rece_yj_kikakuTable()
    End Function

    Friend Sub InitVars()
        ' Each lookup is by the exact name given in InitClass. An unknown name yields Nothing
        ' rather than an error, so a mismatch shows up only when that column's property is used.
        Me.m_Rece_yj_kikaku_idColumn = Me.Columns("Rece_yj_kikaku_id")
        Me.m_Hot13_codeColumn = Me.Columns("Hot13_code")
        Me.m_Drug_codeColumn = Me.Columns("Drug_code")
        Me.m_Rece_nameColumn = Me.Columns("Rece_name")
        Me.m_Packing_formColumn = Me.Columns("Packing_form")
        Me.m_Packing_numColumn = Me.Columns("Packing_num")
        Me.m_Packing_unitColumn = Me.Columns("Packing_unit")
        Me.m_Record_kbnColumn = Me.Columns("Record_kbn")
        Me.m_Master_update_dateColumn = Me.Columns("Master_update_date")
        Me.m_Start_dateColumn = Me.Columns("Start_date")
        Me.m_End_dateColumn = Me.Columns("End_date")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    Friend Sub InitClass()
        ' The id, Base_id and both user id columns are Integer. The code, name, packing and
        ' Record_kbn columns are String.
        Me.m_Rece_yj_kikaku_idColumn = New DataColumn("Rece_yj_kikaku_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Rece_yj_kikaku_idColumn)
        Me.m_Hot13_codeColumn = New DataColumn("Hot13_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Hot13_codeColumn)
        Me.m_Drug_codeColumn = New DataColumn("Drug_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Drug_codeColumn)
        Me.m_Rece_nameColumn = New DataColumn("Rece_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Rece_nameColumn)
        Me.m_Packing_formColumn = New DataColumn("Packing_form", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Packing_formColumn)
        ' Packing_num is typed String, not a number, so its values are stored and compared as
        ' text.
        Me.m_Packing_numColumn = New DataColumn("Packing_num", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Packing_numColumn)
        Me.m_Packing_unitColumn = New DataColumn("Packing_unit", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Packing_unitColumn)
        Me.m_Record_kbnColumn = New DataColumn("Record_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Record_kbnColumn)
        ' Master_update_date is typed String, unlike the Date columns that follow, so its values
        ' are held and compared as text.
        Me.m_Master_update_dateColumn = New DataColumn("Master_update_date", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Master_update_dateColumn)
        ' Start_date, End_date, Create_date and Update_date are Date. DataColumn allows DBNull by
        ' default, and nothing here changes that, so any of them may be empty in a row.
        Me.m_Start_dateColumn = New DataColumn("Start_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Start_dateColumn)
        Me.m_End_dateColumn = New DataColumn("End_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_End_dateColumn)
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
        ' This column is typed with the program's DataState enum rather than a plain number.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    Public Function NewRece_yj_kikakuRow() As Rece_yj_kikakuRow
        ' NewRow builds the row through NewRowFromBuilder, so the cast succeeds. The row is not
        ' part of the table until AddRece_yj_kikakuRow adds it.
        Return CType(Me.NewRow, Rece_yj_kikakuRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        ' NewRow calls this for each new row. Returning the typed row is what lets the cast in
        ' NewRece_yj_kikakuRow succeed.
        Return New Rece_yj_kikakuRow(builder)
    End Function

    Protected Overrides Function GetRowType() As System.Type
        ' DataTable uses this type for the row arrays it allocates, keeping them typed as
        ' Rece_yj_kikakuRow.
        Return GetType(Rece_yj_kikakuRow)
    End Function
End Class
End Namespace
