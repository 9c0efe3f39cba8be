Namespace Schema
''' <summary>
''' Members of this class are skipped when stepping through code in the debugger.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Inspection_orderTable
    Inherits DataTable

    ''' <summary>
    ''' Each field holds the column created in InitClass, or after Clone the column found by name in
    ''' InitVars; the Friend properties below only return these fields.
    ''' </summary>
    Private m_Inspection_order_idColumn As DataColumn
    Private m_Patient_idColumn As DataColumn
    Private m_Extract_dateColumn As DataColumn
    Private m_Doctor_idColumn As DataColumn
    Private m_Order_stateColumn As DataColumn
    Private m_Order_dateColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    Friend Sub New()
        ' The base constructor sets the table name, and InitClass runs straight after it so that
        ' all twelve columns and their fields exist before any row is created.
        MyBase.New("Inspection_orderTable")
        Me.InitClass()
    End Sub

    Friend ReadOnly Property Inspection_order_idColumn() As DataColumn
        Get
            Return Me.m_Inspection_order_idColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_idColumn() As DataColumn
        Get
            Return Me.m_Patient_idColumn
        End Get
    End Property

    Friend ReadOnly Property Extract_dateColumn() As DataColumn
        Get
            Return Me.m_Extract_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Doctor_idColumn() As DataColumn
        Get
            Return Me.m_Doctor_idColumn
        End Get
    End Property

    Friend ReadOnly Property Order_stateColumn() As DataColumn
        Get
            Return Me.m_Order_stateColumn
        End Get
    End Property

    Friend ReadOnly Property Order_dateColumn() As DataColumn
        Get
            Return Me.m_Order_dateColumn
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

    Public Sub AddInspection_orderRow(ByVal row As Inspection_orderRow)
        ' Rows.Add raises an error for a row that already belongs to a table, so pass a row made
        ' by NewInspection_orderRow that has not been added yet.
        Me.Rows.Add(row)
    End Sub

    Public Overrides Function Clone() As DataTable
        ' MyBase.Clone gets its new table from the CreateInstance override below, so the result is
        ' this typed class and the cast holds.
        Dim cln As Inspection_orderTable = CType(MyBase.Clone, Inspection_orderTable)
        ' InitVars then re-reads every field from the copy's Columns by name, so the fields refer
        ' to the columns the copy actually holds.
        cln.InitVars()
        Return cln
    End Function

    Protected Overrides Function CreateInstance() As DataTable
        Return New Inspection_orderTable()
    End Function

    ''' <summary>
    ''' Creates nothing and only looks columns up by name, so renaming a column means changing the
    ''' name both here and in InitClass; otherwise the field becomes Nothing on a clone.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Inspection_order_idColumn = Me.Columns("Inspection_order_id")
        Me.m_Patient_idColumn = Me.Columns("Patient_id")
        Me.m_Extract_dateColumn = Me.Columns("Extract_date")
        Me.m_Doctor_idColumn = Me.Columns("Doctor_id")
        Me.m_Order_stateColumn = Me.Columns("Order_state")
        Me.m_Order_dateColumn = Me.Columns("Order_date")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    Friend Sub InitClass()
        ' Columns get ordinals in the order they are added, so Inspection_order_id is ordinal 0
        ' and Data_state is ordinal 11. No primary key or unique constraint is set, so duplicate
        ' ids are accepted. Every column keeps the default of allowing DBNull.
        Me.m_Inspection_order_idColumn = New DataColumn("Inspection_order_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Inspection_order_idColumn)
        Me.m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_idColumn)
        ' Extract_date, Order_date, Create_date and Update_date are Date columns with no default
        ' value set, so a new row holds DBNull in them until they are assigned.
        Me.m_Extract_dateColumn = New DataColumn("Extract_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Extract_dateColumn)
        Me.m_Doctor_idColumn = New DataColumn("Doctor_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Doctor_idColumn)
        ' Order_state has an enum as its data type rather than Integer, so its values are held as
        ' that enum type.
        Me.m_Order_stateColumn = New DataColumn("Order_state", GetType(Global.FENDAZA.Common.Enums.InspectionOrderState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Order_stateColumn)
        Me.m_Order_dateColumn = New DataColumn("Order_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Order_dateColumn)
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
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    Public Function NewInspection_orderRow() As Inspection_orderRow
        ' The cast works because NewRow calls NewRowFromBuilder below. The returned row stays
        ' detached until it is passed to AddInspection_orderRow.
        Return CType(Me.NewRow, Inspection_orderRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        ' DataTable calls this override for each row it creates through NewRow, so every such row
        ' is an Inspection_orderRow.
        Return New Inspection_orderRow(builder)
    End Function

    Protected Overrides Function GetRowType() As System.Type
        ' Tells DataTable which row type it uses when it builds arrays of rows, so those arrays
        ' are typed as Inspection_orderRow.
        Return GetType(Inspection_orderRow)
    End Function
End Class
End Namespace
