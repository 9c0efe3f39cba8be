' Gives typed access to one Drugallergy_smstTable row: an allergy number, name and search key, a
' Base_id, audit fields and a DataState. The constructor caches the owning typed table so each
' property and null helper can reach its column object directly. Getters cast the stored object
' with no DBNull handling, so callers test IsXxxColumnNull before reading and use SetXxxColumnNull
' to clear a field.
Option Strict On
Option Explicit On

Imports FENDAZA.Common

Namespace Schema
''' <summary>
''' アレルギー薬品マスタ
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Drugallergy_smstRow
    Inherits System.Data.DataRow

    ''' <summary>
    ''' Set once from Me.Table in the constructor; every accessor below depends on it holding that
    ''' typed table.
    ''' </summary>
    Private m_Drugallergy_smstTable As Drugallergy_smstTable

    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        ' Throws InvalidCastException if the row belongs to any table other than a
        ' Drugallergy_smstTable, so a mismatched row fails at construction.
        Me.m_Drugallergy_smstTable = CType(Me.Table, Drugallergy_smstTable)
    End Sub
    'アレルギー番号
    Public Property Allergy_num() As Integer
        Get
            ' A DBNull allergy number throws here rather than reading as zero;
            ' IsAllergy_numColumnNull tells a missing number from a real one.
            Return CType(Me(Me.m_Drugallergy_smstTable.Allergy_numColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Drugallergy_smstTable.Allergy_numColumn) = value
        End Set
    End Property
    'アレルギー名称
    Public Property Allergy_name() As String
        Get
            Return CType(Me(Me.m_Drugallergy_smstTable.Allergy_nameColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Drugallergy_smstTable.Allergy_nameColumn) = value
        End Set
    End Property
    'アレルギー検索キー
    Public Property Allergy_key() As String
        Get
            ' The key is returned exactly as stored, with no trimming, case folding or other
            ' normalising, and a DBNull key throws instead of giving Nothing.
            Return CType(Me(Me.m_Drugallergy_smstTable.Allergy_keyColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_Drugallergy_smstTable.Allergy_keyColumn) = value
        End Set
    End Property
    'データベースＩＤ
    Public Property Base_id() As Integer
        Get
            Return CType(Me(Me.m_Drugallergy_smstTable.Base_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Drugallergy_smstTable.Base_idColumn) = value
        End Set
    End Property
    '作成日時
    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.m_Drugallergy_smstTable.Create_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            ' The create and update fields are plain values here; no setter fills them in on
            ' change, so callers must set them.
            Me(Me.m_Drugallergy_smstTable.Create_dateColumn) = value
        End Set
    End Property
    '作成者ＩＤ
    Public Property Create_user_id() As Integer
        Get
            Return CType(Me(Me.m_Drugallergy_smstTable.Create_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Drugallergy_smstTable.Create_user_idColumn) = value
        End Set
    End Property
    '更新日時
    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_Drugallergy_smstTable.Update_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_Drugallergy_smstTable.Update_dateColumn) = value
        End Set
    End Property
    '更新者ＩＤ
    Public Property Update_user_id() As Integer
        Get
            Return CType(Me(Me.m_Drugallergy_smstTable.Update_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_Drugallergy_smstTable.Update_user_idColumn) = value
        End Set
    End Property
    '状態
    Public Property Data_state() As Enums.DataState
        Get
            ' Cast to Enums.DataState without checking the enum's defined members, so an unlisted
            ' stored number reads back as an undefined DataState.
            Return CType(Me(Me.m_Drugallergy_smstTable.Data_stateColumn), Enums.DataState)
        End Get
        Set(ByVal value As Enums.DataState)
            Me(Me.m_Drugallergy_smstTable.Data_stateColumn) = value
        End Set
    End Property

    ''' <summary>
    ''' Each IsXxxColumnNull function hands the same column object its property uses to
    ''' DataRow.IsNull, making it the guard for that property's getter.
    ''' </summary>
    Public Function IsAllergy_numColumnNull() As Boolean
        Return Me.IsNull(Me.m_Drugallergy_smstTable.Allergy_numColumn)
    End Function

    Public Function IsAllergy_nameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Drugallergy_smstTable.Allergy_nameColumn)
    End Function

    Public Function IsAllergy_keyColumnNull() As Boolean
        Return Me.IsNull(Me.m_Drugallergy_smstTable.Allergy_keyColumn)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Drugallergy_smstTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Drugallergy_smstTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Drugallergy_smstTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Drugallergy_smstTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Drugallergy_smstTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Drugallergy_smstTable.Data_stateColumn)
    End Function

    ''' <summary>
    ''' Each SetXxxColumnNull stores System.Convert.DBNull, which IsNull detects, so the matching
    ''' IsXxxColumnNull becomes True; the assignment throws if the column disallows nulls.
    ''' </summary>
    Public Sub SetAllergy_numColumnNull()
        Me(Me.m_Drugallergy_smstTable.Allergy_numColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetAllergy_nameColumnNull()
        Me(Me.m_Drugallergy_smstTable.Allergy_nameColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetAllergy_keyColumnNull()
        Me(Me.m_Drugallergy_smstTable.Allergy_keyColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetBase_idColumnNull()
        Me(Me.m_Drugallergy_smstTable.Base_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Drugallergy_smstTable.Create_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Drugallergy_smstTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Drugallergy_smstTable.Update_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Drugallergy_smstTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' After this, reading Data_state throws until a DataState is assigned again.
    ''' </summary>
    Public Sub SetData_stateColumnNull()
        Me(Me.m_Drugallergy_smstTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
End Class
End Namespace
