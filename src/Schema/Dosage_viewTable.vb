Namespace Schema
''' <summary>
''' DebuggerStepThrough makes the debugger step over this class's members instead of into them.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Dosage_viewTable
    Inherits DataTable

    ''' <summary>
    ''' Eighteen cached column references: the same seventeen as DosageTable, with the same names,
    ''' plus Kaisu, which comes first. InitClass sets them and InitVars resets them by name after
    ''' Clone.
    ''' </summary>
    Private m_KaisuColumn As DataColumn
    Private m_Medical_codeColumn As DataColumn
    Private m_Medical_divisionColumn As DataColumn
    Private m_Medical_categoryColumn As DataColumn
    Private m_Kanji_digitsColumn As DataColumn
    Private m_NameColumn As DataColumn
    Private m_Kana_digitsColumn As DataColumn
    Private m_KanaColumn As DataColumn
    Private m_Start_dateColumn As DataColumn
    Private m_End_dateColumn As DataColumn
    Private m_Hidden_flagColumn As DataColumn
    Private m_SeqColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn
    Private m_Dosage_flagColumn As DataColumn

    ''' <summary>
    ''' The base constructor names the table, and InitClass builds all columns before the table is
    ''' used.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Dosage_viewTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' The properties return the cached fields without searching Columns, so they reflect the last
    ''' InitClass or InitVars call.
    ''' </summary>
    Friend ReadOnly Property KaisuColumn() As DataColumn
        Get
            Return Me.m_KaisuColumn
        End Get
    End Property

    Friend ReadOnly Property Medical_codeColumn() As DataColumn
        Get
            Return Me.m_Medical_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Medical_divisionColumn() As DataColumn
        Get
            Return Me.m_Medical_divisionColumn
        End Get
    End Property

    Friend ReadOnly Property Medical_categoryColumn() As DataColumn
        Get
            Return Me.m_Medical_categoryColumn
        End Get
    End Property

    Friend ReadOnly Property Kanji_digitsColumn() As DataColumn
        Get
            Return Me.m_Kanji_digitsColumn
        End Get
    End Property

    Friend ReadOnly Property NameColumn() As DataColumn
        Get
            Return Me.m_NameColumn
        End Get
    End Property

    Friend ReadOnly Property Kana_digitsColumn() As DataColumn
        Get
            Return Me.m_Kana_digitsColumn
        End Get
    End Property

    Friend ReadOnly Property KanaColumn() As DataColumn
        Get
            Return Me.m_KanaColumn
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

    Friend ReadOnly Property Hidden_flagColumn() As DataColumn
        Get
            Return Me.m_Hidden_flagColumn
        End Get
    End Property

    Friend ReadOnly Property SeqColumn() As DataColumn
        Get
            Return Me.m_SeqColumn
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

    Friend ReadOnly Property Dosage_flagColumn() As DataColumn
        Get
            Return Me.m_Dosage_flagColumn
        End Get
    End Property

    ''' <summary>
    ''' The row must come from NewDosage_viewRow to carry this schema; no key or unique constraint
    ''' is defined, so repeated Medical_code values are kept, and a row already in a table raises
    ''' ArgumentException.
    ''' </summary>
    Public Sub AddDosage_viewRow(ByVal row As Dosage_viewRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone makes an empty copy with this schema through CreateInstance; InitVars then
    ''' points the clone's cached fields at its own columns so its typed properties stay consistent.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Dosage_viewTable = CType(MyBase.Clone, Dosage_viewTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Base operations needing a new table of this kind call this and get an instance whose columns
    ''' InitClass has already created.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Dosage_viewTable()
    End Function

    ''' <summary>
    ''' Lookups must use exactly the names given in InitClass; any name not found sets its field,
    ''' and the property returning it, to Nothing.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_KaisuColumn = Me.Columns("Kaisu")
        Me.m_Medical_codeColumn = Me.Columns("Medical_code")
        Me.m_Medical_divisionColumn = Me.Columns("Medical_division")
        Me.m_Medical_categoryColumn = Me.Columns("Medical_category")
        Me.m_Kanji_digitsColumn = Me.Columns("Kanji_digits")
        Me.m_NameColumn = Me.Columns("Name")
        Me.m_Kana_digitsColumn = Me.Columns("Kana_digits")
        Me.m_KanaColumn = Me.Columns("Kana")
        Me.m_Start_dateColumn = Me.Columns("Start_date")
        Me.m_End_dateColumn = Me.Columns("End_date")
        Me.m_Hidden_flagColumn = Me.Columns("Hidden_flag")
        Me.m_SeqColumn = Me.Columns("Seq")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
        Me.m_Dosage_flagColumn = Me.Columns("Dosage_flag")
    End Sub

    ''' <summary>
    ''' Kaisu is added first, so it has ordinal 0 and every following column sits one position later
    ''' than in DosageTable; for example Medical_code is 1 here and 0 there, so copying rows between
    ''' the two tables by index misaligns every field, while copying by name does not.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_KaisuColumn = New DataColumn("Kaisu", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_KaisuColumn)
        ' Medical_code, Medical_division and Medical_category are strings, so codes are compared
        ' as text.
        Me.m_Medical_codeColumn = New DataColumn("Medical_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Medical_codeColumn)
        Me.m_Medical_divisionColumn = New DataColumn("Medical_division", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Medical_divisionColumn)
        Me.m_Medical_categoryColumn = New DataColumn("Medical_category", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Medical_categoryColumn)
        ' Kanji_digits and Kana_digits are Integer counts that the table never checks against Name
        ' or Kana.
        Me.m_Kanji_digitsColumn = New DataColumn("Kanji_digits", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Kanji_digitsColumn)
        Me.m_NameColumn = New DataColumn("Name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_NameColumn)
        Me.m_Kana_digitsColumn = New DataColumn("Kana_digits", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Kana_digitsColumn)
        Me.m_KanaColumn = New DataColumn("Kana", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_KanaColumn)
        ' Start_date and End_date are independent Date columns; the table does not require
        ' End_date to follow Start_date.
        Me.m_Start_dateColumn = New DataColumn("Start_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Start_dateColumn)
        Me.m_End_dateColumn = New DataColumn("End_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_End_dateColumn)
        ' Hidden_flag is Boolean, so an assigned value must convert to True or False or the
        ' assignment raises ArgumentException.
        Me.m_Hidden_flagColumn = New DataColumn("Hidden_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Hidden_flagColumn)
        Me.m_SeqColumn = New DataColumn("Seq", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_SeqColumn)
        Me.m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_dateColumn)
        Me.m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_user_idColumn)
        Me.m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_dateColumn)
        Me.m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_user_idColumn)
        ' Data_state is typed as the DataState enum, so assigned values must convert to it and
        ' reads return the enum.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
        ' As with every column here, Dosage_flag has no default value and allows DBNull, so a new
        ' row leaves it empty until it is set.
        Me.m_Dosage_flagColumn = New DataColumn("Dosage_flag", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Dosage_flagColumn)
    End Sub

    ''' <summary>
    ''' NewRow builds the row through NewRowFromBuilder, so the cast to Dosage_viewRow succeeds; the
    ''' row is detached until AddDosage_viewRow adds it.
    ''' </summary>
    Public Function NewDosage_viewRow() As Dosage_viewRow
        Return CType(Me.NewRow, Dosage_viewRow)
    End Function

    ''' <summary>
    ''' DataTable calls this for each row it creates, making every row here a Dosage_viewRow.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Dosage_viewRow(builder)
    End Function

    ''' <summary>
    ''' The base uses this type for row arrays such as Select results, so they can be cast to
    ''' Dosage_viewRow().
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Dosage_viewRow)
    End Function
End Class
End Namespace
