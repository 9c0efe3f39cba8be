' Wraps one row of a Datsumo_karteTable in typed properties, so callers read and write its columns
' without indexing by name or casting Object values themselves. Each column has three members: a
' property, an Is...ColumnNull test and a Set...ColumnNull method. The getter casts the stored
' value to the property's type, so a column holding DBNull has to be tested with its
' Is...ColumnNull method before it is read. Every member uses the table reference cached by the
' constructor to get its DataColumn. The class is marked DebuggerStepThrough, so the debugger
' steps over these accessors instead of into them.
Namespace Schema

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Datsumo_karteRow
        Inherits System.Data.DataRow

        ''' <summary>
        ''' The owning table, already cast to its typed class. It is set once in the constructor,
        ''' and every accessor takes its DataColumn from it. This avoids recasting Me.Table and
        ''' looking columns up by name on each call.
        ''' </summary>
        Private m_Datsumo_karteTable As Datsumo_karteTable

        ''' <summary>
        ''' The constructor is Friend, so only code in this assembly can build these rows. The
        ''' caller passes the DataRowBuilder that DataTable supplies when it creates a row, so
        ''' outside code gets rows through the table instead of calling New.
        ''' </summary>
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            ' The base constructor must run first because it binds the row to its table. Me.Table
            ' on the next line is only meaningful after that.
            MyBase.New(rb)
            ' CType throws InvalidCastException if the builder came from a table of any other
            ' type. This makes Datsumo_karteTable the only table this row class can belong to.
            Me.m_Datsumo_karteTable = CType(Me.Table, Datsumo_karteTable)
        End Sub

        ''' <summary>
        ''' This property shows the pattern that every property below repeats. The getter indexes
        ''' the row by the cached DataColumn and casts the Object to Integer. If the column holds
        ''' DBNull, the cast throws InvalidCastException instead of returning 0, so call
        ''' IsDatsumo_karte_idColumnNull first when the column may be empty.
        ''' </summary>
        Public Property Datsumo_karte_id() As Integer
            Get
                Return CType(Me(Me.m_Datsumo_karteTable.Datsumo_karte_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                ' Assigning through the DataRow indexer lets the table check the value against the
                ' column's DataType and constraints and raise its column-change events. An
                ' attached row that was Unchanged becomes Modified.
                Me(Me.m_Datsumo_karteTable.Datsumo_karte_idColumn) = value
            End Set
        End Property

        Public Property Datsumo_karte_sum_id() As Integer
            Get
                Return CType(Me(Me.m_Datsumo_karteTable.Datsumo_karte_sum_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Datsumo_karteTable.Datsumo_karte_sum_idColumn) = value
            End Set
        End Property

        Public Property Patient_no() As Integer
            Get
                Return CType(Me(Me.m_Datsumo_karteTable.Patient_noColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Datsumo_karteTable.Patient_noColumn) = value
            End Set
        End Property

        Public Property Bui() As Integer
            Get
                Return CType(Me(Me.m_Datsumo_karteTable.BuiColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Datsumo_karteTable.BuiColumn) = value
            End Set
        End Property

        Public Property Seq() As Integer
            Get
                Return CType(Me(Me.m_Datsumo_karteTable.SeqColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Datsumo_karteTable.SeqColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String getters behave like the Integer ones when the column holds DBNull. The Visual
        ''' Basic conversion from DBNull to String fails, so an empty column does not come back as
        ''' Nothing.
        ''' </summary>
        Public Property Plan() As String
            Get
                Return CType(Me(Me.m_Datsumo_karteTable.PlanColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Datsumo_karteTable.PlanColumn) = value
            End Set
        End Property

        Public Property Color() As Integer
            Get
                Return CType(Me(Me.m_Datsumo_karteTable.ColorColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Datsumo_karteTable.ColorColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Date is a value type, so the getter has no empty result it could return. When the column
        ''' holds DBNull the cast fails, and IsExamination_dateColumnNull is the way to detect a
        ''' missing date.
        ''' </summary>
        Public Property Examination_date() As Date
            Get
                Return CType(Me(Me.m_Datsumo_karteTable.Examination_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Datsumo_karteTable.Examination_dateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The column is typed String even though the property is named Count. Callers must parse
        ''' it before doing any arithmetic.
        ''' </summary>
        Public Property Count() As String
            Get
                Return CType(Me(Me.m_Datsumo_karteTable.CountColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Datsumo_karteTable.CountColumn) = value
            End Set
        End Property

        Public Property Spot_size() As String
            Get
                Return CType(Me(Me.m_Datsumo_karteTable.Spot_sizeColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Datsumo_karteTable.Spot_sizeColumn) = value
            End Set
        End Property

        Public Property Honshosya() As String
            Get
                Return CType(Me(Me.m_Datsumo_karteTable.HonshosyaColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Datsumo_karteTable.HonshosyaColumn) = value
            End Set
        End Property

        Public Property Shimispot_shosya() As String
            Get
                Return CType(Me(Me.m_Datsumo_karteTable.Shimispot_shosyaColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Datsumo_karteTable.Shimispot_shosyaColumn) = value
            End Set
        End Property

        Public Property Hosseki() As String
            Get
                Return CType(Me(Me.m_Datsumo_karteTable.HossekiColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Datsumo_karteTable.HossekiColumn) = value
            End Set
        End Property

        Public Property Totsu() As String
            Get
                Return CType(Me(Me.m_Datsumo_karteTable.TotsuColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Datsumo_karteTable.TotsuColumn) = value
            End Set
        End Property

        Public Property Cooling() As String
            Get
                Return CType(Me(Me.m_Datsumo_karteTable.CoolingColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Datsumo_karteTable.CoolingColumn) = value
            End Set
        End Property

        Public Property Nankou_tofu() As String
            Get
                Return CType(Me(Me.m_Datsumo_karteTable.Nankou_tofuColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Datsumo_karteTable.Nankou_tofuColumn) = value
            End Set
        End Property

        Public Property Hokuroshosya() As String
            Get
                Return CType(Me(Me.m_Datsumo_karteTable.HokuroshosyaColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Datsumo_karteTable.HokuroshosyaColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' This follows the Integer pattern. A DBNull value throws on read, and storing 0 is not
        ''' the same as clearing the column, which only SetNurse1ColumnNull does.
        ''' </summary>
        Public Property Nurse1() As Integer
            Get
                Return CType(Me(Me.m_Datsumo_karteTable.Nurse1Column), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Datsumo_karteTable.Nurse1Column) = value
            End Set
        End Property

        Public Property Biko() As String
            Get
                Return CType(Me(Me.m_Datsumo_karteTable.BikoColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Datsumo_karteTable.BikoColumn) = value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Datsumo_karteTable.Base_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Datsumo_karteTable.Base_idColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Create_date, Create_user_id, Update_date and Update_user_id are plain read-write columns
        ''' in this class. Nothing here fills them, so whoever prepares the row for saving must
        ''' assign them.
        ''' </summary>
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Datsumo_karteTable.Create_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Datsumo_karteTable.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Datsumo_karteTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Datsumo_karteTable.Create_user_idColumn) = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Datsumo_karteTable.Update_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Datsumo_karteTable.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Datsumo_karteTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Datsumo_karteTable.Update_user_idColumn) = value
            End Set
        End Property

        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                ' The stored value is converted to the DataState enum. Visual Basic enum
                ' conversion does not check that the number matches a defined member, so an
                ' unexpected stored number still comes back as a DataState value. Code that
                ' switches on this property should therefore have a default branch.
                Return CType(Me(Me.m_Datsumo_karteTable.Data_stateColumn), FENDAZA.Common.Enums.DataState)
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.DataState)
                ' The enum value goes through the same indexer path and type check as the other
                ' setters.
                Me(Me.m_Datsumo_karteTable.Data_stateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Each Is...ColumnNull method returns DataRow.IsNull for its cached column. It is the
        ''' guard to call before the typed getter, because that getter throws on DBNull and never
        ''' reports an empty column itself.
        ''' </summary>
        Public Function IsDatsumo_karte_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karteTable.Datsumo_karte_idColumn)
        End Function

        Public Function IsDatsumo_karte_sum_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karteTable.Datsumo_karte_sum_idColumn)
        End Function

        Public Function IsPatient_noColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karteTable.Patient_noColumn)
        End Function

        Public Function IsBuiColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karteTable.BuiColumn)
        End Function

        Public Function IsSeqColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karteTable.SeqColumn)
        End Function

        Public Function IsPlanColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karteTable.PlanColumn)
        End Function

        Public Function IsColorColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karteTable.ColorColumn)
        End Function

        ''' <summary>
        ''' An empty date can only be detected here. The Examination_date getter fails on DBNull
        ''' instead of returning a default Date.
        ''' </summary>
        Public Function IsExamination_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karteTable.Examination_dateColumn)
        End Function

        Public Function IsCountColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karteTable.CountColumn)
        End Function

        Public Function IsSpot_sizeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karteTable.Spot_sizeColumn)
        End Function

        Public Function IsHonshosyaColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karteTable.HonshosyaColumn)
        End Function

        Public Function IsShimispot_shosyaColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karteTable.Shimispot_shosyaColumn)
        End Function

        Public Function IsHossekiColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karteTable.HossekiColumn)
        End Function

        Public Function IsTotsuColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karteTable.TotsuColumn)
        End Function

        Public Function IsCoolingColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karteTable.CoolingColumn)
        End Function

        Public Function IsNankou_tofuColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karteTable.Nankou_tofuColumn)
        End Function

        Public Function IsHokuroshosyaColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karteTable.HokuroshosyaColumn)
        End Function

        Public Function IsNurse1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karteTable.Nurse1Column)
        End Function

        Public Function IsBikoColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karteTable.BikoColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karteTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karteTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karteTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karteTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karteTable.Update_user_idColumn)
        End Function

        ''' <summary>
        ''' Check this before reading Data_state. A row whose state column was never filled would
        ''' otherwise throw in the enum cast.
        ''' </summary>
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Datsumo_karteTable.Data_stateColumn)
        End Function

        ''' <summary>
        ''' Each Set...ColumnNull method stores System.Convert.DBNull, which is the same object as
        ''' DBNull.Value. The typed setters cannot express an empty column, because Integer and Date
        ''' cannot hold Nothing. If the column does not allow nulls, the table rejects the
        ''' assignment with NoNullAllowedException. After a successful call, the matching
        ''' Is...ColumnNull method returns True.
        ''' </summary>
        Public Sub SetDatsumo_karte_idColumnNull()
            Me(Me.m_Datsumo_karteTable.Datsumo_karte_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetDatsumo_karte_sum_idColumnNull()
            Me(Me.m_Datsumo_karteTable.Datsumo_karte_sum_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPatient_noColumnNull()
            Me(Me.m_Datsumo_karteTable.Patient_noColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBuiColumnNull()
            Me(Me.m_Datsumo_karteTable.BuiColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetSeqColumnNull()
            Me(Me.m_Datsumo_karteTable.SeqColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPlanColumnNull()
            Me(Me.m_Datsumo_karteTable.PlanColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetColorColumnNull()
            Me(Me.m_Datsumo_karteTable.ColorColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetExamination_dateColumnNull()
            ' Clearing the column this way is the only route to an empty examination date. The
            ' Examination_date setter accepts only a Date value.
            Me(Me.m_Datsumo_karteTable.Examination_dateColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' This leaves Count as DBNull rather than an empty string. The two states are different,
        ''' and only IsCountColumnNull reports this one.
        ''' </summary>
        Public Sub SetCountColumnNull()
            Me(Me.m_Datsumo_karteTable.CountColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetSpot_sizeColumnNull()
            Me(Me.m_Datsumo_karteTable.Spot_sizeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetHonshosyaColumnNull()
            Me(Me.m_Datsumo_karteTable.HonshosyaColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetShimispot_shosyaColumnNull()
            Me(Me.m_Datsumo_karteTable.Shimispot_shosyaColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetHossekiColumnNull()
            Me(Me.m_Datsumo_karteTable.HossekiColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetTotsuColumnNull()
            Me(Me.m_Datsumo_karteTable.TotsuColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCoolingColumnNull()
            Me(Me.m_Datsumo_karteTable.CoolingColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetNankou_tofuColumnNull()
            Me(Me.m_Datsumo_karteTable.Nankou_tofuColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetHokuroshosyaColumnNull()
            Me(Me.m_Datsumo_karteTable.HokuroshosyaColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' After this call, reading Nurse1 throws until a number is assigned again. Code that
        ''' displays the row should test IsNurse1ColumnNull first.
        ''' </summary>
        Public Sub SetNurse1ColumnNull()
            Me(Me.m_Datsumo_karteTable.Nurse1Column) = System.Convert.DBNull
        End Sub

        Public Sub SetBikoColumnNull()
            Me(Me.m_Datsumo_karteTable.BikoColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_Datsumo_karteTable.Base_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clearing Create_date has the same effect as for the other Date column. The getter fails
        ''' until a Date is assigned again.
        ''' </summary>
        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Datsumo_karteTable.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Datsumo_karteTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' This works like the Create_date case. Update_date becomes DBNull, and reading it throws
        ''' until it is set again.
        ''' </summary>
        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Datsumo_karteTable.Update_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Datsumo_karteTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetData_stateColumnNull()
            ' Clearing Data_state leaves the row with no DataState. Reading the Data_state
            ' property fails until a value is assigned again, so callers must check
            ' IsData_stateColumnNull afterwards.
            Me(Me.m_Datsumo_karteTable.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class

End Namespace
