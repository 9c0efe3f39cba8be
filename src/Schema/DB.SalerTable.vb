' Defines a typed DataTable with nineteen columns: an integer key, a required name, optional text
' fields, an integer ordering column, an optional expiry date and audit columns. InitClass creates
' the columns with their types and nullability when the parameterless constructor runs. The
' DataTable-copying constructor copies only table-level settings, so its fields wait for InitVars.
' Clone pairs CreateInstance with InitVars so the clone's fields reach its own columns. Typed
' SalerRow objects come from NewRowFromBuilder and are reached by position, by Saler_id through
' FindByPrimaryKey, or by enumeration.
Option Strict Off
Option Explicit On

Imports System.Data
Imports FENDAZA.Common
Namespace Schema
    '''<summary>
    '''販売店マスタ
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class SalerTable
        Inherits DataTable
        Implements IEnumerable


        ''' <summary>
        ''' Each field refers to a column created in InitClass or found again by name in InitVars.
        ''' The Friend properties expose them within the assembly so row code need not look columns
        ''' up by string.
        ''' </summary>
        Private m_Saler_idColumn As DataColumn '販売店ID
        Private m_Saler_nameColumn As DataColumn '販売店名
        Private m_ZipcodeColumn As DataColumn '郵便番号
        Private m_Address1Column As DataColumn '住所1
        Private m_Address2Column As DataColumn '住所2
        Private m_PhoneColumn As DataColumn '電話番号
        Private m_FaxColumn As DataColumn 'FAX
        Private m_Charge_sectionColumn As DataColumn '担当者部署
        Private m_Charge_nameColumn As DataColumn '担当者名
        Private m_Email_addressColumn As DataColumn 'メールアドレス
        Private m_RemarkColumn As DataColumn 'Remark
        Private m_SeqColumn As DataColumn '並び順
        Private m_Expire_dateColumn As DataColumn '失効日
        Private m_Base_idColumn As DataColumn '施設コード
        Private m_Create_dateColumn As DataColumn '作成日
        Private m_Create_user_idColumn As DataColumn '作成者ID
        Private m_Update_dateColumn As DataColumn '更新日
        Private m_Update_user_idColumn As DataColumn '更新者ID
        Private m_Data_stateColumn As DataColumn 'データステータス

#Region "Constructor"
        ''' <summary>
        ''' Creates all nineteen columns before returning, so rows can be made immediately.
        ''' </summary>
        Friend Sub New()
            MyBase.New("SalerTable")
            InitClass()
        End Sub

        ''' <summary>
        ''' Throws if table has no DataSet, since CaseSensitive, Locale and Namespace are each
        ''' checked against the DataSet's own values. Each of these is copied only when it differs
        ''' from the DataSet's. The last three settings are copied as they are. No columns are
        ''' created, so the column fields stay Nothing until InitVars is called after columns exist.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are matched by name string. For example, "ja-JP" against "ja-JP" copies
            ' nothing, while "ja-JP" against "en-US" copies the table's locale.
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

#End Region  'Constructor

        ''' <summary>
        ''' Kept out of designer property grids. It reports Rows.Count, so rows marked deleted but
        ''' not yet accepted are still counted.
        ''' </summary>
        <System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Returns the row at a zero-based position, cast to SalerRow. An out-of-range index throws
        ''' from the Rows collection.
        ''' </summary>
        Public Default ReadOnly Property Item(ByVal index As Integer) As SalerRow
            Get
                Return CType(Me.Rows(index), SalerRow)
            End Get
        End Property

#Region "Properties"

        ''' <summary>
        ''' These Friend accessors return whatever the matching field holds, so after the copying
        ''' constructor alone they return Nothing.
        ''' </summary>
        Friend ReadOnly Property Saler_idColumn() As DataColumn
            Get
                Return m_Saler_idColumn
            End Get
        End Property

        Friend ReadOnly Property Saler_nameColumn() As DataColumn
            Get
                Return m_Saler_nameColumn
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

        Friend ReadOnly Property PhoneColumn() As DataColumn
            Get
                Return m_PhoneColumn
            End Get
        End Property

        Friend ReadOnly Property FaxColumn() As DataColumn
            Get
                Return m_FaxColumn
            End Get
        End Property

        Friend ReadOnly Property Charge_sectionColumn() As DataColumn
            Get
                Return m_Charge_sectionColumn
            End Get
        End Property

        Friend ReadOnly Property Charge_nameColumn() As DataColumn
            Get
                Return m_Charge_nameColumn
            End Get
        End Property

        Friend ReadOnly Property Email_addressColumn() As DataColumn
            Get
                Return m_Email_addressColumn
            End Get
        End Property

        Friend ReadOnly Property RemarkColumn() As DataColumn
            Get
                Return m_RemarkColumn
            End Get
        End Property

        Friend ReadOnly Property SeqColumn() As DataColumn
            Get
                Return m_SeqColumn
            End Get
        End Property

        Friend ReadOnly Property Expire_dateColumn() As DataColumn
            Get
                Return m_Expire_dateColumn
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

#End Region  'Properties


#Region "Public Methods"

        ''' <summary>
        ''' Attaches a row made by this table. Rows.Add throws for a row that already belongs to a
        ''' table and enforces the AllowDBNull settings from InitClass.
        ''' </summary>
        Public Sub AddSalerRow(ByVal row As SalerRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Rows.Find compares saler_id with the table's PrimaryKey columns and returns Nothing when
        ''' no row matches. The one-element key array means the lookup expects a single-column key.
        ''' </summary>
        Public Function FindByPrimaryKey(ByVal saler_id As Integer) As SalerRow

            Return CType(Me.Rows.Find(New Object() {saler_id}), SalerRow)

        End Function

        ''' <summary>
        ''' Yields the DataRow objects of Rows. For Each over the table gives Object items, which
        ''' callers cast to SalerRow.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator()
        End Function

