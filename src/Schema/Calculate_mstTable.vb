Namespace Schema
''' <summary>
''' The step-through attribute makes the debugger step over this table's members rather than into
''' them.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Calculate_mstTable
    Inherits DataTable

    ''' <summary>
    ''' Each of the 14 fields is created by InitClass, rebound by name in InitVars on clones, and
    ''' exposed by a Friend property that only returns it.
    ''' </summary>
    Private m_Henkou_kbnColumn As DataColumn
    Private m_Calculate_idColumn As DataColumn
    ''' <summary>
    ''' Low_count, High_count and Tensu are Decimal columns. A value such as 0.1 is kept exactly,
    ''' not rounded as a binary floating-point value would be.
    ''' </summary>
    Private m_Low_countColumn As DataColumn
    Private m_High_countColumn As DataColumn
    ''' <summary>
    ''' Houkatu_kbn is a String column, like Henkou_kbn, so comparisons on it are textual.
    ''' </summary>
    Private m_Houkatu_kbnColumn As DataColumn
    Private m_TensuColumn As DataColumn
    Private m_Start_dateColumn As DataColumn
    Private m_End_dateColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Friend scope limits construction to this assembly. TableName comes from the base call, and
    ''' InitClass must create the columns before NewRow can be used.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Calculate_mstTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Friend scope keeps the column object inside this assembly. The field is set only by
    ''' InitClass or InitVars.
    ''' </summary>
    Friend ReadOnly Property Henkou_kbnColumn() As DataColumn
        Get
            Return Me.m_Henkou_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Calculate_idColumn() As DataColumn
        Get
            Return Me.m_Calculate_idColumn
        End Get
    End Property

    Friend ReadOnly Property Low_countColumn() As DataColumn
        Get
            Return Me.m_Low_countColumn
        End Get
    End Property

    Friend ReadOnly Property High_countColumn() As DataColumn
        Get
            Return Me.m_High_countColumn
        End Get
    End Property

    Friend ReadOnly Property Houkatu_kbnColumn() As DataColumn
        Get
            Return Me.m_Houkatu_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property TensuColumn() As DataColumn
        Get
            Return Me.m_TensuColumn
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
    ''' Rows.Add appends the row as Added. It throws if the row is already in this table or belongs
    ''' to another table, so use rows from NewCalculate_mstRow on this instance.
    ''' </summary>
    Public Sub AddCalculate_mstRow(ByVal row As Calculate_mstRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' MyBase.Clone builds a row-less copy through CreateInstance. InitVars then rebinds the 14
    ''' fields by name, so the copy's properties refer to its own columns.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Calculate_mstTable = CType(MyBase.Clone, Calculate_mstTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Clone uses this to create the copy. It must return a Calculate_mstTable for the CType in
    ''' Clone to succeed.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Calculate_mstTable()
    End Function

    ''' <summary>
    ''' The string indexer returns Nothing for a missing name, so each name must match InitClass
    ''' exactly. Otherwise the property returns Nothing on clones only.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Henkou_kbnColumn = Me.Columns("Henkou_kbn")
        Me.m_Calculate_idColumn = Me.Columns("Calculate_id")
        Me.m_Low_countColumn = Me.Columns("Low_count")
        Me.m_High_countColumn = Me.Columns("High_count")
        Me.m_Houkatu_kbnColumn = Me.Columns("Houkatu_kbn")
        Me.m_TensuColumn = Me.Columns("Tensu")
        Me.m_Start_dateColumn = Me.Columns("Start_date")
        Me.m_End_dateColumn = Me.Columns("End_date")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Ordinals follow the order of addition: Henkou_kbn is 0, Tensu is 5, Base_id is 8 and
    ''' Data_state is 13. No key, unique constraint or AllowDBNull = False is set, so repeated
    ''' Calculate_id values and DBNull are accepted.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Henkou_kbnColumn = New DataColumn("Henkou_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Henkou_kbnColumn)
        Me.m_Calculate_idColumn = New DataColumn("Calculate_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Calculate_idColumn)
        ' Nothing here requires Low_count to be at most High_count. A row with Low_count 5 and
        ' High_count 2 is stored as given.
        Me.m_Low_countColumn = New DataColumn("Low_count", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Low_countColumn)
        Me.m_High_countColumn = New DataColumn("High_count", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_High_countColumn)
        Me.m_Houkatu_kbnColumn = New DataColumn("Houkatu_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Houkatu_kbnColumn)
        ' Tensu is Decimal, so fractional values such as 12.5 are kept exactly.
        Me.m_TensuColumn = New DataColumn("Tensu", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_TensuColumn)
        ' Start_date and End_date are Date columns with no enforced order between them.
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
        ' Data_state is typed as the DataState enum, matching the other tables here.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' The cast holds because NewRow goes through NewRowFromBuilder. The row remains detached until
    ''' AddCalculate_mstRow adds it.
    ''' </summary>
    Public Function NewCalculate_mstRow() As Calculate_mstRow
        Return CType(Me.NewRow, Calculate_mstRow)
    End Function

    ''' <summary>
    ''' NewRow uses this factory. Its class must match GetRowType.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Calculate_mstRow(builder)
    End Function

    ''' <summary>
    ''' DataTable builds row arrays of this type, so Select returns Calculate_mstRow elements.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Calculate_mstRow)
    End Function
End Class
End Namespace
