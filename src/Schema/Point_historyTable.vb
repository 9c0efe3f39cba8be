Namespace Schema
''' <summary>
''' The debugger steps over the members of this class instead of entering them.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Point_historyTable
    Inherits DataTable

    ''' <summary>
    ''' The table has twenty-two columns, and each one is cached in a field here. The fields are set
    ''' by InitClass in the constructor and by InitVars on a clone, and the Friend properties with
    ''' the same names read them.
    ''' </summary>
    Private m_Point_history_idColumn As DataColumn
    Private m_Patient_idColumn As DataColumn
    Private m_Point_kbnColumn As DataColumn
    Private m_Introduce_idColumn As DataColumn
    Private m_Point_dateColumn As DataColumn
    Private m_Point_timeColumn As DataColumn
    Private m_Account_idColumn As DataColumn
    Private m_Point_cashColumn As DataColumn
    Private m_Point_bankColumn As DataColumn
    Private m_Point_cardColumn As DataColumn
    Private m_Point_introduceColumn As DataColumn
    Private m_Point_appropriationColumn As DataColumn
    Private m_Point_regulationColumn As DataColumn
    Private m_Point_birthmonthColumn As DataColumn
    Private m_Point_allColumn As DataColumn
    Private m_RemarksColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Names the table and builds its columns at once, so a new Point_historyTable never exists
    ''' without its schema.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Point_historyTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Returns the cached id column, which can be used as a row indexer key; this and the other
    ''' properties return Nothing only if InitVars found no column with the expected name.
    ''' </summary>
    Friend ReadOnly Property Point_history_idColumn() As DataColumn
        Get
            Return Me.m_Point_history_idColumn
        End Get
    End Property

    Friend ReadOnly Property Patient_idColumn() As DataColumn
        Get
            Return Me.m_Patient_idColumn
        End Get
    End Property

    Friend ReadOnly Property Point_kbnColumn() As DataColumn
        Get
            Return Me.m_Point_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Introduce_idColumn() As DataColumn
        Get
            Return Me.m_Introduce_idColumn
        End Get
    End Property

    Friend ReadOnly Property Point_dateColumn() As DataColumn
        Get
            Return Me.m_Point_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Point_timeColumn() As DataColumn
        Get
            Return Me.m_Point_timeColumn
        End Get
    End Property

    Friend ReadOnly Property Account_idColumn() As DataColumn
        Get
            Return Me.m_Account_idColumn
        End Get
    End Property

    Friend ReadOnly Property Point_cashColumn() As DataColumn
        Get
            Return Me.m_Point_cashColumn
        End Get
    End Property

    Friend ReadOnly Property Point_bankColumn() As DataColumn
        Get
            Return Me.m_Point_bankColumn
        End Get
    End Property

    Friend ReadOnly Property Point_cardColumn() As DataColumn
        Get
            Return Me.m_Point_cardColumn
        End Get
    End Property

    Friend ReadOnly Property Point_introduceColumn() As DataColumn
        Get
            Return Me.m_Point_introduceColumn
        End Get
    End Property

    Friend ReadOnly Property Point_appropriationColumn() As DataColumn
        Get
            Return Me.m_Point_appropriationColumn
        End Get
    End Property

    Friend ReadOnly Property Point_regulationColumn() As DataColumn
        Get
            Return Me.m_Point_regulationColumn
        End Get
    End Property

    Friend ReadOnly Property Point_birthmonthColumn() As DataColumn
        Get
            Return Me.m_Point_birthmonthColumn
        End Get
    End Property

    Friend ReadOnly Property Point_allColumn() As DataColumn
        Get
            Return Me.m_Point_allColumn
        End Get
    End Property

    Friend ReadOnly Property RemarksColumn() As DataColumn
        Get
            Return Me.m_RemarksColumn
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

    Public Sub AddPoint_historyRow(ByVal row As Point_historyRow)
        ' The row must come from NewPoint_historyRow on this table; DataRowCollection.Add throws
        ' for a row owned by another table or already in this one. Because no primary key is set,
        ' two rows with the same Point_history_id are both accepted.
        Me.Rows.Add(row)
    End Sub

    Public Overrides Function Clone() As DataTable
        ' The base Clone copies the column schema into a new Point_historyTable from
        ' CreateInstance but copies no rows. InitVars then re-reads the columns by name so the
        ' copy's fields refer to the copy's columns.
        Dim cln As Point_historyTable = CType(MyBase.Clone, Point_historyTable)
        cln.InitVars()
        Return cln
    End Function

    Protected Overrides Function CreateInstance() As DataTable
        ' DataTable calls this whenever it needs a new table of the same kind, so Clone and Copy
        ' return this class and the cast in Clone holds.
        Return New Point_historyTable()
    End Function

    Friend Sub InitVars()
        ' All twenty-two names must be spelled as in InitClass, because the string lookup in
        ' DataColumnCollection returns Nothing for an unknown name instead of throwing.
        Me.m_Point_history_idColumn = Me.Columns("Point_history_id")
        Me.m_Patient_idColumn = Me.Columns("Patient_id")
        Me.m_Point_kbnColumn = Me.Columns("Point_kbn")
        Me.m_Introduce_idColumn = Me.Columns("Introduce_id")
        Me.m_Point_dateColumn = Me.Columns("Point_date")
        Me.m_Point_timeColumn = Me.Columns("Point_time")
        Me.m_Account_idColumn = Me.Columns("Account_id")
        Me.m_Point_cashColumn = Me.Columns("Point_cash")
        Me.m_Point_bankColumn = Me.Columns("Point_bank")
        Me.m_Point_cardColumn = Me.Columns("Point_card")
        Me.m_Point_introduceColumn = Me.Columns("Point_introduce")
        Me.m_Point_appropriationColumn = Me.Columns("Point_appropriation")
        Me.m_Point_regulationColumn = Me.Columns("Point_regulation")
        Me.m_Point_birthmonthColumn = Me.Columns("Point_birthmonth")
        Me.m_Point_allColumn = Me.Columns("Point_all")
        Me.m_RemarksColumn = Me.Columns("Remarks")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    Friend Sub InitClass()
        ' The sequence of adds sets the ordinals: Point_history_id 0, Patient_id 1, Point_kbn 2,
        ' Introduce_id 3, Point_date 4, Point_time 5, Account_id 6, the seven Decimal point
        ' columns 7 to 13, Point_all 14, Remarks 15, then Base_id 16 through Data_state 21.
        ' ItemArray and LoadDataRow arrays must use this order.
        Me.m_Point_history_idColumn = New DataColumn("Point_history_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Point_history_idColumn)
        Me.m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_idColumn)
        ' Point_kbn is typed with the PointKbn enum rather than Integer, so the column's DataType
        ' is that enum type.
        Me.m_Point_kbnColumn = New DataColumn("Point_kbn", GetType(Global.FENDAZA.Common.Enums.PointKbn), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Point_kbnColumn)
        Me.m_Introduce_idColumn = New DataColumn("Introduce_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Introduce_idColumn)
        ' The date is a Date column, but Point_time on the next pair of lines is a String, so the
        ' table applies no time format or range to it and takes any text.
        Me.m_Point_dateColumn = New DataColumn("Point_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Point_dateColumn)
        Me.m_Point_timeColumn = New DataColumn("Point_time", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Point_timeColumn)
        Me.m_Account_idColumn = New DataColumn("Account_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Account_idColumn)
        ' Point_cash through Point_birthmonth are Decimal, which keeps amounts exact in base ten;
        ' none has a default value, so each stays DBNull on a new row until it is set.
        Me.m_Point_cashColumn = New DataColumn("Point_cash", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Point_cashColumn)
        Me.m_Point_bankColumn = New DataColumn("Point_bank", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Point_bankColumn)
        Me.m_Point_cardColumn = New DataColumn("Point_card", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Point_cardColumn)
        Me.m_Point_introduceColumn = New DataColumn("Point_introduce", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Point_introduceColumn)
        Me.m_Point_appropriationColumn = New DataColumn("Point_appropriation", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Point_appropriationColumn)
        Me.m_Point_regulationColumn = New DataColumn("Point_regulation", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Point_regulationColumn)
        Me.m_Point_birthmonthColumn = New DataColumn("Point_birthmonth", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Point_birthmonthColumn)
        ' Point_all has no expression, so the table does not compute it from the other point
        ' columns; it holds whatever value is assigned.
        Me.m_Point_allColumn = New DataColumn("Point_all", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Point_allColumn)
        ' Remarks is free text with no length limit set on the column.
        Me.m_RemarksColumn = New DataColumn("Remarks", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_RemarksColumn)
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
        ' Data_state uses the DataState enum type, the same as in the other schema tables.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    Public Function NewPoint_historyRow() As Point_historyRow
        ' NewRow creates the row through NewRowFromBuilder, so this cast matches; the row has all
        ' twenty-two columns but is detached until AddPoint_historyRow is called.
        Return CType(Me.NewRow, Point_historyRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        ' DataTable calls this for each row it creates for the table, including rows from NewRow,
        ' so every row here is a Point_historyRow.
        Return New Point_historyRow(builder)
    End Function

    Protected Overrides Function GetRowType() As System.Type
        ' Gives DataTable the row class that matches NewRowFromBuilder, so row arrays the base
        ' class allocates for this table are Point_historyRow arrays.
        Return GetType(Point_historyRow)
    End Function
End Class
End Namespace
