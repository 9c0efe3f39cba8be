' Three typed wrappers over ADO.NET DataRow, one per table, all built the same way. Each
' constructor casts the row's owning table to its typed table class and keeps it. Every property,
' IsNull function and SetNull sub then reaches its cell through one of that table's column objects
' and the DataRow indexer. Getters cast the stored object straight to the declared type, so a cell
' holding DBNull makes the getter throw; callers test the matching IsXxxColumnNull function first
' and use SetXxxColumnNull to clear a cell. Every write goes through the standard indexer, so the
' table's column events and row-state tracking apply to each of them.
Option Explicit On

Imports FENDAZA.Common
Namespace Schema

    ''' <summary>
    ''' Typed row for the Botox_karte_v6 table. DebuggerStepThrough makes the debugger step over
    ''' every member rather than into it. Instances need a DataRowBuilder, which only a DataTable
    ''' supplies while it creates a new row, so code obtains rows from the owning table and never
    ''' calls New directly.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Botox_karte_v6Row
        Inherits DataRow

#Region "プロパティ"
        '//****************************************************************************
        '//  Property()  : 
        '// 
        '//  機能        : テーブルのフィールドにアクセスするためのメソッド
        '//  返り値      : テーブルのフィールドにアセンブラされた値
        '//****************************************************************************
        Private m_Botox_karte_v6Table As Botox_karte_v6Table

        ''' <summary>
        ''' Friend scope keeps code in other assemblies from calling this constructor. Together with
        ''' the builder parameter, this leaves row creation to the owning table's own row-building
        ''' path.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' Casting Me.Table once lets every accessor below reach the typed column properties
            ' directly, with no lookup by column name. If the builder comes from a table of
            ' another type, this cast throws InvalidCastException, so construction fails at once
            ' instead of on the first property access.
            Me.m_Botox_karte_v6Table = CType(Me.Table, Botox_karte_v6Table)
        End Sub

        ''' <summary>
        ''' Every accessor indexes by DataColumn object rather than by name, so renaming a column's
        ''' ColumnName does not break these properties. The getter reads the row's default version,
        ''' which is the current value for a row that is not being edited.
        ''' </summary>
        Public Property Patient_no() As Integer
            Get
                ' A cell holding 42 comes back as 42. A cell holding DBNull raises
                ' InvalidCastException rather than returning 0, so rows whose patient number may
                ' be missing need IsPatient_noColumnNull checked first.
                Return CType(Me(Me.m_Botox_karte_v6Table.Patient_noColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                ' The setter only stores the value. Any uniqueness, key or null rule on this
                ' column is enforced by the table's own constraints when they are defined, not by
                ' this class.
                Me(Me.m_Botox_karte_v6Table.Patient_noColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Row_no and Page_no are plain Integer cells with no range check in this class. A negative
        ''' or zero value is stored as given.
        ''' </summary>
        Public Property Row_no() As Integer
            Get
                Return CType(Me(Me.m_Botox_karte_v6Table.Row_noColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Botox_karte_v6Table.Row_noColumn) = Value
            End Set
        End Property

        Public Property Page_no() As Integer
            Get
                Return CType(Me(Me.m_Botox_karte_v6Table.Page_noColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Botox_karte_v6Table.Page_noColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' The image number is split into two independent Integer columns. Setting Image_no_pnp
        ''' leaves Image_no_jpg untouched, and each column can be null on its own.
        ''' </summary>
        Public Property Image_no_pnp() As Integer
            Get
                Return CType(Me(Me.m_Botox_karte_v6Table.Image_no_pnpColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Botox_karte_v6Table.Image_no_pnpColumn) = Value
            End Set
        End Property

        Public Property Image_no_jpg() As Integer
            Get
                Return CType(Me(Me.m_Botox_karte_v6Table.Image_no_jpgColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Botox_karte_v6Table.Image_no_jpgColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' New_flg is typed Integer, not Boolean, so callers compare it with numbers. This property
        ''' accepts any Integer, not just 0 and 1.
        ''' </summary>
        Public Property New_flg() As Integer
            Get
                Return CType(Me(Me.m_Botox_karte_v6Table.New_flgColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Botox_karte_v6Table.New_flgColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Karte_type and Doc_type are stored as raw Integers. No enum cast is applied here, unlike
        ''' Data_state below.
        ''' </summary>
        Public Property Karte_type() As Integer
            Get
                Return CType(Me(Me.m_Botox_karte_v6Table.Karte_typeColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Botox_karte_v6Table.Karte_typeColumn) = Value
            End Set
        End Property

        Public Property Doc_type() As Integer
            Get
                Return CType(Me(Me.m_Botox_karte_v6Table.Doc_typeColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Botox_karte_v6Table.Doc_typeColumn) = Value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Botox_karte_v6Table.Base_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Botox_karte_v6Table.Base_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Reading a null Create_date throws rather than yielding Date.MinValue. Display or sort
        ''' code should guard with IsCreate_dateColumnNull.
        ''' </summary>
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Botox_karte_v6Table.Create_dateColumn), Date)
            End Get
            Set(ByVal Value As Date)
                Me(Me.m_Botox_karte_v6Table.Create_dateColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Create_user_id, Update_date and Update_user_id are ordinary settable cells. Nothing in
        ''' this class stamps them when other columns change, so callers that want audit values must
        ''' assign them explicitly.
        ''' </summary>
        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Botox_karte_v6Table.Create_user_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Botox_karte_v6Table.Create_user_idColumn) = Value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Botox_karte_v6Table.Update_dateColumn), Date)
            End Get
            Set(ByVal Value As Date)
                Me(Me.m_Botox_karte_v6Table.Update_dateColumn) = Value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Botox_karte_v6Table.Update_user_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Botox_karte_v6Table.Update_user_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' The getter casts the stored cell value to Enums.DataState, and the setter hands the enum
        ''' value to the indexer. The column's DataType decides how that value is held in the table.
        ''' </summary>
        Public Property Data_state() As Enums.DataState
            Get
                Return CType(Me(Me.m_Botox_karte_v6Table.Data_stateColumn), Enums.DataState)
            End Get
            Set(ByVal Value As Enums.DataState)
                Me(Me.m_Botox_karte_v6Table.Data_stateColumn) = Value
            End Set
        End Property
#End Region

#Region "IsNull"

        ''' <summary>
        ''' Each IsXxxColumnNull function is the guard for the getter of the same column. For
        ''' example, after SetPatient_noColumnNull this returns True and Patient_no throws; after
        ''' Patient_no = 5 it returns False and the getter yields 5.
        ''' </summary>
        Public Function IsPatient_noColumnNull() As Boolean
            Return Me.IsNull(Me.m_Botox_karte_v6Table.Patient_noColumn)
        End Function

        Public Function IsRow_noColumnNull() As Boolean
            Return Me.IsNull(Me.m_Botox_karte_v6Table.Row_noColumn)
        End Function

        Public Function IsPage_noColumnNull() As Boolean
            Return Me.IsNull(Me.m_Botox_karte_v6Table.Page_noColumn)
        End Function

        Public Function IsImage_no_pnpColumnNull() As Boolean
            Return Me.IsNull(Me.m_Botox_karte_v6Table.Image_no_pnpColumn)
        End Function

        Public Function IsImage_no_jpgColumnNull() As Boolean
            Return Me.IsNull(Me.m_Botox_karte_v6Table.Image_no_jpgColumn)
        End Function

        Public Function IsNew_flgColumnNull() As Boolean
            Return Me.IsNull(Me.m_Botox_karte_v6Table.New_flgColumn)
        End Function

        ''' <summary>
        ''' IsKarte_typeColumnNull and IsDoc_typeColumnNull let callers tell a missing type apart
        ''' from a stored 0. The getters cannot do this, because they throw on null instead of
        ''' returning a default.
        ''' </summary>
        Public Function IsKarte_typeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Botox_karte_v6Table.Karte_typeColumn)
        End Function

        Public Function IsDoc_typeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Botox_karte_v6Table.Doc_typeColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Botox_karte_v6Table.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Botox_karte_v6Table.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Botox_karte_v6Table.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Botox_karte_v6Table.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Botox_karte_v6Table.Update_user_idColumn)
        End Function

        ''' <summary>
        ''' Data_state is the one getter here that casts to an enum. Reading a null cell still fails
        ''' with InvalidCastException, so this guard belongs before any state comparison.
        ''' </summary>
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Botox_karte_v6Table.Data_stateColumn)
        End Function
#End Region

#Region "SetNull"

        ''' <summary>
        ''' Each SetXxxColumnNull writes Convert.DBNull, the same object as DBNull.Value, through
        ''' the indexer. That fires the same change events and row-state tracking as a normal
        ''' setter. If the column has AllowDBNull set to False, the write fails with
        ''' NoNullAllowedException.
        ''' </summary>
        Public Sub SetPatient_noColumnNull()
            Me(Me.m_Botox_karte_v6Table.Patient_noColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetRow_noColumnNull()
            Me(Me.m_Botox_karte_v6Table.Row_noColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPage_noColumnNull()
            Me(Me.m_Botox_karte_v6Table.Page_noColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetImage_no_pnpColumnNull()
            Me(Me.m_Botox_karte_v6Table.Image_no_pnpColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetImage_no_jpgColumnNull()
            Me(Me.m_Botox_karte_v6Table.Image_no_jpgColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetNew_flgColumnNull()
            Me(Me.m_Botox_karte_v6Table.New_flgColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetKarte_typeColumnNull()
            Me(Me.m_Botox_karte_v6Table.Karte_typeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetDoc_typeColumnNull()
            Me(Me.m_Botox_karte_v6Table.Doc_typeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_Botox_karte_v6Table.Base_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clearing a date cell this way is the only way this class offers to empty it. The Date
        ''' setter cannot take a null, because Date is a value type.
        ''' </summary>
        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Botox_karte_v6Table.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Botox_karte_v6Table.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Botox_karte_v6Table.Update_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Botox_karte_v6Table.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' The last SetNull of this row type. After it runs, IsData_stateColumnNull returns True
        ''' until Data_state is assigned again.
        ''' </summary>
        Public Sub SetData_stateColumnNull()
            Me(Me.m_Botox_karte_v6Table.Data_stateColumn) = System.Convert.DBNull
        End Sub
#End Region

    End Class

    ''' <summary>
    ''' Typed row for the Buimst_v6 table: nine columns, read and written exactly as in the class
    ''' above. Bui_name is the only String-typed column in this class.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Buimst_v6Row
        Inherits DataRow

#Region "プロパティ"
        '//****************************************************************************
        '//  Property()  : 
        '// 
        '//  機能        : テーブルのフィールドにアクセスするためのメソッド
        '//  返り値      : テーブルのフィールドにアセンブラされた値
        '//****************************************************************************
        Private m_Buimst_v6Table As Buimst_v6Table

        ''' <summary>
        ''' Friend constructor taking the builder the owning table passes in. As above, code outside
        ''' this assembly cannot call it.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' The cached Buimst_v6Table supplies the column objects for all nine properties. An
            ' InvalidCastException here means the row was built by a table of a different type.
            Me.m_Buimst_v6Table = CType(Me.Table, Buimst_v6Table)
        End Sub

        ''' <summary>
        ''' Bui_code and Bui_seq are separate Integer cells. This class does not combine them or
        ''' check their order; any composite key on the pair would come from the table definition.
        ''' </summary>
        Public Property Bui_code() As Integer
            Get
                Return CType(Me(Me.m_Buimst_v6Table.Bui_codeColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Buimst_v6Table.Bui_codeColumn) = Value
            End Set
        End Property

        Public Property Bui_seq() As Integer
            Get
                Return CType(Me(Me.m_Buimst_v6Table.Bui_seqColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Buimst_v6Table.Bui_seqColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' A null Bui_name does not come back as Nothing or an empty string. CType from DBNull to
        ''' String throws InvalidCastException, so check IsBui_nameColumnNull first.
        ''' </summary>
        Public Property Bui_name() As String
            Get
                Return CType(Me(Me.m_Buimst_v6Table.Bui_nameColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Buimst_v6Table.Bui_nameColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Base_id has the same name and type as in Botox_karte_v6Row but reads this table's own
        ''' column object. The two are linked only if code elsewhere keeps them equal.
        ''' </summary>
        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Buimst_v6Table.Base_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Buimst_v6Table.Base_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' The four audit columns mirror those of the other row types and are likewise never filled
        ''' automatically.
        ''' </summary>
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Buimst_v6Table.Create_dateColumn), Date)
            End Get
            Set(ByVal Value As Date)
                Me(Me.m_Buimst_v6Table.Create_dateColumn) = Value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Buimst_v6Table.Create_user_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Buimst_v6Table.Create_user_idColumn) = Value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Buimst_v6Table.Update_dateColumn), Date)
            End Get
            Set(ByVal Value As Date)
                Me(Me.m_Buimst_v6Table.Update_dateColumn) = Value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Buimst_v6Table.Update_user_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Buimst_v6Table.Update_user_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Enum-typed state column, read and written the same way as Data_state in
        ''' Botox_karte_v6Row.
        ''' </summary>
        Public Property Data_state() As Enums.DataState
            Get
                Return CType(Me(Me.m_Buimst_v6Table.Data_stateColumn), Enums.DataState)
            End Get
            Set(ByVal Value As Enums.DataState)
                Me(Me.m_Buimst_v6Table.Data_stateColumn) = Value
            End Set
        End Property
#End Region

#Region "IsNull"

        Public Function IsBui_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Buimst_v6Table.Bui_codeColumn)
        End Function

        Public Function IsBui_seqColumnNull() As Boolean
            Return Me.IsNull(Me.m_Buimst_v6Table.Bui_seqColumn)
        End Function

        ''' <summary>
        ''' An empty Bui_name ("") is a stored value, so this returns False for it. Only DBNull
        ''' counts as null.
        ''' </summary>
        Public Function IsBui_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Buimst_v6Table.Bui_nameColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Buimst_v6Table.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Buimst_v6Table.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Buimst_v6Table.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Buimst_v6Table.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Buimst_v6Table.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Buimst_v6Table.Data_stateColumn)
        End Function
#End Region

#Region "SetNull"

        ''' <summary>
        ''' Writing DBNull to Bui_code is subject to the column's AllowDBNull setting. If the column
        ''' is part of a primary key, a null is rejected.
        ''' </summary>
        Public Sub SetBui_codeColumnNull()
            Me(Me.m_Buimst_v6Table.Bui_codeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBui_seqColumnNull()
            Me(Me.m_Buimst_v6Table.Bui_seqColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' After this call, IsBui_nameColumnNull returns True and the Bui_name getter throws until
        ''' a string is assigned again.
        ''' </summary>
        Public Sub SetBui_nameColumnNull()
            Me(Me.m_Buimst_v6Table.Bui_nameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_Buimst_v6Table.Base_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Buimst_v6Table.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Buimst_v6Table.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Buimst_v6Table.Update_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Buimst_v6Table.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clears the state column; the next read of Data_state throws until a value is set.
        ''' </summary>
        Public Sub SetData_stateColumnNull()
            Me(Me.m_Buimst_v6Table.Data_stateColumn) = System.Convert.DBNull
        End Sub
#End Region

    End Class

    ''' <summary>
    ''' Typed row for the Calculate_limit_user table. Twenty-one columns follow the same
    ''' cast-on-read, indexer-on-write pattern as the other row types. Column types here are mixed:
    ''' codes, several Other slots and two date-like fields are Strings, not Integers or Dates.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Calculate_limit_userRow
        Inherits DataRow


#Region "プロパティ"
        '//****************************************************************************
        '//  Property()  : 
        '// 
        '//  機能        : テーブルのフィールドにアクセスするためのメソッド
        '//  返り値      : テーブルのフィールドにアセンブラされた値
        '//****************************************************************************
        Private m_Calculate_limit_userTable As Calculate_limit_userTable

        ''' <summary>
        ''' Friend constructor receiving the owning table's builder, as in the other two row types.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' Caches the typed table; its Xxx_Column properties are the only way the accessors
            ' below locate their cells.
            Me.m_Calculate_limit_userTable = CType(Me.Table, Calculate_limit_userTable)
        End Sub

        ''' <summary>
        ''' Integer identifier cell. This class neither generates nor checks it, so uniqueness
        ''' depends on the table's constraints.
        ''' </summary>
        Public Property Calculate_limit_user_id() As Integer
            Get
                Return CType(Me(Me.m_Calculate_limit_userTable.Calculate_limit_user_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Calculate_limit_userTable.Calculate_limit_user_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Henkou_kbn is held as text. Comparisons with it are string comparisons, with no numeric
        ''' conversion.
        ''' </summary>
        Public Property Henkou_kbn() As String
            Get
                Return CType(Me(Me.m_Calculate_limit_userTable.Henkou_kbnColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Calculate_limit_userTable.Henkou_kbnColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Master_code is a String while Calculate_code is an Integer. A code like "001" keeps its
        ''' leading zeros in Master_code but would not in Calculate_code.
        ''' </summary>
        Public Property Master_code() As String
            Get
                Return CType(Me(Me.m_Calculate_limit_userTable.Master_codeColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Calculate_limit_userTable.Master_codeColumn) = Value
            End Set
        End Property

        Public Property Master_name() As String
            Get
                Return CType(Me(Me.m_Calculate_limit_userTable.Master_nameColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Calculate_limit_userTable.Master_nameColumn) = Value
            End Set
        End Property

        Public Property Calculate_code() As Integer
            Get
                Return CType(Me(Me.m_Calculate_limit_userTable.Calculate_codeColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Calculate_limit_userTable.Calculate_codeColumn) = Value
            End Set
        End Property

        Public Property Calculate_name() As String
            Get
                Return CType(Me(Me.m_Calculate_limit_userTable.Calculate_nameColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Calculate_limit_userTable.Calculate_nameColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Calculate_limit is a plain Integer. For example, setting 3 stores 3 and reading returns
        ''' 3; a null cell throws on read. Nothing here enforces a minimum or maximum.
        ''' </summary>
        Public Property Calculate_limit() As Integer
            Get
                Return CType(Me(Me.m_Calculate_limit_userTable.Calculate_limitColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Calculate_limit_userTable.Calculate_limitColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Special_case is free text as far as this class goes. No values are checked on write.
        ''' </summary>
        Public Property Special_case() As String
            Get
                Return CType(Me(Me.m_Calculate_limit_userTable.Special_caseColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Calculate_limit_userTable.Special_caseColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' The Other slots differ in type: Other1 and Other2 are Integer, and Other3 through Other5
        ''' are String. Moving data between slots needs an explicit conversion.
        ''' </summary>
        Public Property Other1() As Integer
            Get
                Return CType(Me(Me.m_Calculate_limit_userTable.Other1Column), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Calculate_limit_userTable.Other1Column) = Value
            End Set
        End Property

        Public Property Other2() As Integer
            Get
                Return CType(Me(Me.m_Calculate_limit_userTable.Other2Column), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Calculate_limit_userTable.Other2Column) = Value
            End Set
        End Property

        Public Property Other3() As String
            Get
                Return CType(Me(Me.m_Calculate_limit_userTable.Other3Column), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Calculate_limit_userTable.Other3Column) = Value
            End Set
        End Property

        Public Property Other4() As String
            Get
                Return CType(Me(Me.m_Calculate_limit_userTable.Other4Column), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Calculate_limit_userTable.Other4Column) = Value
            End Set
        End Property

        Public Property Other5() As String
            Get
                Return CType(Me(Me.m_Calculate_limit_userTable.Other5Column), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Calculate_limit_userTable.Other5Column) = Value
            End Set
        End Property

        ''' <summary>
        ''' Henkou_date and Haishi_date are exposed as Strings, so no date parsing happens here.
        ''' Code that compares them with Start_date or End_date must convert them first.
        ''' </summary>
        Public Property Henkou_date() As String
            Get
                Return CType(Me(Me.m_Calculate_limit_userTable.Henkou_dateColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Calculate_limit_userTable.Henkou_dateColumn) = Value
            End Set
        End Property

        Public Property Haishi_date() As String
            Get
                Return CType(Me(Me.m_Calculate_limit_userTable.Haishi_dateColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.m_Calculate_limit_userTable.Haishi_dateColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Start_date and End_date are independent Date cells. Nothing in this class checks that
        ''' Start_date is on or before End_date.
        ''' </summary>
        Public Property Start_date() As Date
            Get
                Return CType(Me(Me.m_Calculate_limit_userTable.Start_dateColumn), Date)
            End Get
            Set(ByVal Value As Date)
                Me(Me.m_Calculate_limit_userTable.Start_dateColumn) = Value
            End Set
        End Property

        Public Property End_date() As Date
            Get
                Return CType(Me(Me.m_Calculate_limit_userTable.End_dateColumn), Date)
            End Get
            Set(ByVal Value As Date)
                Me(Me.m_Calculate_limit_userTable.End_dateColumn) = Value
            End Set
        End Property

        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Calculate_limit_userTable.Create_dateColumn), Date)
            End Get
            Set(ByVal Value As Date)
                Me(Me.m_Calculate_limit_userTable.Create_dateColumn) = Value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Calculate_limit_userTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Calculate_limit_userTable.Create_user_idColumn) = Value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Calculate_limit_userTable.Update_dateColumn), Date)
            End Get
            Set(ByVal Value As Date)
                Me(Me.m_Calculate_limit_userTable.Update_dateColumn) = Value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Calculate_limit_userTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.m_Calculate_limit_userTable.Update_user_idColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Same enum-cast state column as in the other row types.
        ''' </summary>
        Public Property Data_state() As Enums.DataState
            Get
                Return CType(Me(Me.m_Calculate_limit_userTable.Data_stateColumn), Enums.DataState)
            End Get
            Set(ByVal Value As Enums.DataState)
                Me(Me.m_Calculate_limit_userTable.Data_stateColumn) = Value
            End Set
        End Property
#End Region

#Region "IsNull"

        ''' <summary>
        ''' IsNull guard for the identifier. Code reading Calculate_limit_user_id from rows that may
        ''' be new and not yet filled should call it first.
        ''' </summary>
        Public Function IsCalculate_limit_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Calculate_limit_userTable.Calculate_limit_user_idColumn)
        End Function

        Public Function IsHenkou_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Calculate_limit_userTable.Henkou_kbnColumn)
        End Function

        Public Function IsMaster_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Calculate_limit_userTable.Master_codeColumn)
        End Function

        Public Function IsMaster_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Calculate_limit_userTable.Master_nameColumn)
        End Function

        Public Function IsCalculate_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Calculate_limit_userTable.Calculate_codeColumn)
        End Function

        Public Function IsCalculate_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_Calculate_limit_userTable.Calculate_nameColumn)
        End Function

        ''' <summary>
        ''' Tells a missing limit apart from a stored 0. The Calculate_limit getter cannot, since it
        ''' throws on null.
        ''' </summary>
        Public Function IsCalculate_limitColumnNull() As Boolean
            Return Me.IsNull(Me.m_Calculate_limit_userTable.Calculate_limitColumn)
        End Function

        Public Function IsSpecial_caseColumnNull() As Boolean
            Return Me.IsNull(Me.m_Calculate_limit_userTable.Special_caseColumn)
        End Function

        ''' <summary>
        ''' Guards apply per slot. IsOther1ColumnNull through IsOther5ColumnNull each test only
        ''' their own column.
        ''' </summary>
        Public Function IsOther1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Calculate_limit_userTable.Other1Column)
        End Function

        Public Function IsOther2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Calculate_limit_userTable.Other2Column)
        End Function

        Public Function IsOther3ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Calculate_limit_userTable.Other3Column)
        End Function

        Public Function IsOther4ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Calculate_limit_userTable.Other4Column)
        End Function

        Public Function IsOther5ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Calculate_limit_userTable.Other5Column)
        End Function

        ''' <summary>
        ''' A Henkou_date holding "" or spaces is not null, so this returns False. Only DBNull makes
        ''' it True.
        ''' </summary>
        Public Function IsHenkou_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Calculate_limit_userTable.Henkou_dateColumn)
        End Function

        Public Function IsHaishi_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Calculate_limit_userTable.Haishi_dateColumn)
        End Function

        Public Function IsStart_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Calculate_limit_userTable.Start_dateColumn)
        End Function

        Public Function IsEnd_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Calculate_limit_userTable.End_dateColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Calculate_limit_userTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Calculate_limit_userTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Calculate_limit_userTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Calculate_limit_userTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Calculate_limit_userTable.Data_stateColumn)
        End Function
#End Region

#Region "SetNull"

        ''' <summary>
        ''' Clearing the identifier fails with NoNullAllowedException if the column disallows nulls,
        ''' for example when it is a primary key.
        ''' </summary>
        Public Sub SetCalculate_limit_user_idColumnNull()
            Me(Me.m_Calculate_limit_userTable.Calculate_limit_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetHenkou_kbnColumnNull()
            Me(Me.m_Calculate_limit_userTable.Henkou_kbnColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMaster_codeColumnNull()
            Me(Me.m_Calculate_limit_userTable.Master_codeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMaster_nameColumnNull()
            Me(Me.m_Calculate_limit_userTable.Master_nameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCalculate_codeColumnNull()
            Me(Me.m_Calculate_limit_userTable.Calculate_codeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCalculate_nameColumnNull()
            Me(Me.m_Calculate_limit_userTable.Calculate_nameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCalculate_limitColumnNull()
            Me(Me.m_Calculate_limit_userTable.Calculate_limitColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetSpecial_caseColumnNull()
            Me(Me.m_Calculate_limit_userTable.Special_caseColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetOther1ColumnNull()
            Me(Me.m_Calculate_limit_userTable.Other1Column) = System.Convert.DBNull
        End Sub

        Public Sub SetOther2ColumnNull()
            Me(Me.m_Calculate_limit_userTable.Other2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetOther3ColumnNull()
            Me(Me.m_Calculate_limit_userTable.Other3Column) = System.Convert.DBNull
        End Sub

        Public Sub SetOther4ColumnNull()
            Me(Me.m_Calculate_limit_userTable.Other4Column) = System.Convert.DBNull
        End Sub

        Public Sub SetOther5ColumnNull()
            Me(Me.m_Calculate_limit_userTable.Other5Column) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clears the String-typed Henkou_date. This is the only way here to mark it absent rather
        ''' than blank.
        ''' </summary>
        Public Sub SetHenkou_dateColumnNull()
            Me(Me.m_Calculate_limit_userTable.Henkou_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetHaishi_dateColumnNull()
            Me(Me.m_Calculate_limit_userTable.Haishi_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetStart_dateColumnNull()
            Me(Me.m_Calculate_limit_userTable.Start_dateColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' After this, IsEnd_dateColumnNull returns True and End_date throws, so range checks using
        ''' End_date need the guard.
        ''' </summary>
        Public Sub SetEnd_dateColumnNull()
            Me(Me.m_Calculate_limit_userTable.End_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Calculate_limit_userTable.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Calculate_limit_userTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Calculate_limit_userTable.Update_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Calculate_limit_userTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Last SetNull of this row type. Like every other setter here, it fires the table's
        ''' column-change events.
        ''' </summary>
        Public Sub SetData_stateColumnNull()
            Me(Me.m_Calculate_limit_userTable.Data_stateColumn) = System.Convert.DBNull
        End Sub
#End Region

    End Class

End Namespace