#End Region  'Public Methods


#Region "Protected Methods"

        ''' <summary>
        ''' MyBase.Clone creates the copy through CreateInstance and copies the schema without rows.
        ''' InitVars then points the copy's fields at its own columns by name, which the Friend
        ''' column properties depend on.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As SalerTable = CType(MyBase.Clone(), SalerTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Supplies the derived type to the base cloning logic. Returning a plain DataTable here
        ''' would make the CType in Clone fail.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New SalerTable()
        End Function

        ''' <summary>
        ''' Rebinds every field by column name. The DataColumnCollection indexer returns Nothing for
        ''' an unknown name, so a renamed column in InitClass must be renamed here as well.
        ''' </summary>
        Friend Sub InitVars()
            m_Saler_idColumn = MyBase.Columns("Saler_id")
            m_Saler_nameColumn = MyBase.Columns("Saler_name")
            m_ZipcodeColumn = MyBase.Columns("Zipcode")
            m_Address1Column = MyBase.Columns("Address1")
            m_Address2Column = MyBase.Columns("Address2")
            m_PhoneColumn = MyBase.Columns("Phone")
            m_FaxColumn = MyBase.Columns("Fax")
            m_Charge_sectionColumn = MyBase.Columns("Charge_section")
            m_Charge_nameColumn = MyBase.Columns("Charge_name")
            m_Email_addressColumn = MyBase.Columns("Email_address")
            m_RemarkColumn = MyBase.Columns("Remark")
            m_SeqColumn = MyBase.Columns("Seq")
            m_Expire_dateColumn = MyBase.Columns("Expire_date")
            m_Base_idColumn = MyBase.Columns("Base_id")
            m_Create_dateColumn = MyBase.Columns("Create_date")
            m_Create_user_idColumn = MyBase.Columns("Create_user_id")
            m_Update_dateColumn = MyBase.Columns("Update_date")
            m_Update_user_idColumn = MyBase.Columns("Update_user_id")
            m_Data_stateColumn = MyBase.Columns("Data_state")
        End Sub

        ''' <summary>
        ''' The order of Columns.Add fixes the ItemArray positions: Saler_id is 0, Seq is 11,
        ''' Expire_date is 12 and Data_state is 18. Saler_id, Saler_name, Seq, the four audit
        ''' columns and Data_state reject DBNull, and the other eleven columns accept it.
        ''' </summary>
        Friend Sub InitClass()
            ' An integer column that does not accept DBNull. It is the value FindByPrimaryKey
            ' searches on.
            m_Saler_idColumn = New DataColumn("Saler_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Saler_idColumn)
            m_Saler_idColumn.AllowDBNull = False
            m_Saler_idColumn.Caption = "Saler_id"

            m_Saler_nameColumn = New DataColumn("Saler_name", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Saler_nameColumn)
            m_Saler_nameColumn.AllowDBNull = False
            m_Saler_nameColumn.Caption = "Saler_name"

            m_ZipcodeColumn = New DataColumn("Zipcode", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_ZipcodeColumn)
            m_ZipcodeColumn.AllowDBNull = True
            m_ZipcodeColumn.Caption = "Zipcode"

            m_Address1Column = New DataColumn("Address1", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Address1Column)
            m_Address1Column.AllowDBNull = True
            m_Address1Column.Caption = "Address1"

            m_Address2Column = New DataColumn("Address2", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Address2Column)
            m_Address2Column.AllowDBNull = True
            m_Address2Column.Caption = "Address2"

            m_PhoneColumn = New DataColumn("Phone", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_PhoneColumn)
            m_PhoneColumn.AllowDBNull = True
            m_PhoneColumn.Caption = "Phone"

            m_FaxColumn = New DataColumn("Fax", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_FaxColumn)
            m_FaxColumn.AllowDBNull = True
            m_FaxColumn.Caption = "Fax"

            m_Charge_sectionColumn = New DataColumn("Charge_section", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Charge_sectionColumn)
            m_Charge_sectionColumn.AllowDBNull = True
            m_Charge_sectionColumn.Caption = "Charge_section"

            m_Charge_nameColumn = New DataColumn("Charge_name", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Charge_nameColumn)
            m_Charge_nameColumn.AllowDBNull = True
            m_Charge_nameColumn.Caption = "Charge_name"

            m_Email_addressColumn = New DataColumn("Email_address", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Email_addressColumn)
            m_Email_addressColumn.AllowDBNull = True
            m_Email_addressColumn.Caption = "Email_address"

            m_RemarkColumn = New DataColumn("Remark", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_RemarkColumn)
            m_RemarkColumn.AllowDBNull = True
            m_RemarkColumn.Caption = "Remark"

            ' An integer that does not accept DBNull, so every row needs an ordering value before
            ' Rows.Add accepts it.
            m_SeqColumn = New DataColumn("Seq", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_SeqColumn)
            m_SeqColumn.AllowDBNull = False
            m_SeqColumn.Caption = "Seq"

            ' A date column that accepts DBNull, so a row without an expiry holds DBNull rather
            ' than a date.
            m_Expire_dateColumn = New DataColumn("Expire_date", GetType(Date), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Expire_dateColumn)
            m_Expire_dateColumn.AllowDBNull = True
            m_Expire_dateColumn.Caption = "Expire_date"

            ' An integer that accepts DBNull here, while most of the neighbouring audit columns
            ' below do not.
            m_Base_idColumn = New DataColumn("Base_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Base_idColumn)
            m_Base_idColumn.AllowDBNull = True
            m_Base_idColumn.Caption = "Base_id"

            m_Create_dateColumn = New DataColumn("Create_date", GetType(Date), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Create_dateColumn)
            m_Create_dateColumn.AllowDBNull = False
            m_Create_dateColumn.Caption = "Create_date"

            m_Create_user_idColumn = New DataColumn("Create_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Create_user_idColumn)
            m_Create_user_idColumn.AllowDBNull = False
            m_Create_user_idColumn.Caption = "Create_user_id"

            m_Update_dateColumn = New DataColumn("Update_date", GetType(Date), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Update_dateColumn)
            m_Update_dateColumn.AllowDBNull = False
            m_Update_dateColumn.Caption = "Update_date"

            m_Update_user_idColumn = New DataColumn("Update_user_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Update_user_idColumn)
            m_Update_user_idColumn.AllowDBNull = False
            m_Update_user_idColumn.Caption = "Update_user_id"

            ' Typed as the DataState enum, so stored values are that enum rather than raw
            ' integers.
            m_Data_stateColumn = New DataColumn("Data_state", GetType(Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(m_Data_stateColumn)
            m_Data_stateColumn.AllowDBNull = False
            m_Data_stateColumn.Caption = "Data_state"
        End Sub

#End Region  'Protected Methods

        ''' <summary>
        ''' NewRow builds the row through NewRowFromBuilder, so this cast holds. The result is
        ''' detached until passed to AddSalerRow.
        ''' </summary>
        Public Function NewSalerRow() As SalerRow
            Return CType(Me.NewRow(), SalerRow)
        End Function

        ''' <summary>
        ''' Every row this table creates passes through here, which is why rows read back from Rows
        ''' can be cast to SalerRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New SalerRow(builder)
        End Function

        ''' <summary>
        ''' Reports SalerRow to the base class as the row type of this table.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(SalerRow)
        End Function

        ''' <summary>
        ''' Only calls the base, which raises the RowChanged event. The three overrides that follow
        ''' likewise only forward their events.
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
        ''' Rows.Remove detaches the row at once rather than marking it deleted, so it no longer
        ''' appears in Rows or Count.
        ''' </summary>
        Public Sub RemoveSalerRow(ByVal row As SalerRow)
            Me.Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' The one-element ItemArray writes only position 0, so Saler_id becomes 0 and the other
        ''' eighteen columns keep the values NewRow gave them before Rows.Add runs.
        ''' </summary>
        Public Function AddSalerRow() As SalerRow
            Dim rowSalerRow As SalerRow = CType(Me.NewRow(), SalerRow)
            rowSalerRow.ItemArray = New Object() {0}
            Me.Rows.Add(rowSalerRow)
            Return rowSalerRow
        End Function

    End Class


End Namespace
