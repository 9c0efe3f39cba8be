' Gives three kinds of table rows named, typed properties so callers read and write cells without
' column lookups. Each row class takes its owning table when it is built and casts it once to the
' matching typed table class. After that, every property, null check and null setter reaches its
' cell through a column object exposed by that cached table. Getters convert the stored object to
' Integer, String, Date or an Enums type, and setters hand the value back to DataRow's indexer. A
' DBNull cell cannot pass those getter conversions, so callers ask IsXxxColumnNull first and use
' SetXxxColumnNull to clear a value.
Option Strict Off

Imports FENDAZA.Common
Imports System.Data

Namespace Schema

    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over these one-line accessors, so a breakpoint
    ''' has to be placed inside them to stop there; all three row classes carry the attribute.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class LetterRow
        Inherits System.Data.DataRow

        ''' <summary>
        ''' Typed view of Me.Table, set once in the constructor. A DataRow stays bound to the table
        ''' that created it, so every accessor can use this reference without casting again.
        ''' </summary>
        Private m_LetterTable As LetterTable

        ''' <summary>
        ''' Friend, so only this assembly can call it; the DataRowBuilder comes from a DataTable
        ''' while it creates a row, so rows of this type appear through their table rather than
        ''' through New.
        ''' </summary>
        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            ' The base constructor binds the row to the builder's table, which has to happen
            ' before Me.Table can be read on the next line.
            MyBase.New(rb)
            ' If the row's table is not a LetterTable this cast throws InvalidCastException and no
            ' row is made, so LetterRow works only inside a LetterTable.
            Me.m_LetterTable = CType(Me.Table, LetterTable)
        End Sub

