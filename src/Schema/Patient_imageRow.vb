' Exposes one row of the patient image table as typed properties: identifiers, file name, photo
' date, tag, memo, an extra path and audit columns. The constructor caches the owning typed table,
' and every getter, setter, null test and null setter indexes the row by that table's column
' objects. Getters convert the stored object with CType, so a DBNull cell has to be checked with
' the matching IsXColumnNull function before it is read. The SetXColumnNull subs store DBNull,
' including for columns whose typed setter cannot express an absent value.
Option Strict Off
Option Explicit On

Imports FENDAZA.Common
Namespace Schema
'''<summary>
'''Represents strongly named DataRow class.
'''</summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Patient_imageRow
    Inherits System.Data.DataRow

    ''' <summary>
    ''' Set only by the constructor and read by every member, so Me.Table is not recast on each
    ''' access.
    ''' </summary>
    Private m_Patient_imageTable As Patient_imageTable

    ''' <summary>
    ''' Rows of this type are built from the DataRowBuilder that the DataTable supplies when
    ''' creating a new row. Friend limits construction to this assembly.
    ''' </summary>
    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        ' If the row's table is of any other type this cast throws, so Patient_imageRow only works
        ' inside a Patient_imageTable.
        Me.m_Patient_imageTable = CType(Me.Table, Patient_imageTable)
    End Sub

    ''' <summary>
    ''' Reading Image_id while its cell holds DBNull throws from the CType conversion, so test
    ''' IsImage_idColumnNull first.
    ''' </summary>
    Public Property Image_id() As Integer
        Get
            ' The indexer looks the column up by the DataColumn object rather than by name, so no
            ' string lookup happens on each read.
            Return CType(Me(Me.m_Patient_imageTable.Image_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            ' Assigning through the indexer lets the DataRow convert the Integer to the column's
            ' DataType and record the change in the row's version tracking.
            Me(Me.m_Patient_imageTable.Image_idColumn) = value
        End Set
    End Property

    ''' <summary>
    ''' Thumbnail_id is an independent Integer. Nothing in this class links it to Image_id, so the
    ''' caller must keep the two consistent.
    ''' </summary>
    Public Property Thumbnail_id() As Integer
        Get
            Return CType(Me(Me.m_Patient_imageTable.Thumbnail_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Patient_imageTable.Thumbnail_idColumn) = value
        End Set
    End Property

    ''' <summary>
    ''' File_name and Extra_path are plain strings that are read back unchanged. This class does no
    ''' path joining or validation.
    ''' </summary>
    Public Property File_name() As String
        Get
            Return CType(Me(Me.m_Patient_imageTable.File_nameColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Patient_imageTable.File_nameColumn) = value
        End Set
    End Property

    Public Property Photo_date() As Date
        Get
            Return CType(Me(Me.m_Patient_imageTable.Photo_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Patient_imageTable.Photo_dateColumn) = value
        End Set
    End Property

    Public Property Tag() As String
        Get
            ' Tag and Memo are free strings. A cell holding DBNull must be checked with
            ' IsTagColumnNull or IsMemoColumnNull before reading, or the cast fails.
            Return CType(Me(Me.m_Patient_imageTable.TagColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Patient_imageTable.TagColumn) = value
        End Set
    End Property

    Public Property Memo() As String
        Get
            Return CType(Me(Me.m_Patient_imageTable.MemoColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Patient_imageTable.MemoColumn) = value
        End Set
    End Property

    Public Property Patient_id() As Integer
        Get
            Return CType(Me(Me.m_Patient_imageTable.Patient_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Patient_imageTable.Patient_idColumn) = value
        End Set
    End Property

    Public Property Extra_path() As String
        Get
            Return CType(Me(Me.m_Patient_imageTable.Extra_pathColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Patient_imageTable.Extra_pathColumn) = value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return CType(Me(Me.m_Patient_imageTable.Base_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Patient_imageTable.Base_idColumn) = value
        End Set
    End Property

    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.m_Patient_imageTable.Create_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Patient_imageTable.Create_dateColumn) = value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_Patient_imageTable.Create_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Patient_imageTable.Create_user_idColumn) = value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_Patient_imageTable.Update_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Patient_imageTable.Update_dateColumn) = value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_Patient_imageTable.Update_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Patient_imageTable.Update_user_idColumn) = value
        End Set
    End Property
    ''' <summary>
    ''' Data_state round-trips through the column as the enum value, so reading needs the cell to
    ''' hold something CType can convert to Enums.DataState.
    ''' </summary>
    Public Property Data_state() As Enums.DataState
        Get
            Return CType(Me(Me.m_Patient_imageTable.Data_stateColumn), Enums.DataState)
        End Get
        Set(ByVal value As Enums.DataState)
            Me(Me.m_Patient_imageTable.Data_stateColumn) = value
        End Set
    End Property


    ''' <summary>
    ''' Each IsXColumnNull function delegates to DataRow.IsNull with the cached column and returns
    ''' True when the cell holds DBNull.
    ''' </summary>
    Public Function IsImage_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_imageTable.Image_idColumn)
    End Function

    Public Function IsThumbnail_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_imageTable.Thumbnail_idColumn)
    End Function

    Public Function IsFile_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_imageTable.File_nameColumn)
    End Function

    Public Function IsPhoto_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_imageTable.Photo_dateColumn)
    End Function

    Public Function IsTagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_imageTable.TagColumn)
    End Function

    Public Function IsMemoColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_imageTable.MemoColumn)
    End Function

    Public Function IsPatient_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_imageTable.Patient_idColumn)
    End Function

    Public Function IsExtra_pathColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_imageTable.Extra_pathColumn)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_imageTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_imageTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_imageTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_imageTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_imageTable.Update_user_idColumn)
    End Function
    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Patient_imageTable.Data_stateColumn)
    End Function


    ''' <summary>
    ''' Each SetXColumnNull sub writes System.Convert.DBNull through the indexer, which marks the
    ''' row changed. A column that does not allow nulls makes the DataRow throw
    ''' NoNullAllowedException.
    ''' </summary>
    Public Sub SetImage_idColumnNull()
        Me(Me.m_Patient_imageTable.Image_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetThumbnail_idColumnNull()
        Me(Me.m_Patient_imageTable.Thumbnail_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetFile_nameColumnNull()
        Me(Me.m_Patient_imageTable.File_nameColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPhoto_dateColumnNull()
        Me(Me.m_Patient_imageTable.Photo_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetTagColumnNull()
        Me(Me.m_Patient_imageTable.TagColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetMemoColumnNull()
        Me(Me.m_Patient_imageTable.MemoColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetPatient_idColumnNull()
        Me(Me.m_Patient_imageTable.Patient_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetExtra_pathColumnNull()
        Me(Me.m_Patient_imageTable.Extra_pathColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetBase_idColumnNull()
        Me(Me.m_Patient_imageTable.Base_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Patient_imageTable.Create_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Patient_imageTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Patient_imageTable.Update_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Patient_imageTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub
    ''' <summary>
    ''' After this call IsData_stateColumnNull returns True, and the Data_state getter throws until
    ''' a new state is assigned.
    ''' </summary>
    Public Sub SetData_stateColumnNull()
        Me(Me.m_Patient_imageTable.Data_stateColumn) = System.Convert.DBNull
    End Sub

End Class
End Namespace
