Namespace Schema
<System.Diagnostics.DebuggerStepThrough()> _
Public Class InstitutionTable
    Inherits DataTable

    ''' <summary>
    ''' These sixteen fields are set first by InitClass and set again by InitVars on a clone. The
    ''' Friend properties only return them, so they are reachable only inside this assembly.
    ''' </summary>
    Private m_Institution_idColumn As DataColumn
    Private m_Institution_nameColumn As DataColumn
    Private m_ZipcodeColumn As DataColumn
    Private m_Address1Column As DataColumn
    Private m_Address2Column As DataColumn
    Private m_PhoneColumn As DataColumn
    Private m_DoctorColumn As DataColumn
    Private m_SeqColumn As DataColumn
    Private m_Expire_dateColumn As DataColumn
    Private m_ServicesColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' Construction runs InitClass at once, so a new table already holds all 16 columns.
    ''' Institution_id is ordinal 0, Doctor 6, Seq 7, Expire_date 8, Services 9 and Data_state 15.
    ''' </summary>
    Friend Sub New()
        MyBase.New("InstitutionTable")
        Me.InitClass()
    End Sub

    Friend ReadOnly Property Institution_idColumn() As DataColumn
        Get
            Return Me.m_Institution_idColumn
        End Get
    End Property

    Friend ReadOnly Property Institution_nameColumn() As DataColumn
        Get
            Return Me.m_Institution_nameColumn
        End Get
    End Property

    Friend ReadOnly Property ZipcodeColumn() As DataColumn
        Get
            Return Me.m_ZipcodeColumn
        End Get
    End Property

    Friend ReadOnly Property Address1Column() As DataColumn
        Get
            Return Me.m_Address1Column
        End Get
    End Property

    Friend ReadOnly Property Address2Column() As DataColumn
        Get
            Return Me.m_Address2Column
        End Get
    End Property

    Friend ReadOnly Property PhoneColumn() As DataColumn
        Get
            Return Me.m_PhoneColumn
        End Get
    End Property

    Friend ReadOnly Property DoctorColumn() As DataColumn
        Get
            Return Me.m_DoctorColumn
        End Get
    End Property

    Friend ReadOnly Property SeqColumn() As DataColumn
        Get
            Return Me.m_SeqColumn
        End Get
    End Property

    Friend ReadOnly Property Expire_dateColumn() As DataColumn
        Get
            Return Me.m_Expire_dateColumn
        End Get
    End Property

    Friend ReadOnly Property ServicesColumn() As DataColumn
        Get
            Return Me.m_ServicesColumn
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

    ''' <summary>
    ''' Rows.Add is the only check on the row. A row from another table, or one that is already
    ''' attached, makes it throw.
    ''' </summary>
    Public Sub AddInstitutionRow(ByVal row As InstitutionRow)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The CType depends on CreateInstance returning an InstitutionTable. The InitVars call rebinds
    ''' all sixteen cached fields to the columns of the copy, which has the schema and no rows.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As InstitutionTable = CType(MyBase.Clone, InstitutionTable)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' The base calls this whenever it needs a fresh instance of the same class, for example during
    ''' Clone. Returning a plain DataTable here would make the cast in Clone throw
    ''' InvalidCastException.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New InstitutionTable()
    End Function

    ''' <summary>
    ''' The names here must match those in InitClass exactly. A mismatch leaves the field Nothing,
    ''' and the accessor for it then returns Nothing.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Institution_idColumn = Me.Columns("Institution_id")
        Me.m_Institution_nameColumn = Me.Columns("Institution_name")
        Me.m_ZipcodeColumn = Me.Columns("Zipcode")
        Me.m_Address1Column = Me.Columns("Address1")
        Me.m_Address2Column = Me.Columns("Address2")
        Me.m_PhoneColumn = Me.Columns("Phone")
        Me.m_DoctorColumn = Me.Columns("Doctor")
        Me.m_SeqColumn = Me.Columns("Seq")
        Me.m_Expire_dateColumn = Me.Columns("Expire_date")
        Me.m_ServicesColumn = Me.Columns("Services")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    Friend Sub InitClass()
        ' Institution_id is an ordinary Integer column with no AutoIncrement and no primary key,
        ' so the table itself neither generates nor enforces unique ids.
        Me.m_Institution_idColumn = New DataColumn("Institution_id", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Institution_idColumn)
        Me.m_Institution_nameColumn = New DataColumn("Institution_name", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Institution_nameColumn)
        ' Zipcode, the two address lines and Phone are Strings. Leading zeros, hyphens and spaces
        ' are kept exactly as loaded, and sorting or comparing them is textual.
        Me.m_ZipcodeColumn = New DataColumn("Zipcode", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_ZipcodeColumn)
        Me.m_Address1Column = New DataColumn("Address1", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Address1Column)
        Me.m_Address2Column = New DataColumn("Address2", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Address2Column)
        Me.m_PhoneColumn = New DataColumn("Phone", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_PhoneColumn)
        Me.m_DoctorColumn = New DataColumn("Doctor", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_DoctorColumn)
        ' Seq is Integer, so sorting on it is numeric: 2 comes before 10, whereas in a String
        ' column "10" would come first.
        Me.m_SeqColumn = New DataColumn("Seq", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_SeqColumn)
        ' Expire_date is a plain Date column. Nothing in the schema ties it to Create_date or
        ' Update_date or requires a value.
        Me.m_Expire_dateColumn = New DataColumn("Expire_date", GetType(Date), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Expire_dateColumn)
        Me.m_ServicesColumn = New DataColumn("Services", GetType(String), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_ServicesColumn)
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
        ' Data_state is typed by the DataState enum and stored like any other column. It is
        ' separate from DataRow.RowState, which the base class tracks on its own, and nothing
        ' shown keeps the two in step.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' The new row is detached, and each of its 16 values starts as DBNull until it is set. It
    ''' joins the table only through AddInstitutionRow or Rows.Add.
    ''' </summary>
    Public Function NewInstitutionRow() As InstitutionRow
        Return CType(Me.NewRow, InstitutionRow)
    End Function

    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New InstitutionRow(builder)
    End Function

    Protected Overrides Function GetRowType() As System.Type
        Return GetType(InstitutionRow)
    End Function
End Class
End Namespace