#Region "プロパティ設定"
        ''' <summary>
        ''' Every property in this region follows one pattern. The getter reads the cell by column
        ''' object and converts it. The setter writes through DataRow's indexer, which raises the
        ''' table's ColumnChanging and ColumnChanged events and turns an unchanged attached row into
        ''' a Modified one.
        ''' </summary>
        Public Property Letter_id As Integer
            Get
                ' The conversion throws InvalidCastException when the cell holds DBNull, as it
                ' does on a new row whose column has no default value, so test
                ' IsLetter_idColumnNull first when the value may be missing.
                Return CType(Me(Me.m_LetterTable.Letter_idColumn), Integer)
            End Get
            Set(value As Integer)
                Me(Me.m_LetterTable.Letter_idColumn) = value
            End Set
        End Property

        Public Property Letter_category_id As Integer
            Get
                Return CType(Me(Me.m_LetterTable.Letter_category_idColumn), Integer)
            End Get
            Set(value As Integer)
                Me(Me.m_LetterTable.Letter_category_idColumn) = value
            End Set
        End Property

        Public Property Patient_id As Integer
            Get
                Return CType(Me(Me.m_LetterTable.Patient_idColumn), Integer)
            End Get
            Set(value As Integer)
                Me(Me.m_LetterTable.Patient_idColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' File_id and File_name are separate columns with separate setters; nothing here keeps
        ''' them consistent, so a caller changing one decides whether the other must change too.
        ''' </summary>
        Public Property File_id As Integer
            Get
                Return CType(Me(Me.m_LetterTable.File_idColumn), Integer)
            End Get
            Set(value As Integer)
                Me(Me.m_LetterTable.File_idColumn) = value
            End Set
        End Property

        Public Property File_name As String
            Get
                ' A DBNull string cell is not turned into Nothing or an empty string; the
                ' conversion fails. IsFile_nameColumnNull is therefore the only way to tell an
                ' absent name from an empty one.
                Return CType(Me(Me.m_LetterTable.File_nameColumn), String)
            End Get
            Set(value As String)
                ' For a text column, DataRow enforces the column's MaxLength on this assignment,
                ' so an over-long value raises ArgumentException rather than being cut.
                Me(Me.m_LetterTable.File_nameColumn) = value
            End Set
        End Property

        Public Property Extra_path As String
            Get
                Return CType(Me(Me.m_LetterTable.Extra_pathColumn), String)
            End Get
            Set(value As String)
                Me(Me.m_LetterTable.Extra_pathColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Base_id, the create and update audit columns and Data_state have the same names in all
        ''' three row classes, so code that handles them reads alike for each table, though each
        ''' class uses its own table's columns.
        ''' </summary>
        Public Property Base_id As Integer
            Get
                Return CType(Me(Me.m_LetterTable.Base_idColumn), Integer)
            End Get
            Set(value As Integer)
                Me(Me.m_LetterTable.Base_idColumn) = value
            End Set
        End Property

        Public Property Create_date As Date
            Get
                ' Date cells come back as the stored DateTime; an unset Create_date does not yield
                ' a default Date but fails the conversion like the numeric getters.
                Return CType(Me(Me.m_LetterTable.Create_dateColumn), Date)
            End Get
            Set(value As Date)
                Me(Me.m_LetterTable.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id As Integer
            Get
                Return CType(Me(Me.m_LetterTable.Create_user_idColumn), Integer)
            End Get
            Set(value As Integer)
                Me(Me.m_LetterTable.Create_user_idColumn) = value
            End Set
        End Property

        Public Property Update_date As Date
            Get
                Return CType(Me(Me.m_LetterTable.Update_dateColumn), Date)
            End Get
            Set(value As Date)
                Me(Me.m_LetterTable.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id As Integer
            Get
                Return CType(Me(Me.m_LetterTable.Update_user_idColumn), Integer)
            End Get
            Set(value As Integer)
                Me(Me.m_LetterTable.Update_user_idColumn) = value
            End Set
        End Property

        Public Property Data_state As Enums.DataState
            Get
                ' CType maps the stored number onto Enums.DataState without checking that the
                ' member exists, so a number outside the declared members still comes back, as an
                ' undefined DataState value.
                Return CType(Me(Me.m_LetterTable.Data_stateColumn), Enums.DataState)
            End Get
            Set(value As Enums.DataState)
                Me(Me.m_LetterTable.Data_stateColumn) = value
            End Set
        End Property
#End Region

#Region "値存在チェック"
        ''' <summary>
        ''' Each check in this region calls DataRow.IsNull for its column, which is True only for
        ''' DBNull; an empty string, a zero or a default Date all count as present.
        ''' </summary>
        Public Function IsLetter_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_LetterTable.Letter_idColumn)
        End Function

        Public Function IsLetter_category_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_LetterTable.Letter_category_idColumn)
        End Function

        Public Function IsPatient_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_LetterTable.Patient_idColumn)
        End Function

        Public Function IsFile_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_LetterTable.File_idColumn)
        End Function

        Public Function IsFile_nameColumnNull() As Boolean
            Return Me.IsNull(Me.m_LetterTable.File_nameColumn)
        End Function

        Public Function IsExtra_pathColumnNull() As Boolean
            Return Me.IsNull(Me.m_LetterTable.Extra_pathColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_LetterTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_LetterTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_LetterTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_LetterTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_LetterTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_LetterTable.Data_stateColumn)
        End Function
#End Region

#Region "値DB_NULL設定"
        ''' <summary>
        ''' Each setter in this region writes Convert.DBNull, the same object as DBNull.Value, so
        ''' the matching IsXxxColumnNull then returns True and the typed getter fails until a new
        ''' value is assigned.
        ''' </summary>
        Public Sub SetLetter_idColumnNull()
            ' If the column does not allow DBNull, this assignment raises NoNullAllowedException
            ' rather than clearing the cell.
            Me(Me.m_LetterTable.Letter_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetLetter_category_idColumnNull()
            Me(Me.m_LetterTable.Letter_category_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPatient_idColumnNull()
            Me(Me.m_LetterTable.Patient_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Example: after SetFile_idColumnNull, IsFile_idColumnNull returns True and reading
        ''' File_id throws; assigning File_id = 5 makes the check False again and the getter returns
        ''' 5.
        ''' </summary>
        Public Sub SetFile_idColumnNull()
            Me(Me.m_LetterTable.File_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetFile_nameColumnNull()
            Me(Me.m_LetterTable.File_nameColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetExtra_pathColumnNull()
            Me(Me.m_LetterTable.Extra_pathColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_LetterTable.Base_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_LetterTable.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_LetterTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_LetterTable.Update_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_LetterTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clearing Data_state removes the state entirely rather than setting any DataState member;
        ''' readers then have to test IsData_stateColumnNull before using the property.
        ''' </summary>
        Public Sub SetData_stateColumnNull()
            Me(Me.m_LetterTable.Data_stateColumn) = System.Convert.DBNull
        End Sub
#End Region
    End Class

    ''' <summary>
    ''' Same layout as LetterRow, applied to the mail-control table: typed properties, null checks
    ''' and null setters over columns taken from a cached Mail_controlTable.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Mail_controlRow
        Inherits System.Data.DataRow

        ''' <summary>
        ''' Every accessor takes its column objects from this field, so they always belong to this
        ''' row's own table; DataRow's indexer rejects a column from another table with
        ''' ArgumentException, and that cannot happen here.
        ''' </summary>
        Private m_Mail_controlTable As Mail_controlTable

        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Throws InvalidCastException if the row's table is not a Mail_controlTable, which
            ' makes this class usable only inside that typed table.
            Me.m_Mail_controlTable = CType(Me.Table, Mail_controlTable)
        End Sub

#Region "プロパティ設定"
        Public Property Mail_control_id As Integer
            Get
                Return CType(Me(Me.m_Mail_controlTable.Mail_control_idColumn), Integer)
            End Get
            Set(value As Integer)
                Me(Me.m_Mail_controlTable.Mail_control_idColumn) = value
            End Set
        End Property

        Public Property From_address As String
            Get
                ' Like every string getter here, this fails on DBNull rather than returning
                ' Nothing, so test IsFrom_addressColumnNull before reading a value that may be
                ' unset.
                Return CType(Me(Me.m_Mail_controlTable.From_addressColumn), String)
            End Get
            Set(value As String)
                Me(Me.m_Mail_controlTable.From_addressColumn) = value
            End Set
        End Property

        Public Property Subject As String
            Get
                Return CType(Me(Me.m_Mail_controlTable.SubjectColumn), String)
            End Get
            Set(value As String)
                Me(Me.m_Mail_controlTable.SubjectColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Subject and Body are plain strings with no length or content check in this class; any
        ''' limit comes from the column's own settings when the indexer assigns the value.
        ''' </summary>
        Public Property Body As String
            Get
                Return CType(Me(Me.m_Mail_controlTable.BodyColumn), String)
            End Get
            Set(value As String)
                Me(Me.m_Mail_controlTable.BodyColumn) = value
            End Set
        End Property

        Public Property Send_kbn As Enums.SendKbn
            Get
                ' The stored number becomes Enums.SendKbn through CType, which does not check
                ' membership, so an unknown number reads back as an undefined SendKbn value.
                Return CType(Me(Me.m_Mail_controlTable.Send_kbnColumn), Enums.SendKbn)
            End Get
            Set(value As Enums.SendKbn)
                Me(Me.m_Mail_controlTable.Send_kbnColumn) = value
            End Set
        End Property

        Public Property Send_date As Date
            Get
                ' When the send date may be unset, test IsSend_dateColumnNull rather than
                ' comparing with a default Date, because for DBNull this getter throws instead of
                ' returning a default.
                Return CType(Me(Me.m_Mail_controlTable.Send_dateColumn), Date)
            End Get
            Set(value As Date)
                Me(Me.m_Mail_controlTable.Send_dateColumn) = value
            End Set
        End Property

        Public Property Base_id As Integer
            Get
                Return CType(Me(Me.m_Mail_controlTable.Base_idColumn), Integer)
            End Get
            Set(value As Integer)
                Me(Me.m_Mail_controlTable.Base_idColumn) = value
            End Set
        End Property

        Public Property Create_date As Date
            Get
                Return CType(Me(Me.m_Mail_controlTable.Create_dateColumn), Date)
            End Get
            Set(value As Date)
                Me(Me.m_Mail_controlTable.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id As Integer
            Get
                Return CType(Me(Me.m_Mail_controlTable.Create_user_idColumn), Integer)
            End Get
            Set(value As Integer)
                Me(Me.m_Mail_controlTable.Create_user_idColumn) = value
            End Set
        End Property

        Public Property Update_date As Date
            Get
                Return CType(Me(Me.m_Mail_controlTable.Update_dateColumn), Date)
            End Get
            Set(value As Date)
                Me(Me.m_Mail_controlTable.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id As Integer
            Get
                Return CType(Me(Me.m_Mail_controlTable.Update_user_idColumn), Integer)
            End Get
            Set(value As Integer)
                Me(Me.m_Mail_controlTable.Update_user_idColumn) = value
            End Set
        End Property

        Public Property Data_state As Enums.DataState
            Get
                Return CType(Me(Me.m_Mail_controlTable.Data_stateColumn), Enums.DataState)
            End Get
            Set(value As Enums.DataState)
                Me(Me.m_Mail_controlTable.Data_stateColumn) = value
            End Set
        End Property
#End Region

#Region "値存在チェック"
        ''' <summary>
        ''' The checks mirror the property list one for one; adding a column means adding a
        ''' property, a check and a null setter together, along with the column property on the
        ''' table.
        ''' </summary>
        Public Function IsMail_control_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Mail_controlTable.Mail_control_idColumn)
        End Function

        Public Function IsFrom_addressColumnNull() As Boolean
            Return Me.IsNull(Me.m_Mail_controlTable.From_addressColumn)
        End Function

        Public Function IsSubjectColumnNull() As Boolean
            Return Me.IsNull(Me.m_Mail_controlTable.SubjectColumn)
        End Function

        Public Function IsBodyColumnNull() As Boolean
            Return Me.IsNull(Me.m_Mail_controlTable.BodyColumn)
        End Function

        ''' <summary>
        ''' Send_kbn can be DBNull independently of Send_date; each check looks at one column only,
        ''' so a caller needing both set must test both.
        ''' </summary>
        Public Function IsSend_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Mail_controlTable.Send_kbnColumn)
        End Function

        Public Function IsSend_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Mail_controlTable.Send_dateColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Mail_controlTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Mail_controlTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Mail_controlTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Mail_controlTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Mail_controlTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Mail_controlTable.Data_stateColumn)
        End Function
#End Region

#Region "値DB_NULL設定"
        ''' <summary>
        ''' Each null setter writes Convert.DBNull into one column and leaves the others unchanged;
        ''' the row's events and state change exactly as for an ordinary assignment.
        ''' </summary>
        Public Sub SetMail_control_idColumnNull()
            Me(Me.m_Mail_controlTable.Mail_control_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetFrom_addressColumnNull()
            Me(Me.m_Mail_controlTable.From_addressColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetSubjectColumnNull()
            Me(Me.m_Mail_controlTable.SubjectColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBodyColumnNull()
            Me(Me.m_Mail_controlTable.BodyColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' After this, Send_kbn cannot be read until it is set again, since CType cannot map DBNull
        ''' onto Enums.SendKbn.
        ''' </summary>
        Public Sub SetSend_kbnColumnNull()
            Me(Me.m_Mail_controlTable.Send_kbnColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetSend_dateColumnNull()
            Me(Me.m_Mail_controlTable.Send_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_Mail_controlTable.Base_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Mail_controlTable.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Mail_controlTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Mail_controlTable.Update_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Mail_controlTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Last null setter of this class; Data_state here is independent of any LetterRow or
        ''' Mail_react_viewRow state, because this class touches only its own table.
        ''' </summary>
        Public Sub SetData_stateColumnNull()
            Me(Me.m_Mail_controlTable.Data_stateColumn) = System.Convert.DBNull
        End Sub
#End Region
    End Class

    ''' <summary>
    ''' Holds the mail-control fields (Mail_control_id, From_address, Subject, Body, Send_kbn,
    ''' Send_date) together with Mail_react_id, Patient_id, Send_state and Mail_react_kbn, so one
    ''' row carries a message and the values kept with it per patient; its accessors work like those
    ''' of the other two classes.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Mail_react_viewRow
        Inherits System.Data.DataRow

        ''' <summary>
        ''' Cached once in the constructor and used by every accessor below, as in the other two row
        ''' classes.
        ''' </summary>
        Private m_Mail_react_viewTable As Mail_react_viewTable

        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The empty parentheses after Table change nothing; this is the same property read as
            ' in the other constructors, and it throws InvalidCastException if the table is not a
            ' Mail_react_viewTable.
            Me.m_Mail_react_viewTable = CType(Me.Table(), Mail_react_viewTable)
        End Sub

#Region "プロパティ設定"
        Public Property Mail_react_id As Integer
            Get
                ' A DBNull Mail_react_id fails this conversion, so a row that is new or only
                ' partly filled has to be checked with IsMail_react_idColumnNull first.
                Return CType(Me(Me.m_Mail_react_viewTable.Mail_react_idColumn), Integer)
            End Get
            Set(value As Integer)
                Me(Me.m_Mail_react_viewTable.Mail_react_idColumn) = value
            End Set
        End Property

        Public Property Mail_control_id As Integer
            Get
                Return CType(Me(Me.m_Mail_react_viewTable.Mail_control_idColumn), Integer)
            End Get
            Set(value As Integer)
                ' Writing Mail_control_id changes only this row's cell; this class updates no
                ' Mail_controlRow and checks no matching row.
                Me(Me.m_Mail_react_viewTable.Mail_control_idColumn) = value
            End Set
        End Property

        Public Property From_address As String
            Get
                ' These message fields are stored in this table's own columns, so a value set here
                ' is separate from the same-named field on a Mail_controlRow.
                Return CType(Me(Me.m_Mail_react_viewTable.From_addressColumn), String)
            End Get
            Set(value As String)
                Me(Me.m_Mail_react_viewTable.From_addressColumn) = value
            End Set
        End Property

        Public Property Subject As String
            Get
                Return CType(Me(Me.m_Mail_react_viewTable.SubjectColumn), String)
            End Get
            Set(value As String)
                Me(Me.m_Mail_react_viewTable.SubjectColumn) = value
            End Set
        End Property

        Public Property Body As String
            Get
                Return CType(Me(Me.m_Mail_react_viewTable.BodyColumn), String)
            End Get
            Set(value As String)
                Me(Me.m_Mail_react_viewTable.BodyColumn) = value
            End Set
        End Property

        Public Property Send_kbn As Enums.SendKbn
            Get
                Return CType(Me(Me.m_Mail_react_viewTable.Send_kbnColumn), Enums.SendKbn)
            End Get
            Set(value As Enums.SendKbn)
                Me(Me.m_Mail_react_viewTable.Send_kbnColumn) = value
            End Set
        End Property

        Public Property Send_date As Date
            Get
                Return CType(Me(Me.m_Mail_react_viewTable.Send_dateColumn), Date)
            End Get
            Set(value As Date)
                Me(Me.m_Mail_react_viewTable.Send_dateColumn) = value
            End Set
        End Property

        Public Property Patient_id As Integer
            Get
                ' Patient_id is an ordinary Integer cell; DBNull in it fails the getter exactly as
                ' in LetterRow.Patient_id.
                Return CType(Me(Me.m_Mail_react_viewTable.Patient_idColumn), Integer)
            End Get
            Set(value As Integer)
                Me(Me.m_Mail_react_viewTable.Patient_idColumn) = value
            End Set
        End Property

        Public Property Send_state As Enums.SendState
            Get
                ' Send_state is converted to Enums.SendState without a membership check, so a
                ' stored number with no declared member still reads back, as an undefined value.
                Return CType(Me(Me.m_Mail_react_viewTable.Send_stateColumn), Enums.SendState)
            End Get
            Set(value As Enums.SendState)
                Me(Me.m_Mail_react_viewTable.Send_stateColumn) = value
            End Set
        End Property

        Public Property Mail_react_kbn As Enums.MailReactKbn
            Get
                ' Mail_react_kbn follows the same enum rule as Send_state and Send_kbn: any stored
                ' number converts, and only DBNull makes the getter fail.
                Return CType(Me(Me.m_Mail_react_viewTable.Mail_react_kbnColumn), Enums.MailReactKbn)
            End Get
            Set(value As Enums.MailReactKbn)
                Me(Me.m_Mail_react_viewTable.Mail_react_kbnColumn) = value
            End Set
        End Property

        Public Property Base_id As Integer
            Get
                Return CType(Me(Me.m_Mail_react_viewTable.Base_idColumn), Integer)
            End Get
            Set(value As Integer)
                Me(Me.m_Mail_react_viewTable.Base_idColumn) = value
            End Set
        End Property

        Public Property Create_date As Date
            Get
                Return CType(Me(Me.m_Mail_react_viewTable.Create_dateColumn), Date)
            End Get
            Set(value As Date)
                Me(Me.m_Mail_react_viewTable.Create_dateColumn) = value
            End Set
        End Property

        Public Property Create_user_id As Integer
            Get
                Return CType(Me(Me.m_Mail_react_viewTable.Create_user_idColumn), Integer)
            End Get
            Set(value As Integer)
                Me(Me.m_Mail_react_viewTable.Create_user_idColumn) = value
            End Set
        End Property

        Public Property Update_date As Date
            Get
                Return CType(Me(Me.m_Mail_react_viewTable.Update_dateColumn), Date)
            End Get
            Set(value As Date)
                Me(Me.m_Mail_react_viewTable.Update_dateColumn) = value
            End Set
        End Property

        Public Property Update_user_id As Integer
            Get
                Return CType(Me(Me.m_Mail_react_viewTable.Update_user_idColumn), Integer)
            End Get
            Set(value As Integer)
                Me(Me.m_Mail_react_viewTable.Update_user_idColumn) = value
            End Set
        End Property

        Public Property Data_state As Enums.DataState
            Get
                Return CType(Me(Me.m_Mail_react_viewTable.Data_stateColumn), Enums.DataState)
            End Get
            Set(value As Enums.DataState)
                Me(Me.m_Mail_react_viewTable.Data_stateColumn) = value
            End Set
        End Property
#End Region

#Region "値存在チェック"
        ''' <summary>
        ''' Checks in this region cover all fifteen columns of the class, each one reading
        ''' DataRow.IsNull for a single column.
        ''' </summary>
        Public Function IsMail_react_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Mail_react_viewTable.Mail_react_idColumn)
        End Function

        Public Function IsMail_control_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Mail_react_viewTable.Mail_control_idColumn)
        End Function

        Public Function IsFrom_addressColumnNull() As Boolean
            Return Me.IsNull(Me.m_Mail_react_viewTable.From_addressColumn)
        End Function

        Public Function IsSubjectColumnNull() As Boolean
            Return Me.IsNull(Me.m_Mail_react_viewTable.SubjectColumn)
        End Function

        Public Function IsBodyColumnNull() As Boolean
            Return Me.IsNull(Me.m_Mail_react_viewTable.BodyColumn)
        End Function

        Public Function IsSend_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Mail_react_viewTable.Send_kbnColumn)
        End Function

        Public Function IsSend_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Mail_react_viewTable.Send_dateColumn)
        End Function

        Public Function IsPatient_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Mail_react_viewTable.Patient_idColumn)
        End Function

        ''' <summary>
        ''' Send_state and Mail_react_kbn can be absent on their own while the message fields are
        ''' set; test each before reading its enum property.
        ''' </summary>
        Public Function IsSend_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Mail_react_viewTable.Send_stateColumn)
        End Function

        Public Function IsMail_react_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Mail_react_viewTable.Mail_react_kbnColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Mail_react_viewTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Mail_react_viewTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Mail_react_viewTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Mail_react_viewTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Mail_react_viewTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Mail_react_viewTable.Data_stateColumn)
        End Function
#End Region

#Region "値DB_NULL設定"
        ''' <summary>
        ''' Null setters below write Convert.DBNull into one column each; they raise
        ''' NoNullAllowedException where the column forbids nulls.
        ''' </summary>
        Public Sub SetMail_react_idColumnNull()
            Me(Me.m_Mail_react_viewTable.Mail_react_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMail_control_idColumnNull()
            Me(Me.m_Mail_react_viewTable.Mail_control_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetFrom_addressColumnNull()
            Me(Me.m_Mail_react_viewTable.From_addressColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetSubjectColumnNull()
            Me(Me.m_Mail_react_viewTable.SubjectColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBodyColumnNull()
            Me(Me.m_Mail_react_viewTable.BodyColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetSend_kbnColumnNull()
            Me(Me.m_Mail_react_viewTable.Send_kbnColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetSend_dateColumnNull()
            Me(Me.m_Mail_react_viewTable.Send_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetPatient_idColumnNull()
            Me(Me.m_Mail_react_viewTable.Patient_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clearing Send_state leaves the getter unreadable until a SendState is assigned again.
        ''' </summary>
        Public Sub SetSend_stateColumnNull()
            Me(Me.m_Mail_react_viewTable.Send_stateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMail_react_kbnColumnNull()
            Me(Me.m_Mail_react_viewTable.Mail_react_kbnColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_Mail_react_viewTable.Base_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Mail_react_viewTable.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Mail_react_viewTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Mail_react_viewTable.Update_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Mail_react_viewTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Last null setter of the file; after it, IsData_stateColumnNull returns True for this row
        ''' until Data_state is given a value.
        ''' </summary>
        Public Sub SetData_stateColumnNull()
            Me(Me.m_Mail_react_viewTable.Data_stateColumn) = System.Convert.DBNull
        End Sub
#End Region
    End Class

End Namespace
