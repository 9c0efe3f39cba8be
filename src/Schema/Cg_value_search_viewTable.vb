Namespace Schema
''' <summary>
''' The attribute makes the debugger step over every member of this class.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Cg_value_search_viewTable
    Inherits DataTable

    ''' <summary>
    ''' The twenty-one fields cache the DataColumn objects built in InitClass. They are rebound by
    ''' InitVars on a clone, and each typed accessor returns one of them directly.
    ''' </summary>
    Private m_Value_idColumn As DataColumn
    Private m_ValueColumn As DataColumn
    Private m_Option_idColumn As DataColumn
    Private m_Column_idColumn As DataColumn
    ''' <summary>
    ''' Layout_id, Column_id and Option_id sit beside Value_id in the same row. Each row therefore
    ''' carries its ids as plain values rather than through a declared relation.
    ''' </summary>
    Private m_Layout_idColumn As DataColumn
    Private m_Patient_idColumn As DataColumn
    Private m_Medical_noColumn As DataColumn
    Private m_Patient_nameColumn As DataColumn
    Private m_Row_noColumn As DataColumn
    Private m_Medicalrecord_idColumn As DataColumn
    Private m_Dm_home_flagColumn As DataColumn
    Private m_Dm_other_flagColumn As DataColumn
    Private m_Mail_personal_allowed_flagColumn As DataColumn
    Private m_Mail_mobile_allowed_flagColumn As DataColumn
    Private m_Patient_pconnect_idColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' The constructor names the table and builds all twenty-one columns, so a row created
    ''' afterwards has every field and each starts as DBNull.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Cg_value_search_viewTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' The accessors are Friend and read-only and return the cached column. They give Nothing if
    ''' InitVars found no column of that name.
    ''' </summary>
    Friend ReadOnly Property Value_idColumn() As DataColumn
        Get
            Return Me.m_Value_idColumn
        End Get
    End Property

    Friend ReadOnly Property ValueColumn() As DataColumn
        Get
            Return Me.m_ValueColumn
        End Get
    End Property

    Friend ReadOnly Property Option_idColumn() As DataColumn
        Get
            Return Me.m_Option_idColumn
        End Get
    End Property

    Friend ReadOnly Property Column_idColumn() As DataColumn
        Get
            Return Me.m_Column_idColumn
        End Get
    End Property

    Friend ReadOnly Property Layout_idColumn() As DataColumn
        Get
            Return Me.m_Layout_idColumn
        End Get
    End Property

    ''' <summary>
    ''' Patient_id and Medicalrecord_id are exposed alongside the value ids. One row can therefore
    ''' be matched to both a patient and a medical record without a join in memory.
    ''' </summary>
    Friend ReadOnly Property Patient_idColumn() As DataColumn
        Get
            Return Me.m_Patient_idColumn
        End Get
    End Property

    Friend ReadOnly Property Medical_noColumn() As DataColumn
        Get
            Return Me.m_Medical_noColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_nameColumn() As DataColumn
        Get
            Return Me.m_Patient_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Row_noColumn() As DataColumn
        Get
            Return Me.m_Row_noColumn
        End Get
    End Property

    Friend ReadOnly Property Medicalrecord_idColumn() As DataColumn
        Get
            Return Me.m_Medicalrecord_idColumn
        End Get
    End Property

    Friend ReadOnly Property Dm_home_flagColumn() As DataColumn
        Get
            Return Me.m_Dm_home_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Dm_other_flagColumn() As DataColumn
        Get
            Return Me.m_Dm_other_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Mail_personal_allowed_flagColumn() As DataColumn
        Get
            Return Me.m_Mail_personal_allowed_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Mail_mobile_allowed_flagColumn() As DataColumn
        Get
            Return Me.m_Mail_mobile_allowed_flagColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_pconnect_idColumn() As DataColumn
        Get
            Return Me.m_Patient_pconnect_idColumn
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
    ''' Rows.Add throws if the row is already in a table, so pass a detached row from
    ''' NewCg_value_search_viewRow. No key or unique constraint exists, so repeated Value_id or
    ''' Patient_id values are all kept.
    ''' </summary>
    Public Sub AddCg_value_search_viewRow(ByVal row As Cg_value_search_viewRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' MyBase.Clone obtains the copy from CreateInstance, so the cast holds. The copy has the
    ''' structure but no rows. InitVars then rebinds all twenty-one fields of the copy to its own
    ''' columns, so its accessors do not return this table's columns.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Cg_value_search_viewTable = CType(MyBase.Clone, Cg_value_search_viewTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' CreateInstance returns this subclass, so framework routines that build a fresh copy of the
    ''' table get the typed class back.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Cg_value_search_viewTable()
    End Function

    ''' <summary>
    ''' Every lookup repeats a name literal from InitClass. The name indexer returns Nothing instead
    ''' of throwing for an unknown name, so a spelling difference between the two methods surfaces
    ''' only when the field is used.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Value_idColumn = Me.Columns("Value_id")
        Me.m_ValueColumn = Me.Columns("Value")
        Me.m_Option_idColumn = Me.Columns("Option_id")
        Me.m_Column_idColumn = Me.Columns("Column_id")
        Me.m_Layout_idColumn = Me.Columns("Layout_id")
        Me.m_Patient_idColumn = Me.Columns("Patient_id")
        Me.m_Medical_noColumn = Me.Columns("Medical_no")
        Me.m_Patient_nameColumn = Me.Columns("Patient_name")
        Me.m_Row_noColumn = Me.Columns("Row_no")
        Me.m_Medicalrecord_idColumn = Me.Columns("Medicalrecord_id")
        Me.m_Dm_home_flagColumn = Me.Columns("Dm_home_flag")
        Me.m_Dm_other_flagColumn = Me.Columns("Dm_other_flag")
        Me.m_Mail_personal_allowed_flagColumn = Me.Columns("Mail_personal_allowed_flag")
        Me.m_Mail_mobile_allowed_flagColumn = Me.Columns("Mail_mobile_allowed_flag")
        Me.m_Patient_pconnect_idColumn = Me.Columns("Patient_pconnect_id")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    Friend Sub InitClass()
        ' Add order fixes the ordinals: Value_id is 0, Patient_id is 5, Row_no is 8, the four
        ' flags are 10 through 13 and Data_state is 20, with ItemArray in the same order. Each
        ' column is stored, written as an XML element and left at the default that allows DBNull.
        Me.m_Value_idColumn = New DataColumn("Value_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Value_idColumn)
        ' Value is a String while Option_id is an Integer. No DefaultValue is set on either, so a
        ' row can hold text, an option id, both or neither.
        Me.m_ValueColumn = New DataColumn("Value", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_ValueColumn)
        Me.m_Option_idColumn = New DataColumn("Option_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Option_idColumn)
        Me.m_Column_idColumn = New DataColumn("Column_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Column_idColumn)
        Me.m_Layout_idColumn = New DataColumn("Layout_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Layout_idColumn)
        Me.m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_idColumn)
        ' Medical_no is a String, so a number such as "00123" keeps its leading zeros.
        ' Medicalrecord_id below is a separate Integer column with no link to it declared here.
        Me.m_Medical_noColumn = New DataColumn("Medical_no", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Medical_noColumn)
        Me.m_Patient_nameColumn = New DataColumn("Patient_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_nameColumn)
        ' Row_no is a plain Integer. The table neither fills it nor sorts by it, so any ordering
        ' by Row_no has to come from the code that loads or views the rows.
        Me.m_Row_noColumn = New DataColumn("Row_no", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Row_noColumn)
        Me.m_Medicalrecord_idColumn = New DataColumn("Medicalrecord_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Medicalrecord_idColumn)
        ' The four flag columns are Boolean with no DefaultValue. An unassigned flag reads as
        ' DBNull rather than False, so code reading one must handle both cases.
        Me.m_Dm_home_flagColumn = New DataColumn("Dm_home_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Dm_home_flagColumn)
        Me.m_Dm_other_flagColumn = New DataColumn("Dm_other_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Dm_other_flagColumn)
        Me.m_Mail_personal_allowed_flagColumn = New DataColumn("Mail_personal_allowed_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Mail_personal_allowed_flagColumn)
        Me.m_Mail_mobile_allowed_flagColumn = New DataColumn("Mail_mobile_allowed_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Mail_mobile_allowed_flagColumn)
        ' Patient_pconnect_id is an ordinary Integer column. No constraint checks it, so it may be
        ' DBNull or repeat across rows.
        Me.m_Patient_pconnect_idColumn = New DataColumn("Patient_pconnect_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_pconnect_idColumn)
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
        ' Data_state is typed to the DataState enum. The four audit columns before it hold
        ' creation and update dates as Date values and user ids as Integer values.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow is routed through NewRowFromBuilder, so the cast always succeeds. The returned row is
    ''' detached until AddCg_value_search_viewRow is called.
    ''' </summary>
    Public Function NewCg_value_search_viewRow() As Cg_value_search_viewRow
        Return CType(Me.NewRow, Cg_value_search_viewRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Cg_value_search_viewRow(builder)
    End Function

    ''' <summary>
    ''' The framework allocates typed row arrays from this type, so it must match the class
    ''' NewRowFromBuilder constructs.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Cg_value_search_viewRow)
    End Function
End Class
End Namespace
