' Wraps one row of a YJReceLinkTable in typed properties: each property reads or writes one cell
' through the DataRow indexer, keyed by a DataColumn object that the owning table exposes. Each
' column also has an IsXColumnNull function that tests for DBNull and a SetXColumnNull method that
' stores it. The constructor caches the owning table once, and every accessor depends on that
' cached reference. Getters cast the stored value with no null check, so callers test the matching
' Is...Null function before reading an optional column.
Option Strict Off
Option Explicit On

Namespace Schema

    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class YJReceLinkRow
        Inherits DataRow

        ''' <summary>
        ''' Holds the owning table as its concrete type. The column properties on it are the keys
        ''' every accessor uses, so cells are found by DataColumn object rather than by name or
        ''' ordinal.
        ''' </summary>
        Private m_YJReceLinkTable As YJReceLinkTable

        ''' <summary>
        ''' Friend, so only code in this assembly can call it. The DataRowBuilder is what a
        ''' DataTable hands over when it creates a row, and MyBase.New uses it to bind the row to
        ''' that table.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' Me.Table is set only after MyBase.New has run, so this cast must follow it. If the
            ' row's table is of another type, CType raises InvalidCastException and the row is not
            ' created.
            Me.m_YJReceLinkTable = CType(Me.Table, YJReceLinkTable)
        End Sub

        ''' <summary>
        ''' A cell holding DBNull cannot be cast to String, so this getter raises
        ''' InvalidCastException instead of returning Nothing. The four String properties below
        ''' behave the same way.
        ''' </summary>
        Public Property Yrl_toroku_code() As String
            Get
                Return CType(Me(Me.m_YJReceLinkTable.Yrl_toroku_codeColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_YJReceLinkTable.Yrl_toroku_codeColumn) = value
            End Set
        End Property

        Public Property Yrl_rece_code() As String
            Get
                Return CType(Me(Me.m_YJReceLinkTable.Yrl_rece_codeColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_YJReceLinkTable.Yrl_rece_codeColumn) = value
            End Set
        End Property

        Public Property Yrl_ippan() As String
            Get
                Return CType(Me(Me.m_YJReceLinkTable.Yrl_ippanColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_YJReceLinkTable.Yrl_ippanColumn) = value
            End Set
        End Property

        Public Property Yrl_shohin() As String
            Get
                Return CType(Me(Me.m_YJReceLinkTable.Yrl_shohinColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_YJReceLinkTable.Yrl_shohinColumn) = value
            End Set
        End Property

        Public Property Yrl_kikaku() As String
            Get
                Return CType(Me(Me.m_YJReceLinkTable.Yrl_kikakuColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_YJReceLinkTable.Yrl_kikakuColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The same cast rule holds for Integer. A stored 5 reads back as 5, but after
        ''' SetBase_idColumnNull the getter throws rather than returning 0, so IsBase_idColumnNull
        ''' is the only way to tell an absent value from a real one.
        ''' </summary>
        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_YJReceLinkTable.Base_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_YJReceLinkTable.Base_idColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Create_date and the update stamps below are returned exactly as stored. Nothing in this
        ''' class fills them in, so whoever builds or edits the row must assign them.
        ''' </summary>
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_YJReceLinkTable.Create_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_YJReceLinkTable.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_YJReceLinkTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_YJReceLinkTable.Create_user_idColumn) = value
            End Set
        End Property

        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_YJReceLinkTable.Update_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_YJReceLinkTable.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_YJReceLinkTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_YJReceLinkTable.Update_user_idColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The stored value is converted to the enum type on read. No check is made that the value
        ''' is a defined member of that enum.
        ''' </summary>
        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                Return CType(Me(Me.m_YJReceLinkTable.Data_stateColumn), FENDAZA.Common.Enums.DataState)
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.DataState)
                Me(Me.m_YJReceLinkTable.Data_stateColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Returns True only for DBNull. A cell holding an empty string or 0 counts as not null and
        ''' reads back without error.
        ''' </summary>
        Public Function IsYrl_toroku_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_YJReceLinkTable.Yrl_toroku_codeColumn)
        End Function

        Public Function IsYrl_rece_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_YJReceLinkTable.Yrl_rece_codeColumn)
        End Function

        Public Function IsYrl_ippanColumnNull() As Boolean
            Return Me.IsNull(Me.m_YJReceLinkTable.Yrl_ippanColumn)
        End Function

        Public Function IsYrl_shohinColumnNull() As Boolean
            Return Me.IsNull(Me.m_YJReceLinkTable.Yrl_shohinColumn)
        End Function

        Public Function IsYrl_kikakuColumnNull() As Boolean
            Return Me.IsNull(Me.m_YJReceLinkTable.Yrl_kikakuColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_YJReceLinkTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_YJReceLinkTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_YJReceLinkTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_YJReceLinkTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_YJReceLinkTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_YJReceLinkTable.Data_stateColumn)
        End Function

        ''' <summary>
        ''' Clearing goes through the same indexer as the setters, so column-change events still
        ''' fire. A column with AllowDBNull set to False rejects the value with
        ''' NoNullAllowedException.
        ''' </summary>
        Public Sub SetYrl_toroku_codeColumnNull()
            Me(Me.m_YJReceLinkTable.Yrl_toroku_codeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetYrl_rece_codeColumnNull()
            Me(Me.m_YJReceLinkTable.Yrl_rece_codeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetYrl_ippanColumnNull()
            Me(Me.m_YJReceLinkTable.Yrl_ippanColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetYrl_shohinColumnNull()
            Me(Me.m_YJReceLinkTable.Yrl_shohinColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetYrl_kikakuColumnNull()
            Me(Me.m_YJReceLinkTable.Yrl_kikakuColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_YJReceLinkTable.Base_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_YJReceLinkTable.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_YJReceLinkTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_YJReceLinkTable.Update_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_YJReceLinkTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' After this call IsData_stateColumnNull returns True, and the Data_state getter throws
        ''' until a value is assigned again.
        ''' </summary>
        Public Sub SetData_stateColumnNull()
            Me(Me.m_YJReceLinkTable.Data_stateColumn) = System.Convert.DBNull
        End Sub
    End Class

End Namespace
