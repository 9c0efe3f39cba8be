Namespace Schema
''' <summary>
''' DebuggerStepThrough keeps the debugger from stepping into this class's members, including all
''' forty-four column accessors.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class DrugsTable
    Inherits DataTable

    ''' <summary>
    ''' There are forty-four cached column references in this block. InitClass assigns each one
    ''' while creating the column, and InitVars reassigns each one by name after a clone. Every pair
    ''' of an accessor and a Columns name string must stay in step: renaming one column means
    ''' changing its field, its accessor, its InitVars lookup and its InitClass construction
    ''' together.
    ''' </summary>
    Private m_Henkou_kbnColumn As DataColumn
    Private m_Master_kindColumn As DataColumn
    Private m_Drug_codeColumn As DataColumn
    Private m_Drug_name_ketaColumn As DataColumn
    Private m_Drug_nameColumn As DataColumn
    Private m_Drug_kananame_ketaColumn As DataColumn
    Private m_Drug_kananameColumn As DataColumn
    Private m_Kikaku_codeColumn As DataColumn
    Private m_Kikaku_name_ketaColumn As DataColumn
    Private m_Kikaku_nameColumn As DataColumn
    Private m_Amount_kindColumn As DataColumn
    Private m_AmountColumn As DataColumn
    Private m_Yobi1Column As DataColumn
    Private m_MayakudokuyakuColumn As DataColumn
    Private m_ShinkeihakaiColumn As DataColumn
    Private m_SeibutugakuColumn As DataColumn
    Private m_KouhatuColumn As DataColumn
    Private m_Yobi2Column As DataColumn
    Private m_Dental_drugsColumn As DataColumn
    Private m_Contrast_mediumColumn As DataColumn
    Private m_Injection_capacityColumn As DataColumn
    Private m_Syusai_discriminationColumn As DataColumn
    Private m_Syohin_nameColumn As DataColumn
    Private m_Old_amount_kindColumn As DataColumn
    Private m_Old_amountColumn As DataColumn
    Private m_Kanjihenkou_kbnColumn As DataColumn
    Private m_Kanahenkou_kbnColumn As DataColumn
    Private m_ZaikeiColumn As DataColumn
    Private m_Yobi3Column As DataColumn
    Private m_Henkou_dateColumn As DataColumn
    Private m_Haishi_dateColumn As DataColumn
    Private m_Yakkakizyun_codeColumn As DataColumn
    Private m_Order_noColumn As DataColumn
    Private m_Keika_dateColumn As DataColumn
    Private m_Base_nameColumn As DataColumn
    Private m_User_flgColumn As DataColumn
    Private m_Start_dateColumn As DataColumn
    Private m_End_dateColumn As DataColumn
    Private m_Hidden_flagColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' The base constructor sets TableName to "DrugsTable", then InitClass builds all forty-four
    ''' columns. Because InitClass uses Columns.Add, calling it again on the same instance throws on
    ''' the first duplicate name, Henkou_kbn.
    ''' </summary>
    Friend Sub New()
        MyBase.New("DrugsTable")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' Every accessor in this class returns its cached field as is. A field InitVars could not
    ''' resolve returns Nothing rather than raising an error.
    ''' </summary>
    Friend ReadOnly Property Henkou_kbnColumn() As DataColumn
        Get
            Return Me.m_Henkou_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Master_kindColumn() As DataColumn
        Get
            Return Me.m_Master_kindColumn
        End Get
    End Property

    Friend ReadOnly Property Drug_codeColumn() As DataColumn
        Get
            Return Me.m_Drug_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Drug_name_ketaColumn() As DataColumn
        Get
            Return Me.m_Drug_name_ketaColumn
        End Get
    End Property

    Friend ReadOnly Property Drug_nameColumn() As DataColumn
        Get
            Return Me.m_Drug_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Drug_kananame_ketaColumn() As DataColumn
        Get
            Return Me.m_Drug_kananame_ketaColumn
        End Get
    End Property

    Friend ReadOnly Property Drug_kananameColumn() As DataColumn
        Get
            Return Me.m_Drug_kananameColumn
        End Get
    End Property

    Friend ReadOnly Property Kikaku_codeColumn() As DataColumn
        Get
            Return Me.m_Kikaku_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Kikaku_name_ketaColumn() As DataColumn
        Get
            Return Me.m_Kikaku_name_ketaColumn
        End Get
    End Property

    Friend ReadOnly Property Kikaku_nameColumn() As DataColumn
        Get
            Return Me.m_Kikaku_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Amount_kindColumn() As DataColumn
        Get
            Return Me.m_Amount_kindColumn
        End Get
    End Property

    Friend ReadOnly Property AmountColumn() As DataColumn
        Get
            Return Me.m_AmountColumn
        End Get
    End Property

    Friend ReadOnly Property Yobi1Column() As DataColumn
        Get
            Return Me.m_Yobi1Column
        End Get
    End Property

    Friend ReadOnly Property MayakudokuyakuColumn() As DataColumn
        Get
            Return Me.m_MayakudokuyakuColumn
        End Get
    End Property

    Friend ReadOnly Property ShinkeihakaiColumn() As DataColumn
        Get
            Return Me.m_ShinkeihakaiColumn
        End Get
    End Property

    Friend ReadOnly Property SeibutugakuColumn() As DataColumn
        Get
            Return Me.m_SeibutugakuColumn
        End Get
    End Property

    Friend ReadOnly Property KouhatuColumn() As DataColumn
        Get
            Return Me.m_KouhatuColumn
        End Get
    End Property

    Friend ReadOnly Property Yobi2Column() As DataColumn
        Get
            Return Me.m_Yobi2Column
        End Get
    End Property

    Friend ReadOnly Property Dental_drugsColumn() As DataColumn
        Get
            Return Me.m_Dental_drugsColumn
        End Get
    End Property

    Friend ReadOnly Property Contrast_mediumColumn() As DataColumn
        Get
            Return Me.m_Contrast_mediumColumn
        End Get
    End Property

    Friend ReadOnly Property Injection_capacityColumn() As DataColumn
        Get
            Return Me.m_Injection_capacityColumn
        End Get
    End Property

    Friend ReadOnly Property Syusai_discriminationColumn() As DataColumn
        Get
            Return Me.m_Syusai_discriminationColumn
        End Get
    End Property

    Friend ReadOnly Property Syohin_nameColumn() As DataColumn
        Get
            Return Me.m_Syohin_nameColumn
        End Get
    End Property

    Friend ReadOnly Property Old_amount_kindColumn() As DataColumn
        Get
            Return Me.m_Old_amount_kindColumn
        End Get
    End Property

    Friend ReadOnly Property Old_amountColumn() As DataColumn
        Get
            Return Me.m_Old_amountColumn
        End Get
    End Property

    Friend ReadOnly Property Kanjihenkou_kbnColumn() As DataColumn
        Get
            Return Me.m_Kanjihenkou_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property Kanahenkou_kbnColumn() As DataColumn
        Get
            Return Me.m_Kanahenkou_kbnColumn
        End Get
    End Property

    Friend ReadOnly Property ZaikeiColumn() As DataColumn
        Get
            Return Me.m_ZaikeiColumn
        End Get
    End Property

    Friend ReadOnly Property Yobi3Column() As DataColumn
        Get
            Return Me.m_Yobi3Column
        End Get
    End Property

    Friend ReadOnly Property Henkou_dateColumn() As DataColumn
        Get
            Return Me.m_Henkou_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Haishi_dateColumn() As DataColumn
        Get
            Return Me.m_Haishi_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Yakkakizyun_codeColumn() As DataColumn
        Get
            Return Me.m_Yakkakizyun_codeColumn
        End Get
    End Property

    Friend ReadOnly Property Order_noColumn() As DataColumn
        Get
            Return Me.m_Order_noColumn
        End Get
    End Property

    Friend ReadOnly Property Keika_dateColumn() As DataColumn
        Get
            Return Me.m_Keika_dateColumn
        End Get
    End Property

    Friend ReadOnly Property Base_nameColumn() As DataColumn
        Get
            Return Me.m_Base_nameColumn
        End Get
    End Property

    Friend ReadOnly Property User_flgColumn() As DataColumn
        Get
            Return Me.m_User_flgColumn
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
    ''' Rows.Add attaches the row and raises its row-changed events. A row already belonging to a
    ''' table is rejected with an exception, so each DrugsRow is added at most once.
    ''' </summary>
    Public Sub AddDrugsRow(ByVal row As DrugsRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' MyBase.Clone creates the empty copy through CreateInstance and copies the schema without
    ''' rows. InitVars is required afterwards; without it the copy's forty-four fields would not
    ''' refer to the DataColumn objects in the copy's own Columns collection.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As DrugsTable = CType(MyBase.Clone, DrugsTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' This is the factory the base class calls for Clone and similar copies. It runs the Friend
    ''' constructor, so the new instance starts with the full column set.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New DrugsTable()
    End Function

    ''' <summary>
    ''' Each lookup uses the DataColumnCollection string indexer, which returns Nothing for an
    ''' unknown name. A column dropped or renamed in a copied schema therefore leaves only that
    ''' field Nothing, and the rest still resolve. The names here must match the InitClass names
    ''' exactly, up to the indexer's case-insensitive fallback.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Henkou_kbnColumn = Me.Columns("Henkou_kbn")
        Me.m_Master_kindColumn = Me.Columns("Master_kind")
        Me.m_Drug_codeColumn = Me.Columns("Drug_code")
        Me.m_Drug_name_ketaColumn = Me.Columns("Drug_name_keta")
        Me.m_Drug_nameColumn = Me.Columns("Drug_name")
        Me.m_Drug_kananame_ketaColumn = Me.Columns("Drug_kananame_keta")
        Me.m_Drug_kananameColumn = Me.Columns("Drug_kananame")
        Me.m_Kikaku_codeColumn = Me.Columns("Kikaku_code")
        Me.m_Kikaku_name_ketaColumn = Me.Columns("Kikaku_name_keta")
        Me.m_Kikaku_nameColumn = Me.Columns("Kikaku_name")
        Me.m_Amount_kindColumn = Me.Columns("Amount_kind")
        Me.m_AmountColumn = Me.Columns("Amount")
        Me.m_Yobi1Column = Me.Columns("Yobi1")
        Me.m_MayakudokuyakuColumn = Me.Columns("Mayakudokuyaku")
        Me.m_ShinkeihakaiColumn = Me.Columns("Shinkeihakai")
        Me.m_SeibutugakuColumn = Me.Columns("Seibutugaku")
        Me.m_KouhatuColumn = Me.Columns("Kouhatu")
        Me.m_Yobi2Column = Me.Columns("Yobi2")
        Me.m_Dental_drugsColumn = Me.Columns("Dental_drugs")
        Me.m_Contrast_mediumColumn = Me.Columns("Contrast_medium")
        Me.m_Injection_capacityColumn = Me.Columns("Injection_capacity")
        Me.m_Syusai_discriminationColumn = Me.Columns("Syusai_discrimination")
        Me.m_Syohin_nameColumn = Me.Columns("Syohin_name")
        Me.m_Old_amount_kindColumn = Me.Columns("Old_amount_kind")
        Me.m_Old_amountColumn = Me.Columns("Old_amount")
        Me.m_Kanjihenkou_kbnColumn = Me.Columns("Kanjihenkou_kbn")
        Me.m_Kanahenkou_kbnColumn = Me.Columns("Kanahenkou_kbn")
        Me.m_ZaikeiColumn = Me.Columns("Zaikei")
        Me.m_Yobi3Column = Me.Columns("Yobi3")
        Me.m_Henkou_dateColumn = Me.Columns("Henkou_date")
        Me.m_Haishi_dateColumn = Me.Columns("Haishi_date")
        Me.m_Yakkakizyun_codeColumn = Me.Columns("Yakkakizyun_code")
        Me.m_Order_noColumn = Me.Columns("Order_no")
        Me.m_Keika_dateColumn = Me.Columns("Keika_date")
        Me.m_Base_nameColumn = Me.Columns("Base_name")
        Me.m_User_flgColumn = Me.Columns("User_flg")
        Me.m_Start_dateColumn = Me.Columns("Start_date")
        Me.m_End_dateColumn = Me.Columns("End_date")
        Me.m_Hidden_flagColumn = Me.Columns("Hidden_flag")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Columns are added in declaration order, so ordinals follow it: Henkou_kbn is 0, Drug_code is
    ''' 2, Amount is 11, Start_date is 36 and Data_state is 43. Every expression is Nothing, so no
    ''' column is computed from another. No primary key, unique constraint or AllowDBNull change is
    ''' made, so the table accepts DBNull anywhere and repeated Drug_code values.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Henkou_kbnColumn = New DataColumn("Henkou_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Henkou_kbnColumn)
        Me.m_Master_kindColumn = New DataColumn("Master_kind", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Master_kindColumn)
        Me.m_Drug_codeColumn = New DataColumn("Drug_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Drug_codeColumn)
        ' Drug_name_keta is an Integer column, while Drug_name beside it is a String column.
        Me.m_Drug_name_ketaColumn = New DataColumn("Drug_name_keta", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Drug_name_ketaColumn)
        Me.m_Drug_nameColumn = New DataColumn("Drug_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Drug_nameColumn)
        Me.m_Drug_kananame_ketaColumn = New DataColumn("Drug_kananame_keta", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Drug_kananame_ketaColumn)
        Me.m_Drug_kananameColumn = New DataColumn("Drug_kananame", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Drug_kananameColumn)
        ' Kikaku_code is stored as Integer, but Kikaku_name_keta, added next, is a String column.
        ' Unlike the Drug_name_keta and Drug_kananame_keta pair, the two kikaku columns differ in
        ' type from their drug counterparts.
        Me.m_Kikaku_codeColumn = New DataColumn("Kikaku_code", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Kikaku_codeColumn)
        Me.m_Kikaku_name_ketaColumn = New DataColumn("Kikaku_name_keta", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Kikaku_name_ketaColumn)
        Me.m_Kikaku_nameColumn = New DataColumn("Kikaku_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Kikaku_nameColumn)
        Me.m_Amount_kindColumn = New DataColumn("Amount_kind", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Amount_kindColumn)
        ' Amount and Old_amount are Decimal columns, so fractional quantities keep their exact
        ' decimal digits and can be compared exactly, for example 0.1 + 0.2 = 0.3.
        Me.m_AmountColumn = New DataColumn("Amount", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_AmountColumn)
        ' Yobi1 is Integer, while Yobi2 and Yobi3 are String, so the three yobi columns do not
        ' take the same kind of value.
        Me.m_Yobi1Column = New DataColumn("Yobi1", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Yobi1Column)
        Me.m_MayakudokuyakuColumn = New DataColumn("Mayakudokuyaku", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_MayakudokuyakuColumn)
        Me.m_ShinkeihakaiColumn = New DataColumn("Shinkeihakai", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_ShinkeihakaiColumn)
        Me.m_SeibutugakuColumn = New DataColumn("Seibutugaku", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_SeibutugakuColumn)
        Me.m_KouhatuColumn = New DataColumn("Kouhatu", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_KouhatuColumn)
        Me.m_Yobi2Column = New DataColumn("Yobi2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Yobi2Column)
        Me.m_Dental_drugsColumn = New DataColumn("Dental_drugs", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Dental_drugsColumn)
        Me.m_Contrast_mediumColumn = New DataColumn("Contrast_medium", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Contrast_mediumColumn)
        ' Injection_capacity holds only whole-number Integer values.
        Me.m_Injection_capacityColumn = New DataColumn("Injection_capacity", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Injection_capacityColumn)
        Me.m_Syusai_discriminationColumn = New DataColumn("Syusai_discrimination", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Syusai_discriminationColumn)
        ' Syohin_name is declared Integer, so this column stores numbers, not text.
        Me.m_Syohin_nameColumn = New DataColumn("Syohin_name", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Syohin_nameColumn)
        Me.m_Old_amount_kindColumn = New DataColumn("Old_amount_kind", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Old_amount_kindColumn)
        Me.m_Old_amountColumn = New DataColumn("Old_amount", GetType(Decimal), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Old_amountColumn)
        Me.m_Kanjihenkou_kbnColumn = New DataColumn("Kanjihenkou_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Kanjihenkou_kbnColumn)
        Me.m_Kanahenkou_kbnColumn = New DataColumn("Kanahenkou_kbn", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Kanahenkou_kbnColumn)
        Me.m_ZaikeiColumn = New DataColumn("Zaikei", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_ZaikeiColumn)
        Me.m_Yobi3Column = New DataColumn("Yobi3", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Yobi3Column)
        ' Henkou_date, Haishi_date and Keika_date are String columns, so the table does no date
        ' parsing or validation for them. Sorting or comparing them in Select or a DataView is
        ' text ordering: "10" sorts before "9", so the order is chronological only if every value
        ' has the same fixed-width layout.
        Me.m_Henkou_dateColumn = New DataColumn("Henkou_date", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Henkou_dateColumn)
        Me.m_Haishi_dateColumn = New DataColumn("Haishi_date", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Haishi_dateColumn)
        Me.m_Yakkakizyun_codeColumn = New DataColumn("Yakkakizyun_code", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Yakkakizyun_codeColumn)
        ' Order_no is Integer, so a sort on it is numeric: 9 comes before 10, unlike the text
        ' columns above.
        Me.m_Order_noColumn = New DataColumn("Order_no", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Order_noColumn)
        Me.m_Keika_dateColumn = New DataColumn("Keika_date", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Keika_dateColumn)
        Me.m_Base_nameColumn = New DataColumn("Base_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Base_nameColumn)
        ' User_flg is an Integer column, while Hidden_flag further down is Boolean.
        Me.m_User_flgColumn = New DataColumn("User_flg", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_User_flgColumn)
        ' Start_date and End_date are true Date columns. No constraint here checks that Start_date
        ' precedes End_date.
        Me.m_Start_dateColumn = New DataColumn("Start_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Start_dateColumn)
        Me.m_End_dateColumn = New DataColumn("End_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_End_dateColumn)
        ' Because DBNull is allowed, Hidden_flag has three possible states (True, False and
        ' DBNull), and readers must handle the DBNull case before treating the value as Boolean.
        Me.m_Hidden_flagColumn = New DataColumn("Hidden_flag", GetType(Boolean), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Hidden_flagColumn)
        Me.m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_dateColumn)
        Me.m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Create_user_idColumn)
        Me.m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_dateColumn)
        Me.m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Update_user_idColumn)
        ' Data_state here is typed with the DataState enum, matching Drugallergy_smstTable.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow goes through NewRowFromBuilder below, so the CType to DrugsRow always succeeds. The
    ''' row has this table's schema but stays detached until passed to AddDrugsRow.
    ''' </summary>
    Public Function NewDrugsRow() As DrugsRow
        Return CType(Me.NewRow, DrugsRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New DrugsRow(builder)
    End Function

    ''' <summary>
    ''' The base class uses this type to build row arrays, so results of Select can be cast to
    ''' DrugsRow().
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(DrugsRow)
    End Function
End Class
End Namespace
