Option Strict Off
Option Explicit On

Namespace Schema

    <System.Diagnostics.DebuggerStepThrough()>
    Public Class Revolt2Row
        Inherits DataRow

        Private m_Revolt2Table As Revolt2Table

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            m_Revolt2Table = CType(Table, Revolt2Table)

        End Sub

        Public Property Henkou_kbn() As String
            Get
                Return CType(Item(m_Revolt2Table.Henkou_kbnColumn), String)
            End Get
            Set(ByVal value As String)
                Item(m_Revolt2Table.Henkou_kbnColumn) = value
            End Set
        End Property

        Public Property Master_code1() As String
            Get
                Return CType(Item(m_Revolt2Table.Master_code1Column), String)
            End Get
            Set(ByVal value As String)
                Item(m_Revolt2Table.Master_code1Column) = value
            End Set
        End Property

        Public Property Master_name1() As String
            Get
                Return CType(Item(m_Revolt2Table.Master_name1Column), String)
            End Get
            Set(ByVal value As String)
                Item(m_Revolt2Table.Master_name1Column) = value
            End Set
        End Property

        Public Property Master_code2() As String
            Get
                Return CType(Item(m_Revolt2Table.Master_code2Column), String)
            End Get
            Set(ByVal value As String)
                Item(m_Revolt2Table.Master_code2Column) = value
            End Set
        End Property

        Public Property Master_name2() As String
            Get
                Return CType(Item(m_Revolt2Table.Master_name2Column), String)
            End Get
            Set(ByVal value As String)
                Item(m_Revolt2Table.Master_name2Column) = value
            End Set
        End Property

        Public Property Revolt_kbn() As String
            Get
                Return CType(Item(m_Revolt2Table.Revolt_kbnColumn), String)
            End Get
            Set(ByVal value As String)
                Item(m_Revolt2Table.Revolt_kbnColumn) = value
            End Set
        End Property

        Public Property Special_case() As String
            Get
                Return CType(Item(m_Revolt2Table.Special_caseColumn), String)
            End Get
            Set(ByVal value As String)
                Item(m_Revolt2Table.Special_caseColumn) = value
            End Set
        End Property

        Public Property Other1() As String
            Get
                Return CType(Item(m_Revolt2Table.Other1Column), String)
            End Get
            Set(ByVal value As String)
                Item(m_Revolt2Table.Other1Column) = value
            End Set
        End Property

        Public Property Henkou_date() As String
            Get
                Return CType(Item(m_Revolt2Table.Henkou_dateColumn), String)
            End Get
            Set(ByVal value As String)
                Item(m_Revolt2Table.Henkou_dateColumn) = value
            End Set
        End Property

        Public Property Haishi_date() As String
            Get
                Return CType(Item(m_Revolt2Table.Haishi_dateColumn), String)
            End Get
            Set(ByVal value As String)
                Item(m_Revolt2Table.Haishi_dateColumn) = value
            End Set
        End Property

        Public Property Start_date() As Date
            Get
                Return CType(Item(m_Revolt2Table.Start_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Item(m_Revolt2Table.Start_dateColumn) = value
            End Set
        End Property

        Public Property End_date() As Date
            Get
                Return CType(Item(m_Revolt2Table.End_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Item(m_Revolt2Table.End_dateColumn) = value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return CType(Item(m_Revolt2Table.Create_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Item(m_Revolt2Table.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Item(m_Revolt2Table.Create_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Item(m_Revolt2Table.Create_user_idColumn) = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Item(m_Revolt2Table.Update_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Item(m_Revolt2Table.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Item(m_Revolt2Table.Update_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Item(m_Revolt2Table.Update_user_idColumn) = value
            End Set
        End Property

        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                Return CType(Item(m_Revolt2Table.Data_stateColumn), FENDAZA.Common.Enums.DataState)
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.DataState)
                Item(m_Revolt2Table.Data_stateColumn) = value
            End Set
        End Property

        Public Function IsHenkou_kbnColumnNull() As Boolean
            Return IsNull(m_Revolt2Table.Henkou_kbnColumn)
        End Function


        Public Function IsMaster_code1ColumnNull() As Boolean
            Return IsNull(m_Revolt2Table.Master_code1Column)
        End Function


        Public Function IsMaster_name1ColumnNull() As Boolean
            Return IsNull(m_Revolt2Table.Master_name1Column)
        End Function


        Public Function IsMaster_code2ColumnNull() As Boolean
            Return IsNull(m_Revolt2Table.Master_code2Column)
        End Function


        Public Function IsMaster_name2ColumnNull() As Boolean
            Return IsNull(m_Revolt2Table.Master_name2Column)
        End Function


        Public Function IsRevolt_kbnColumnNull() As Boolean
            Return IsNull(m_Revolt2Table.Revolt_kbnColumn)
        End Function


        Public Function IsSpecial_caseColumnNull() As Boolean
            Return IsNull(m_Revolt2Table.Special_caseColumn)
        End Function


        Public Function IsOther1ColumnNull() As Boolean
            Return IsNull(m_Revolt2Table.Other1Column)
        End Function


        Public Function IsHenkou_dateColumnNull() As Boolean
            Return IsNull(m_Revolt2Table.Henkou_dateColumn)
        End Function


        Public Function IsHaishi_dateColumnNull() As Boolean
            Return IsNull(m_Revolt2Table.Haishi_dateColumn)
        End Function


        Public Function IsStart_dateColumnNull() As Boolean
            Return IsNull(m_Revolt2Table.Start_dateColumn)
        End Function


        Public Function IsEnd_dateColumnNull() As Boolean
            Return IsNull(m_Revolt2Table.End_dateColumn)
        End Function


        Public Function IsCreate_dateColumnNull() As Boolean
            Return IsNull(m_Revolt2Table.Create_dateColumn)
        End Function


        Public Function IsCreate_user_idColumnNull() As Boolean
            Return IsNull(m_Revolt2Table.Create_user_idColumn)
        End Function


        Public Function IsUpdate_dateColumnNull() As Boolean
            Return IsNull(m_Revolt2Table.Update_dateColumn)
        End Function


        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return IsNull(m_Revolt2Table.Update_user_idColumn)
        End Function


        Public Function IsData_stateColumnNull() As Boolean
            Return IsNull(m_Revolt2Table.Data_stateColumn)
        End Function


        Public Sub SetHenkou_kbnColumnNull()
            Item(m_Revolt2Table.Henkou_kbnColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetMaster_code1ColumnNull()
            Item(m_Revolt2Table.Master_code1Column) = System.Convert.DBNull
        End Sub


        Public Sub SetMaster_name1ColumnNull()
            Item(m_Revolt2Table.Master_name1Column) = System.Convert.DBNull
        End Sub


        Public Sub SetMaster_code2ColumnNull()
            Item(m_Revolt2Table.Master_code2Column) = System.Convert.DBNull
        End Sub


        Public Sub SetMaster_name2ColumnNull()
            Item(m_Revolt2Table.Master_name2Column) = System.Convert.DBNull
        End Sub


        Public Sub SetRevolt_kbnColumnNull()
            Item(m_Revolt2Table.Revolt_kbnColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetSpecial_caseColumnNull()
            Item(m_Revolt2Table.Special_caseColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetOther1ColumnNull()
            Item(m_Revolt2Table.Other1Column) = System.Convert.DBNull
        End Sub


        Public Sub SetHenkou_dateColumnNull()
            Item(m_Revolt2Table.Henkou_dateColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetHaishi_dateColumnNull()
            Item(m_Revolt2Table.Haishi_dateColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetStart_dateColumnNull()
            Item(m_Revolt2Table.Start_dateColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetEnd_dateColumnNull()
            Item(m_Revolt2Table.End_dateColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetCreate_dateColumnNull()
            Item(m_Revolt2Table.Create_dateColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetCreate_user_idColumnNull()
            Item(m_Revolt2Table.Create_user_idColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetUpdate_dateColumnNull()
            Item(m_Revolt2Table.Update_dateColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetUpdate_user_idColumnNull()
            Item(m_Revolt2Table.Update_user_idColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetData_stateColumnNull()
            Item(m_Revolt2Table.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Public Class Revolt3Row
        Inherits DataRow

        Private m_Revolt3Table As Revolt3Table

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            m_Revolt3Table = CType(Table, Revolt3Table)

        End Sub

        Public Property Henkou_kbn() As String
            Get
                Return CType(Item(m_Revolt3Table.Henkou_kbnColumn), String)
            End Get
            Set(ByVal value As String)
                Item(m_Revolt3Table.Henkou_kbnColumn) = value
            End Set
        End Property

        Public Property Master_code1() As String
            Get
                Return CType(Item(m_Revolt3Table.Master_code1Column), String)
            End Get
            Set(ByVal value As String)
                Item(m_Revolt3Table.Master_code1Column) = value
            End Set
        End Property

        Public Property Master_name1() As String
            Get
                Return CType(Item(m_Revolt3Table.Master_name1Column), String)
            End Get
            Set(ByVal value As String)
                Item(m_Revolt3Table.Master_name1Column) = value
            End Set
        End Property

        Public Property Master_code2() As String
            Get
                Return CType(Item(m_Revolt3Table.Master_code2Column), String)
            End Get
            Set(ByVal value As String)
                Item(m_Revolt3Table.Master_code2Column) = value
            End Set
        End Property

        Public Property Master_name2() As String
            Get
                Return CType(Item(m_Revolt3Table.Master_name2Column), String)
            End Get
            Set(ByVal value As String)
                Item(m_Revolt3Table.Master_name2Column) = value
            End Set
        End Property

        Public Property Revolt_kbn() As String
            Get
                Return CType(Item(m_Revolt3Table.Revolt_kbnColumn), String)
            End Get
            Set(ByVal value As String)
                Item(m_Revolt3Table.Revolt_kbnColumn) = value
            End Set
        End Property

        Public Property Special_case() As String
            Get
                Return CType(Item(m_Revolt3Table.Special_caseColumn), String)
            End Get
            Set(ByVal value As String)
                Item(m_Revolt3Table.Special_caseColumn) = value
            End Set
        End Property

        Public Property Other1() As String
            Get
                Return CType(Item(m_Revolt3Table.Other1Column), String)
            End Get
            Set(ByVal value As String)
                Item(m_Revolt3Table.Other1Column) = value
            End Set
        End Property

        Public Property Henkou_date() As String
            Get
                Return CType(Item(m_Revolt3Table.Henkou_dateColumn), String)
            End Get
            Set(ByVal value As String)
                Item(m_Revolt3Table.Henkou_dateColumn) = value
            End Set
        End Property

        Public Property Haishi_date() As String
            Get
                Return CType(Item(m_Revolt3Table.Haishi_dateColumn), String)
            End Get
            Set(ByVal value As String)
                Item(m_Revolt3Table.Haishi_dateColumn) = value
            End Set
        End Property

        Public Property Start_date() As Date
            Get
                Return CType(Item(m_Revolt3Table.Start_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Item(m_Revolt3Table.Start_dateColumn) = value
            End Set
        End Property

        Public Property End_date() As Date
            Get
                Return CType(Item(m_Revolt3Table.End_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Item(m_Revolt3Table.End_dateColumn) = value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return CType(Item(m_Revolt3Table.Create_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Item(m_Revolt3Table.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Item(m_Revolt3Table.Create_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Item(m_Revolt3Table.Create_user_idColumn) = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Item(m_Revolt3Table.Update_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Item(m_Revolt3Table.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Item(m_Revolt3Table.Update_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Item(m_Revolt3Table.Update_user_idColumn) = value
            End Set
        End Property

        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                Return CType(Item(m_Revolt3Table.Data_stateColumn), FENDAZA.Common.Enums.DataState)
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.DataState)
                Item(m_Revolt3Table.Data_stateColumn) = value
            End Set
        End Property

        Public Function IsHenkou_kbnColumnNull() As Boolean
            Return IsNull(m_Revolt3Table.Henkou_kbnColumn)
        End Function


        Public Function IsMaster_code1ColumnNull() As Boolean
            Return IsNull(m_Revolt3Table.Master_code1Column)
        End Function


        Public Function IsMaster_name1ColumnNull() As Boolean
            Return IsNull(m_Revolt3Table.Master_name1Column)
        End Function


        Public Function IsMaster_code2ColumnNull() As Boolean
            Return IsNull(m_Revolt3Table.Master_code2Column)
        End Function


        Public Function IsMaster_name2ColumnNull() As Boolean
            Return IsNull(m_Revolt3Table.Master_name2Column)
        End Function


        Public Function IsRevolt_kbnColumnNull() As Boolean
            Return IsNull(m_Revolt3Table.Revolt_kbnColumn)
        End Function


        Public Function IsSpecial_caseColumnNull() As Boolean
            Return IsNull(m_Revolt3Table.Special_caseColumn)
        End Function


        Public Function IsOther1ColumnNull() As Boolean
            Return IsNull(m_Revolt3Table.Other1Column)
        End Function


        Public Function IsHenkou_dateColumnNull() As Boolean
            Return IsNull(m_Revolt3Table.Henkou_dateColumn)
        End Function


        Public Function IsHaishi_dateColumnNull() As Boolean
            Return IsNull(m_Revolt3Table.Haishi_dateColumn)
        End Function


        Public Function IsStart_dateColumnNull() As Boolean
            Return IsNull(m_Revolt3Table.Start_dateColumn)
        End Function


        Public Function IsEnd_dateColumnNull() As Boolean
            Return IsNull(m_Revolt3Table.End_dateColumn)
        End Function


        Public Function IsCreate_dateColumnNull() As Boolean
            Return IsNull(m_Revolt3Table.Create_dateColumn)
        End Function


        Public Function IsCreate_user_idColumnNull() As Boolean
            Return IsNull(m_Revolt3Table.Create_user_idColumn)
        End Function


        Public Function IsUpdate_dateColumnNull() As Boolean
            Return IsNull(m_Revolt3Table.Update_dateColumn)
        End Function


        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return IsNull(m_Revolt3Table.Update_user_idColumn)
        End Function


        Public Function IsData_stateColumnNull() As Boolean
            Return IsNull(m_Revolt3Table.Data_stateColumn)
        End Function


        Public Sub SetHenkou_kbnColumnNull()
            Item(m_Revolt3Table.Henkou_kbnColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetMaster_code1ColumnNull()
            Item(m_Revolt3Table.Master_code1Column) = System.Convert.DBNull
        End Sub


        Public Sub SetMaster_name1ColumnNull()
            Item(m_Revolt3Table.Master_name1Column) = System.Convert.DBNull
        End Sub


        Public Sub SetMaster_code2ColumnNull()
            Item(m_Revolt3Table.Master_code2Column) = System.Convert.DBNull
        End Sub


        Public Sub SetMaster_name2ColumnNull()
            Item(m_Revolt3Table.Master_name2Column) = System.Convert.DBNull
        End Sub


        Public Sub SetRevolt_kbnColumnNull()
            Item(m_Revolt3Table.Revolt_kbnColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetSpecial_caseColumnNull()
            Item(m_Revolt3Table.Special_caseColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetOther1ColumnNull()
            Item(m_Revolt3Table.Other1Column) = System.Convert.DBNull
        End Sub


        Public Sub SetHenkou_dateColumnNull()
            Item(m_Revolt3Table.Henkou_dateColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetHaishi_dateColumnNull()
            Item(m_Revolt3Table.Haishi_dateColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetStart_dateColumnNull()
            Item(m_Revolt3Table.Start_dateColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetEnd_dateColumnNull()
            Item(m_Revolt3Table.End_dateColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetCreate_dateColumnNull()
            Item(m_Revolt3Table.Create_dateColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetCreate_user_idColumnNull()
            Item(m_Revolt3Table.Create_user_idColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetUpdate_dateColumnNull()
            Item(m_Revolt3Table.Update_dateColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetUpdate_user_idColumnNull()
            Item(m_Revolt3Table.Update_user_idColumn) = System.Convert.DBNull
        End Sub


        Public Sub SetData_stateColumnNull()
            Item(m_Revolt3Table.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class

End Namespace
