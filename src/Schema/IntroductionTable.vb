' A typed DataTable for introduction records that declares twenty-five columns and hands out
' strongly typed IntroductionRow objects. The parameterless constructor runs InitClass, which
' creates every column in a fixed order and stores each one in its own field; the Friend column
' accessors return those fields. Every row is created through NewRow, which DataTable routes to
' NewRowFromBuilder, so the indexer, FindByPrimaryKey and the enumerator can cast rows back to
' IntroductionRow. Clone and CreateInstance let DataTable copy the schema, and InitVars then
' rebinds the column fields by name. The parameterless AddIntroductionRow writes by position, so
' it depends on the column order set in InitClass.
Namespace Schema
    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over this class's members instead of into them.
    ''' Implementing IEnumerable lets callers write For Each directly over the table.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> Public Class IntroductionTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' These column fields belong to each IntroductionTable instance. The getters return the
        ''' columns this instance's InitClass or InitVars set.
        ''' </summary>
        Private m_Introduction_idColumn As DataColumn
        Private m_Patient_idColumn As DataColumn
        ''' <summary>
        ''' Created_date is its own nullable column, separate from the required Create_date column
        ''' that InitClass adds later.
        ''' </summary>
        Private m_Created_dateColumn As DataColumn
        Private m_Institution_idColumn As DataColumn
        Private m_ZipcodeColumn As DataColumn
        Private m_Address1Column As DataColumn
        Private m_Address2Column As DataColumn
        Private m_DoctorColumn As DataColumn
        Private m_Name_title_kbnColumn As DataColumn
        Private m_DiseasenameColumn As DataColumn
        Private m_Introduction_goalColumn As DataColumn
        Private m_AnamnesisColumn As DataColumn
        Private m_ConditionColumn As DataColumn
        Private m_MeidcalColumn As DataColumn
        Private m_Drug_nowColumn As DataColumn
        Private m_RemarksColumn As DataColumn
        Private m_ServicesColumn As DataColumn
        Private m_ContentColumn As DataColumn
        Private m_Institution_nameColumn As DataColumn
        Private m_Base_idColumn As DataColumn
        Private m_Create_dateColumn As DataColumn
        Private m_Create_user_idColumn As DataColumn
        Private m_Update_dateColumn As DataColumn
        Private m_Update_user_idColumn As DataColumn
        Private m_Data_stateColumn As DataColumn


        ''' <summary>
        ''' CreateInstance calls this constructor, so every blank copy made by DataTable starts with
        ''' the full column set that InitClass builds.
        ''' </summary>
        Friend Sub New()
            MyBase.New("IntroductionTable")
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Only table-level settings are copied here, not columns or rows. InitClass is not called,
        ''' so every column field stays Nothing until columns are added and InitVars runs. The table
        ''' passed in must belong to a DataSet, because each comparison reads table.DataSet, and
        ''' that read throws NullReferenceException when there is none.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            ' CaseSensitive, Locale and Namespace are copied only when the source table overrides
            ' its DataSet's value. When the values match, this table keeps them unset, so once it
            ' is added to a DataSet it inherits that DataSet's value rather than having one
            ' pinned.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their culture names through ToString, not by object
            ' identity.
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            ' These three settings belong only to the table and have no DataSet-level counterpart,
            ' so they are copied unconditionally.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub


        ''' <summary>
        ''' The value equals Rows.Count, which still counts rows marked Deleted until AcceptChanges
        ''' runs. Browsable(False) hides the property from designers and property grids.
        ''' </summary>
        <Global.System.ComponentModel.Browsable(False)> Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' The index runs over Rows in their current order, and an index out of range makes Rows
        ''' throw IndexOutOfRangeException. The cast holds because NewRowFromBuilder makes every row
        ''' in this table an IntroductionRow.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As IntroductionRow
            Get
                Return CType(Me.Rows(index), IntroductionRow)
            End Get
        End Property

        ''' <summary>
        ''' This accessor and the others below it return Nothing if the table was built with the
        ''' DataTable overload and InitVars has not yet run.
        ''' </summary>
        Friend ReadOnly Property Introduction_idColumn() As DataColumn
            Get
                Return m_Introduction_idColumn
            End Get
        End Property

        Friend ReadOnly Property Patient_idColumn() As DataColumn
            Get
                Return m_Patient_idColumn
            End Get
        End Property

        Friend ReadOnly Property Created_dateColumn() As DataColumn
            Get
                Return m_Created_dateColumn
            End Get
        End Property

        Friend ReadOnly Property Institution_idColumn() As DataColumn
            Get
                Return m_Institution_idColumn
            End Get
        End Property

        Friend ReadOnly Property ZipcodeColumn() As DataColumn
            Get
                Return m_ZipcodeColumn
            End Get
        End Property

        Friend ReadOnly Property Address1Column() As DataColumn
            Get
                Return m_Address1Column
            End Get
        End Property

        Friend ReadOnly Property Address2Column() As DataColumn
            Get
                Return m_Address2Column
            End Get
        End Property

        Friend ReadOnly Property DoctorColumn() As DataColumn
            Get
                Return m_DoctorColumn
            End Get
        End Property

        Friend ReadOnly Property Name_title_kbnColumn() As DataColumn
            Get
                Return m_Name_title_kbnColumn
            End Get
        End Property

        Friend ReadOnly Property DiseasenameColumn() As DataColumn
            Get
                Return m_DiseasenameColumn
            End Get
        End Property

        Friend ReadOnly Property Introduction_goalColumn() As DataColumn
            Get
                Return m_Introduction_goalColumn
            End Get
        End Property

        Friend ReadOnly Property AnamnesisColumn() As DataColumn
            Get
                Return m_AnamnesisColumn
            End Get
        End Property

        Friend ReadOnly Property ConditionColumn() As DataColumn
            Get
                Return m_ConditionColumn
            End Get
        End Property

        Friend ReadOnly Property MeidcalColumn() As DataColumn
            Get
                Return m_MeidcalColumn
            End Get
        End Property

        Friend ReadOnly Property Drug_nowColumn() As DataColumn
            Get
                Return m_Drug_nowColumn
            End Get
        End Property

        Friend ReadOnly Property RemarksColumn() As DataColumn
            Get
                Return m_RemarksColumn
            End Get
        End Property

        Friend ReadOnly Property ServicesColumn() As DataColumn
            Get
                Return m_ServicesColumn
            End Get
        End Property

        Friend ReadOnly Property ContentColumn() As DataColumn
            Get
                Return m_ContentColumn
            End Get
        End Property

        Friend ReadOnly Property Institution_nameColumn() As DataColumn
            Get
                Return m_Institution_nameColumn
            End Get
        End Property

        Friend ReadOnly Property Base_idColumn() As DataColumn
            Get
                Return m_Base_idColumn
            End Get
        End Property

        Friend ReadOnly Property Create_dateColumn() As DataColumn
            Get
                Return m_Create_dateColumn
            End Get
        End Property

        Friend ReadOnly Property Create_user_idColumn() As DataColumn
            Get
                Return m_Create_user_idColumn
            End Get
        End Property

        Friend ReadOnly Property Update_dateColumn() As DataColumn
            Get
                Return m_Update_dateColumn
            End Get
        End Property

        Friend ReadOnly Property Update_user_idColumn() As DataColumn
            Get
                Return m_Update_user_idColumn
            End Get
        End Property

        Friend ReadOnly Property Data_stateColumn() As DataColumn
            Get
                Return m_Data_stateColumn
            End Get
        End Property


        ''' <summary>
        ''' Use this to attach a detached row that came from NewIntroductionRow. Rows.Add checks
        ''' AllowDBNull and any constraints at this point, and it throws ArgumentException if the
        ''' row already belongs to this table or another one.
        ''' </summary>
        Public Sub AddIntroductionRow(ByVal row As IntroductionRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Rows.Find needs the table's PrimaryKey to be set. InitClass sets none, so the caller
        ''' must set PrimaryKey to a single column, such as Introduction_idColumn, or Find throws
        ''' MissingPrimaryKeyException. The one-element array matches a one-column key. Find returns
        ''' Nothing when no row matches.
        ''' </summary>
        Public Function FindByPrimaryKey(ByVal introduction_id As Integer) As IntroductionRow
            Return CType(Me.Rows.Find(New Object() {introduction_id}), IntroductionRow)
        End Function

        ''' <summary>
        ''' The enumerator yields the DataRow objects in Rows, including rows marked Deleted. Adding
        ''' or removing rows during a For Each makes the enumerator throw InvalidOperationException.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' MyBase.Clone builds the copy through CreateInstance and copies the schema. InitVars then
        ''' re-points the column fields at the clone's columns by name.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            ' The cast holds because CreateInstance returns an IntroductionTable. InitVars is
            ' called on cln, so the original table's fields are left untouched.
            Dim cln As IntroductionTable = CType(MyBase.Clone, IntroductionTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' DataTable calls this when it needs a blank table of the same type, for example inside
        ''' Clone.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New IntroductionTable
        End Function

        ''' <summary>
        ''' Each column is looked up by name, and the collection returns Nothing for a name it
        ''' lacks. If a name here drifts from the one in InitClass, the matching field silently
        ''' stays Nothing. Call this whenever the columns came from somewhere other than InitClass.
        ''' </summary>
        Friend Sub InitVars()
            m_Introduction_idColumn = Me.Columns.Item("Introduction_id")
            m_Patient_idColumn = Me.Columns.Item("Patient_id")
            m_Created_dateColumn = Me.Columns.Item("Created_date")
            m_Institution_idColumn = Me.Columns.Item("Institution_id")
            m_ZipcodeColumn = Me.Columns.Item("Zipcode")
            m_Address1Column = Me.Columns.Item("Address1")
            m_Address2Column = Me.Columns.Item("Address2")
            m_DoctorColumn = Me.Columns.Item("Doctor")
            m_Name_title_kbnColumn = Me.Columns.Item("Name_title_kbn")
            m_DiseasenameColumn = Me.Columns.Item("Diseasename")
            m_Introduction_goalColumn = Me.Columns.Item("Introduction_goal")
            m_AnamnesisColumn = Me.Columns.Item("Anamnesis")
            m_ConditionColumn = Me.Columns.Item("Condition")
            m_MeidcalColumn = Me.Columns.Item("Meidcal")
            m_Drug_nowColumn = Me.Columns.Item("Drug_now")
            m_RemarksColumn = Me.Columns.Item("Remarks")
            m_ServicesColumn = Me.Columns.Item("Services")
            m_ContentColumn = Me.Columns.Item("Content")
            m_Institution_nameColumn = Me.Columns.Item("Institution_name")
            m_Base_idColumn = Me.Columns.Item("Base_id")
            m_Create_dateColumn = Me.Columns.Item("Create_date")
            m_Create_user_idColumn = Me.Columns.Item("Create_user_id")
            m_Update_dateColumn = Me.Columns.Item("Update_date")
            m_Update_user_idColumn = Me.Columns.Item("Update_user_id")
            m_Data_stateColumn = Me.Columns.Item("Data_state")
        End Sub

        Friend Sub InitClass()
            ' Adding the columns in this order gives them ordinals 0 to 24, with Introduction_id
            ' at 0, and AddIntroductionRow() depends on that position. An expression of Nothing
            ' makes each column a stored column rather than a computed one. MappingType.Element
            ' writes each value as a child element in XML.
            m_Introduction_idColumn = New DataColumn("Introduction_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Introduction_idColumn)
            ' Seven columns reject DBNull: Introduction_id, Base_id, Create_date, Create_user_id,
            ' Update_date, Update_user_id and Data_state. Adding a row that holds DBNull in any of
            ' them throws NoNullAllowedException. The other eighteen columns accept DBNull.
            m_Introduction_idColumn.AllowDBNull = False
            m_Introduction_idColumn.Caption = "Introduction_id"

            m_Patient_idColumn = New DataColumn("Patient_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Patient_idColumn)
            m_Patient_idColumn.AllowDBNull = True
            m_Patient_idColumn.Caption = "Patient_id"

            m_Created_dateColumn = New DataColumn("Created_date", GetType(Date), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Created_dateColumn)
            m_Created_dateColumn.AllowDBNull = True
            m_Created_dateColumn.Caption = "Created_date"

            m_Institution_idColumn = New DataColumn("Institution_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Institution_idColumn)
            m_Institution_idColumn.AllowDBNull = True
            m_Institution_idColumn.Caption = "Institution_id"

            m_ZipcodeColumn = New DataColumn("Zipcode", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_ZipcodeColumn)
            m_ZipcodeColumn.AllowDBNull = True
            m_ZipcodeColumn.Caption = "Zipcode"

            m_Address1Column = New DataColumn("Address1", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Address1Column)
            m_Address1Column.AllowDBNull = True
            m_Address1Column.Caption = "Address1"

            m_Address2Column = New DataColumn("Address2", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Address2Column)
            m_Address2Column.AllowDBNull = True
            m_Address2Column.Caption = "Address2"

            m_DoctorColumn = New DataColumn("Doctor", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_DoctorColumn)
            m_DoctorColumn.AllowDBNull = True
            m_DoctorColumn.Caption = "Doctor"

            ' The column's DataType is the NameTitle enum rather than a primitive type, so the
            ' row's typed accessor can expose the enum directly.
            m_Name_title_kbnColumn = New DataColumn("Name_title_kbn", GetType(FENDAZA.Common.Enums.NameTitle), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Name_title_kbnColumn)
            m_Name_title_kbnColumn.AllowDBNull = True
            m_Name_title_kbnColumn.Caption = "Name_title_kbn"

            m_DiseasenameColumn = New DataColumn("Diseasename", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_DiseasenameColumn)
            m_DiseasenameColumn.AllowDBNull = True
            m_DiseasenameColumn.Caption = "Diseasename"

            m_Introduction_goalColumn = New DataColumn("Introduction_goal", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Introduction_goalColumn)
            m_Introduction_goalColumn.AllowDBNull = True
            m_Introduction_goalColumn.Caption = "Introduction_goal"

            m_AnamnesisColumn = New DataColumn("Anamnesis", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_AnamnesisColumn)
            m_AnamnesisColumn.AllowDBNull = True
            m_AnamnesisColumn.Caption = "Anamnesis"

            m_ConditionColumn = New DataColumn("Condition", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_ConditionColumn)
            m_ConditionColumn.AllowDBNull = True
            m_ConditionColumn.Caption = "Condition"

            m_MeidcalColumn = New DataColumn("Meidcal", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_MeidcalColumn)
            m_MeidcalColumn.AllowDBNull = True
            m_MeidcalColumn.Caption = "Meidcal"

            m_Drug_nowColumn = New DataColumn("Drug_now", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Drug_nowColumn)
            m_Drug_nowColumn.AllowDBNull = True
            m_Drug_nowColumn.Caption = "Drug_now"

            m_RemarksColumn = New DataColumn("Remarks", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_RemarksColumn)
            m_RemarksColumn.AllowDBNull = True
            m_RemarksColumn.Caption = "Remarks"

            m_ServicesColumn = New DataColumn("Services", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_ServicesColumn)
            m_ServicesColumn.AllowDBNull = True
            m_ServicesColumn.Caption = "Services"

            m_ContentColumn = New DataColumn("Content", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_ContentColumn)
            m_ContentColumn.AllowDBNull = True
            m_ContentColumn.Caption = "Content"

            m_Institution_nameColumn = New DataColumn("Institution_name", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Institution_nameColumn)
            m_Institution_nameColumn.AllowDBNull = True
            m_Institution_nameColumn.Caption = "Institution_name"

            ' Base_id is required in this table, unlike the same-named column in
            ' JyukyuNoCityTable.
            m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Base_idColumn)
            m_Base_idColumn.AllowDBNull = False
            m_Base_idColumn.Caption = "Base_id"

            m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Create_dateColumn)
            m_Create_dateColumn.AllowDBNull = False
            m_Create_dateColumn.Caption = "Create_date"

            m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Create_user_idColumn)
            m_Create_user_idColumn.AllowDBNull = False
            m_Create_user_idColumn.Caption = "Create_user_id"

            m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Update_dateColumn)
            m_Update_dateColumn.AllowDBNull = False
            m_Update_dateColumn.Caption = "Update_date"

            m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Update_user_idColumn)
            m_Update_user_idColumn.AllowDBNull = False
            m_Update_user_idColumn.Caption = "Update_user_id"

            ' Data_state holds the DataState enum and is required.
            m_Data_stateColumn = New DataColumn("Data_state", GetType(FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(m_Data_stateColumn)
            m_Data_stateColumn.AllowDBNull = False
            m_Data_stateColumn.Caption = "Data_state"
        End Sub

        ''' <summary>
        ''' NewRow passes through NewRowFromBuilder and returns a detached row that carries the
        ''' columns' default values. The row is not part of Rows until AddIntroductionRow(row) is
        ''' called.
        ''' </summary>
        Public Function NewIntroductionRow() As IntroductionRow
            Return CType(Me.NewRow, IntroductionRow)
        End Function

        ''' <summary>
        ''' DataTable calls this for each row it creates, and this is the point that makes every row
        ''' in the table an IntroductionRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New IntroductionRow(builder)
        End Function

        ''' <summary>
        ''' DataTable uses this type when it builds typed row arrays, such as the results of Select.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(IntroductionRow)
        End Function

        ''' <summary>
        ''' This override and the three below only delegate to the base class, which raises the
        ''' matching public event. Dropping a MyBase call would stop that event from reaching its
        ''' handlers.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
        End Sub

        ''' <summary>
        ''' Rows.Remove acts like Delete followed by AcceptChanges, so the row leaves Rows at once
        ''' and becomes Detached. No Deleted row remains for an adapter to send.
        ''' </summary>
        Public Sub RemoveIntroductionRow(ByVal row As IntroductionRow)
            Me.Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' The one-element ItemArray sets only ordinal 0, which is Introduction_id, to 0. The other
        ''' columns keep the values NewRow gave them. Two calls produce two rows whose
        ''' Introduction_id is 0. If PrimaryKey has been set on that column, the second Rows.Add
        ''' throws ConstraintException.
        ''' </summary>
        Public Function AddIntroductionRow() As IntroductionRow
            Dim rowIntroductionRow As IntroductionRow = CType(Me.NewRow, IntroductionRow)
            rowIntroductionRow.ItemArray = New Object() {+0}
            Me.Rows.Add(rowIntroductionRow)
            Return rowIntroductionRow
        End Function


    End Class

End Namespace
