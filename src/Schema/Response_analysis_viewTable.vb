Namespace Schema
''' <summary>
''' Every member of this class is passed over when stepping in the debugger.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Response_analysis_viewTable
    Inherits DataTable

    ''' <summary>
    ''' The twelve m_ fields each cache a column. This table has no Create, Update or Data_state
    ''' columns, unlike the other tables beside it, so code that expects those columns cannot use
    ''' it.
    ''' </summary>
    Private m_Response_kbnColumn As DataColumn
    Private m_Patient_idColumn As DataColumn
    Private m_Response_dateColumn As DataColumn
    Private m_Advertise_idColumn As DataColumn
    Private m_Response_data_idColumn As DataColumn
    Private m_Treatment_idColumn As DataColumn
    Private m_Parent_treatment_idColumn As DataColumn
    Private m_Zip_code_homeColumn As DataColumn
    Private m_AgeColumn As DataColumn
    Private m_CodeColumn As DataColumn
    Private m_PrefColumn As DataColumn
    Private m_CityColumn As DataColumn

    ''' <summary>
    ''' Only code in this assembly can create the table directly. TableName comes from the base
    ''' constructor, and InitClass builds the columns straight afterwards.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Response_analysis_viewTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Returns the cached field directly. It and every other accessor depend on InitClass or
    ''' InitVars having already run.
    ''' </summary>
    Friend ReadOnly Property Response_kbnColumn() As DataColumn
        Get
            Return Me.m_Response_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_idColumn() As DataColumn
        Get
            Return Me.m_Patient_idColumn
        End Get
    End Property

    Friend ReadOnly Property Response_dateColumn() As DataColumn
        Get
            Return Me.m_Response_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Advertise_idColumn() As DataColumn
        Get
            Return Me.m_Advertise_idColumn
        End Get
    End Property

    Friend ReadOnly Property Response_data_idColumn() As DataColumn
        Get
            Return Me.m_Response_data_idColumn
        End Get
    End Property

    Friend ReadOnly Property Treatment_idColumn() As DataColumn
        Get
            Return Me.m_Treatment_idColumn
        End Get
    End Property

    Friend ReadOnly Property Parent_treatment_idColumn() As DataColumn
        Get
            Return Me.m_Parent_treatment_idColumn
        End Get
    End Property

    Friend ReadOnly Property Zip_code_homeColumn() As DataColumn
        Get
            Return Me.m_Zip_code_homeColumn
        End Get
    End Property

    Friend ReadOnly Property AgeColumn() As DataColumn
        Get
            Return Me.m_AgeColumn
        End Get
    End Property

    Friend ReadOnly Property CodeColumn() As DataColumn
        Get
            Return Me.m_CodeColumn
        End Get
    End Property

    Friend ReadOnly Property PrefColumn() As DataColumn
        Get
            Return Me.m_PrefColumn
        End Get
    End Property

    Friend ReadOnly Property CityColumn() As DataColumn
        Get
            Return Me.m_CityColumn
        End Get
    End Property

    ''' <summary>
    ''' Accepts a detached row, such as one from NewResponse_analysis_viewRow. Rows.Add refuses a
    ''' row that is already attached to a table.
    ''' </summary>
    Public Sub AddResponse_analysis_viewRow(ByVal row As Response_analysis_viewRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The base Clone copies columns but not rows into an instance from CreateInstance, so the cast
    ''' is safe to perform. InitVars then points each typed field at the copy's own columns;
    ''' skipping it would leave the copy's accessors out of step with its Columns collection.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Response_analysis_viewTable = CType(MyBase.Clone, Response_analysis_viewTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' The base class calls this when it needs a new empty table of this type, for example while
    ''' cloning. The new table runs the constructor and InitClass.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Response_analysis_viewTable()
    End Function

    ''' <summary>
    ''' Each field is found by column name. A name that is not in Columns yields Nothing for that
    ''' field, so the strings must stay in step with InitClass.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Response_kbnColumn = Me.Columns("Response_kbn")
        Me.m_Patient_idColumn = Me.Columns("Patient_id")
        Me.m_Response_dateColumn = Me.Columns("Response_date")
        Me.m_Advertise_idColumn = Me.Columns("Advertise_id")
        Me.m_Response_data_idColumn = Me.Columns("Response_data_id")
        Me.m_Treatment_idColumn = Me.Columns("Treatment_id")
        Me.m_Parent_treatment_idColumn = Me.Columns("Parent_treatment_id")
        Me.m_Zip_code_homeColumn = Me.Columns("Zip_code_home")
        Me.m_AgeColumn = Me.Columns("Age")
        Me.m_CodeColumn = Me.Columns("Code")
        Me.m_PrefColumn = Me.Columns("Pref")
        Me.m_CityColumn = Me.Columns("City")
    End Sub

    ''' <summary>
    ''' Ordinals follow the Add order, from Response_kbn at 0 to City at 11. No column has an
    ''' expression, and each maps to an XML element. No key or constraint is defined here, so the
    ''' same Patient_id may appear in many rows.
    ''' </summary>
    Friend Sub InitClass()
        ' Response_kbn is typed with an enum type, unlike the Integer id columns that follow it.
        Me.m_Response_kbnColumn = New DataColumn("Response_kbn", GetType(Global.FENDAZA.Common.Enums.ResponseKbn), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Response_kbnColumn)
        Me.m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_idColumn)
        Me.m_Response_dateColumn = New DataColumn("Response_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Response_dateColumn)
        Me.m_Advertise_idColumn = New DataColumn("Advertise_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Advertise_idColumn)
        Me.m_Response_data_idColumn = New DataColumn("Response_data_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Response_data_idColumn)
        Me.m_Treatment_idColumn = New DataColumn("Treatment_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Treatment_idColumn)
        Me.m_Parent_treatment_idColumn = New DataColumn("Parent_treatment_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Parent_treatment_idColumn)
        ' Zip_code_home is a String column, so text such as leading zeros is kept as entered
        ' rather than converted to a number.
        Me.m_Zip_code_homeColumn = New DataColumn("Zip_code_home", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Zip_code_homeColumn)
        ' Age is Integer, so comparisons and sorting on it are numeric, while Code, Pref and City
        ' compare as text.
        Me.m_AgeColumn = New DataColumn("Age", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_AgeColumn)
        Me.m_CodeColumn = New DataColumn("Code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_CodeColumn)
        Me.m_PrefColumn = New DataColumn("Pref", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_PrefColumn)
        Me.m_CityColumn = New DataColumn("City", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_CityColumn)
    End Sub

    ''' <summary>
    ''' NewRow builds the row through NewRowFromBuilder, so the cast succeeds. The row stays
    ''' detached until AddResponse_analysis_viewRow is called.
    ''' </summary>
    Public Function NewResponse_analysis_viewRow() As Response_analysis_viewRow
        Return CType(Me.NewRow, Response_analysis_viewRow)
    End Function

    ''' <summary>
    ''' The base NewRow calls this, and it supplies the row class that NewResponse_analysis_viewRow
    ''' casts to.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Response_analysis_viewRow(builder)
    End Function

    ''' <summary>
    ''' The base class uses this type for the row arrays it creates, such as those returned by
    ''' Select.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Response_analysis_viewRow)
    End Function
End Class
End Namespace
