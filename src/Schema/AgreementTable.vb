Namespace Schema
''' <summary>
''' The debugger steps over this class's members instead of entering them.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class AgreementTable
    Inherits DataTable

    ''' <summary>
    ''' These fields cache the twelve columns. They are set by InitClass during construction and
    ''' again by InitVars after a clone.
    ''' </summary>
    Private m_Agreement_idColumn As DataColumn
    Private m_DescriptionColumn As DataColumn
    Private m_Issue_dateColumn As DataColumn
    Private m_File_idColumn As DataColumn
    Private m_Patient_idColumn As DataColumn
    Private m_Extra_pathColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' The constructor is usable only within this assembly. It sets the table name and then builds
    ''' all twelve columns through InitClass.
    ''' </summary>
    Friend Sub New()
        MyBase.New("AgreementTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Each column property returns its cached field. It is Nothing only if the name lookup in
    ''' InitVars failed.
    ''' </summary>
    Friend ReadOnly Property Agreement_idColumn() As DataColumn
        Get
            Return Me.m_Agreement_idColumn
        End Get
    End Property

    Friend ReadOnly Property DescriptionColumn() As DataColumn
        Get
            Return Me.m_DescriptionColumn
        End Get
    End Property

    Friend ReadOnly Property Issue_dateColumn() As DataColumn
        Get
            Return Me.m_Issue_dateColumn
        End Get
    End Property

    Friend ReadOnly Property File_idColumn() As DataColumn
        Get
            Return Me.m_File_idColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_idColumn() As DataColumn
        Get
            Return Me.m_Patient_idColumn
        End Get
    End Property

    Friend ReadOnly Property Extra_pathColumn() As DataColumn
        Get
            Return Me.m_Extra_pathColumn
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
    ''' Accepts a detached row made by NewAgreementRow on this table. DataRowCollection.Add throws
    ''' an ArgumentException if the row already belongs to this table or to another one.
    ''' </summary>
    Public Sub AddAgreementRow(ByVal row As AgreementRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone copies the column definitions, but no rows, into an instance from
    ''' CreateInstance. Because that instance is an AgreementTable, the cast succeeds.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As AgreementTable = CType(MyBase.Clone, AgreementTable)
        ' Looks up the clone's own columns by name, so the clone's properties refer to its columns
        ' and not to the source's.
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' DataTable uses this whenever it needs a fresh table of the same type, such as during Clone.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New AgreementTable()
    End Function

    ''' <summary>
    ''' Lookups are by name and must match InitClass exactly. DataColumnCollection returns Nothing
    ''' for a name it does not hold, and the matching property then returns Nothing.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Agreement_idColumn = Me.Columns("Agreement_id")
        Me.m_DescriptionColumn = Me.Columns("Description")
        Me.m_Issue_dateColumn = Me.Columns("Issue_date")
        Me.m_File_idColumn = Me.Columns("File_id")
        Me.m_Patient_idColumn = Me.Columns("Patient_id")
        Me.m_Extra_pathColumn = Me.Columns("Extra_path")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' The order of addition sets the ordinals, from Agreement_id at 0 to Data_state at 11. Each
    ''' column stores a plain value, with no expression, and is written to XML as a child element.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Agreement_idColumn = New DataColumn("Agreement_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Agreement_idColumn)
        Me.m_DescriptionColumn = New DataColumn("Description", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_DescriptionColumn)
        ' Issue_date is a Date column, so it sorts chronologically, unlike a date kept as text.
        Me.m_Issue_dateColumn = New DataColumn("Issue_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Issue_dateColumn)
        ' File_id and Patient_id are plain Integer columns. No relation or constraint is defined
        ' here, so any integer is accepted, and so is DBNull.
        Me.m_File_idColumn = New DataColumn("File_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_File_idColumn)
        Me.m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_idColumn)
        ' Extra_path is free text with no length limit set here.
        Me.m_Extra_pathColumn = New DataColumn("Extra_path", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Extra_pathColumn)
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
        ' Data_state stores the DataState enum, consistent with the other tables.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow builds the row through NewRowFromBuilder, so the cast to AgreementRow holds. The row
    ''' stays detached, with DBNull values, until AddAgreementRow attaches it.
    ''' </summary>
    Public Function NewAgreementRow() As AgreementRow
        Return CType(Me.NewRow, AgreementRow)
    End Function

    ''' <summary>
    ''' DataTable calls this factory each time it creates a row for this table.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New AgreementRow(builder)
    End Function

    ''' <summary>
    ''' Returns AgreementRow, the same class that NewRowFromBuilder constructs. The two must agree.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(AgreementRow)
    End Function
End Class
End Namespace
