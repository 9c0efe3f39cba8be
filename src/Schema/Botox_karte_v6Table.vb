Namespace Schema
''' <summary>
''' DebuggerStepThrough makes the debugger step over this class's members instead of into them, so
''' stepping through code that touches rows will not stop inside this column plumbing.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Botox_karte_v6Table
    Inherits DataTable

    ''' <summary>
    ''' Each m_…Column field caches one DataColumn so typed accessors can reach a column without a
    ''' name lookup. These references are set by InitClass for a new table and by InitVars for a
    ''' clone. They must point at columns that are actually in this table's Columns collection.
    ''' </summary>
    Private m_Patient_noColumn As DataColumn
    Private m_Row_noColumn As DataColumn
    Private m_Page_noColumn As DataColumn
    Private m_Image_no_pnpColumn As DataColumn
    Private m_Image_no_jpgColumn As DataColumn
    Private m_New_flgColumn As DataColumn
    Private m_Karte_typeColumn As DataColumn
    Private m_Doc_typeColumn As DataColumn
    Private m_Base_idColumn As DataColumn
    Private m_Create_dateColumn As DataColumn
    Private m_Create_user_idColumn As DataColumn
    Private m_Update_dateColumn As DataColumn
    Private m_Update_user_idColumn As DataColumn
    Private m_Data_stateColumn As DataColumn

    ''' <summary>
    ''' InitClass must run in the constructor so that every column field is set before any row is
    ''' created or read.
    ''' </summary>
    Friend Sub New()
        MyBase.New("Botox_karte_v6Table")
        Me.InitClass()
    End Sub

    ''' <summary>
    ''' The column accessors are Friend, so only code in this assembly can get the raw DataColumn
    ''' objects, for example a typed row reading its values.
    ''' </summary>
    Friend ReadOnly Property Patient_noColumn() As DataColumn
        Get
            Return Me.m_Patient_noColumn
        End Get
    End Property

    Friend ReadOnly Property Row_noColumn() As DataColumn
        Get
            Return Me.m_Row_noColumn
        End Get
    End Property

    Friend ReadOnly Property Page_noColumn() As DataColumn
        Get
            Return Me.m_Page_noColumn
        End Get
    End Property

    Friend ReadOnly Property Image_no_pnpColumn() As DataColumn
        Get
            Return Me.m_Image_no_pnpColumn
        End Get
    End Property

    Friend ReadOnly Property Image_no_jpgColumn() As DataColumn
        Get
            Return Me.m_Image_no_jpgColumn
        End Get
    End Property

    Friend ReadOnly Property New_flgColumn() As DataColumn
        Get
            Return Me.m_New_flgColumn
        End Get
    End Property

    Friend ReadOnly Property Karte_typeColumn() As DataColumn
        Get
            Return Me.m_Karte_typeColumn
        End Get
    End Property

    Friend ReadOnly Property Doc_typeColumn() As DataColumn
        Get
            Return Me.m_Doc_typeColumn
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
    ''' The row should come from NewBotox_karte_v6Row on this same table. Rows.Add throws if the row
    ''' belongs to another table or has already been added.
    ''' </summary>
    Public Sub AddBotox_karte_v6Row(ByVal row As Botox_karte_v6Row)
        Me.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' The object returned by MyBase.Clone is not guaranteed to have column fields that match its
    ''' copied columns. InitVars rebinds each field by name to the columns the clone actually holds;
    ''' without that call the clone's typed column accessors could point at the wrong DataColumn
    ''' objects.
    ''' </summary>
    Public Overrides Function Clone() As DataTable
        Dim cln As Botox_karte_v6Table = CType(MyBase.Clone, Botox_karte_v6Table)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' The base DataTable calls CreateInstance when it copies the table. Returning this derived
    ''' type is what lets the CType in Clone succeed.
    ''' </summary>
    Protected Overrides Function CreateInstance() As DataTable
        Return New Botox_karte_v6Table()
    End Function

    ''' <summary>
    ''' Each column is looked up by its name string. A name missing from Columns leaves the field as
    ''' Nothing, so every name here must match the one used in InitClass exactly.
    ''' </summary>
    Friend Sub InitVars()
        Me.m_Patient_noColumn = Me.Columns("Patient_no")
        Me.m_Row_noColumn = Me.Columns("Row_no")
        Me.m_Page_noColumn = Me.Columns("Page_no")
        Me.m_Image_no_pnpColumn = Me.Columns("Image_no_pnp")
        Me.m_Image_no_jpgColumn = Me.Columns("Image_no_jpg")
        Me.m_New_flgColumn = Me.Columns("New_flg")
        Me.m_Karte_typeColumn = Me.Columns("Karte_type")
        Me.m_Doc_typeColumn = Me.Columns("Doc_type")
        Me.m_Base_idColumn = Me.Columns("Base_id")
        Me.m_Create_dateColumn = Me.Columns("Create_date")
        Me.m_Create_user_idColumn = Me.Columns("Create_user_id")
        Me.m_Update_dateColumn = Me.Columns("Update_date")
        Me.m_Update_user_idColumn = Me.Columns("Update_user_id")
        Me.m_Data_stateColumn = Me.Columns("Data_state")
    End Sub

    ''' <summary>
    ''' Builds 14 columns in a fixed order: 11 Integer columns, 2 Date columns and 1 enum column.
    ''' None has an expression, and MappingType.Element makes each one an XML element when
    ''' serialized. No key or unique constraint is added, so duplicate rows are accepted, and
    ''' columns keep the default of allowing DBNull.
    ''' </summary>
    Friend Sub InitClass()
        Me.m_Patient_noColumn = New DataColumn("Patient_no", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Patient_noColumn)
        Me.m_Row_noColumn = New DataColumn("Row_no", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Row_noColumn)
        Me.m_Page_noColumn = New DataColumn("Page_no", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Page_noColumn)
        Me.m_Image_no_pnpColumn = New DataColumn("Image_no_pnp", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Image_no_pnpColumn)
        Me.m_Image_no_jpgColumn = New DataColumn("Image_no_jpg", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Image_no_jpgColumn)
        Me.m_New_flgColumn = New DataColumn("New_flg", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_New_flgColumn)
        Me.m_Karte_typeColumn = New DataColumn("Karte_type", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Karte_typeColumn)
        Me.m_Doc_typeColumn = New DataColumn("Doc_type", GetType(Integer), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Doc_typeColumn)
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
        ' Data_state is typed as the DataState enum, so values written to it must be of that enum
        ' type or convertible to it.
        Me.m_Data_stateColumn = New DataColumn("Data_state", GetType(Global.FENDAZA.Common.Enums.DataState), Nothing, System.Data.MappingType.Element)
        Me.Columns.Add(Me.m_Data_stateColumn)
    End Sub

    ''' <summary>
    ''' NewRow creates the row through NewRowFromBuilder, so this cast always succeeds. The new row
    ''' stays detached until it is passed to AddBotox_karte_v6Row.
    ''' </summary>
    Public Function NewBotox_karte_v6Row() As Botox_karte_v6Row
        Return CType(Me.NewRow, Botox_karte_v6Row)
    End Function

    ''' <summary>
    ''' The base DataTable calls this for every row it creates, so each row in this table is a
    ''' Botox_karte_v6Row.
    ''' </summary>
    Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
        Return New Botox_karte_v6Row(builder)
    End Function

    ''' <summary>
    ''' This reports the row class to the base DataTable, which uses it when it needs the type of
    ''' the rows this table holds.
    ''' </summary>
    Protected Overrides Function GetRowType() As System.Type
        Return GetType(Botox_karte_v6Row)
    End Function
End Class
End Namespace
