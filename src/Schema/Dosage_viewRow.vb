' Gives typed access to one row of a Dosage_viewTable, whose columns mix counts, text codes and
' names, a date range, flags and creation and update details. All members read and write through
' the table reference cached in the constructor and its column objects; the row keeps no other
' state. Each getter casts the raw cell and throws on DBNull, so callers pair it with the matching
' Is...ColumnNull function. A cell is cleared through the matching Set...ColumnNull sub, since
' none of the properties can hold a null.
Imports FENDAZA.Common

Namespace Schema
<System.Diagnostics.DebuggerStepThrough()> _
Public Class Dosage_viewRow
    Inherits System.Data.DataRow

    ''' <summary>
    ''' Typed owner table, cast once in the constructor so each accessor reaches its DataColumn
    ''' without recasting Me.Table.
    ''' </summary>
    Private m_Dosage_viewTable As Dosage_viewTable

    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
        MyBase.New(rb)
        ' Throws InvalidCastException unless the row belongs to a Dosage_viewTable; it runs after
        ' MyBase.New, which attaches the row to its table.
        m_Dosage_viewTable = CType(Me.Table, Dosage_viewTable)
    End Sub

    'Dosage_view.Kaisu
    Public Property Kaisu() As Int32
        Get
            ' A null Kaisu throws here rather than reading as 0, so test IsKaisuColumnNull before
            ' adding or comparing counts.
            Return CType(Me(Me.m_Dosage_viewTable.KaisuColumn), Int32)
        End Get
        Set(ByVal Value As Int32)
            Me(Me.m_Dosage_viewTable.KaisuColumn) = Value
        End Set
    End Property

    'Dosage_view.Medical_code
    Public Property Medical_code() As String
        Get
            ' Medical_code is a String here, while Dosage_kaisu_viewRow reads its Medical_code as
            ' Int32, so joining the two needs an explicit conversion.
            Return CType(Me(Me.m_Dosage_viewTable.Medical_codeColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(Me.m_Dosage_viewTable.Medical_codeColumn) = Value
        End Set
    End Property

    'Dosage_view.Medical_division
    Public Property Medical_division() As String
        Get
            Return CType(Me(Me.m_Dosage_viewTable.Medical_divisionColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(Me.m_Dosage_viewTable.Medical_divisionColumn) = Value
        End Set
    End Property

    'Dosage_view.Medical_category
    Public Property Medical_category() As String
        Get
            Return CType(Me(Me.m_Dosage_viewTable.Medical_categoryColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(Me.m_Dosage_viewTable.Medical_categoryColumn) = Value
        End Set
    End Property

    'Dosage_view.Kanji_digits
    Public Property Kanji_digits() As Int32
        Get
            ' Kanji_digits and Kana_digits are Int32 columns read independently of Name and Kana;
            ' nothing here compares either number with the length of its text.
            Return CType(Me(Me.m_Dosage_viewTable.Kanji_digitsColumn), Int32)
        End Get
        Set(ByVal Value As Int32)
            Me(Me.m_Dosage_viewTable.Kanji_digitsColumn) = Value
        End Set
    End Property

    'Dosage_view.Name
    Public Property Name() As String
        Get
            Return CType(Me(Me.m_Dosage_viewTable.NameColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(Me.m_Dosage_viewTable.NameColumn) = Value
        End Set
    End Property

    'Dosage_view.Kana_digits
    Public Property Kana_digits() As Int32
        Get
            Return CType(Me(Me.m_Dosage_viewTable.Kana_digitsColumn), Int32)
        End Get
        Set(ByVal Value As Int32)
            Me(Me.m_Dosage_viewTable.Kana_digitsColumn) = Value
        End Set
    End Property

    'Dosage_view.Kana
    Public Property Kana() As String
        Get
            Return CType(Me(Me.m_Dosage_viewTable.KanaColumn), String)
        End Get
        Set(ByVal Value As String)
            Me(Me.m_Dosage_viewTable.KanaColumn) = Value
        End Set
    End Property

    'Dosage_view.Start_date
    Public Property Start_date() As Date
        Get
            ' Start_date and End_date are read independently, with no ordering check between them.
            ' Each throws when null, so a missing end must be detected with IsEnd_dateColumnNull
            ' rather than by comparing against a sentinel date.
            Return CType(Me(Me.m_Dosage_viewTable.Start_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            Me(Me.m_Dosage_viewTable.Start_dateColumn) = Value
        End Set
    End Property

    'Dosage_view.End_date
    Public Property End_date() As Date
        Get
            Return CType(Me(Me.m_Dosage_viewTable.End_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            Me(Me.m_Dosage_viewTable.End_dateColumn) = Value
        End Set
    End Property

    'Dosage_view.Hidden_flag
    Public Property Hidden_flag() As Boolean
        Get
            ' CType to Boolean accepts a stored Boolean as is and, if the column stores a number,
            ' reads 0 as False and any other value as True. A null flag throws rather than reading
            ' as False.
            Return CType(Me(Me.m_Dosage_viewTable.Hidden_flagColumn), Boolean)
        End Get
        Set(ByVal Value As Boolean)
            Me(Me.m_Dosage_viewTable.Hidden_flagColumn) = Value
        End Set
    End Property

    'Dosage_view.Seq
    Public Property Seq() As Int32
        Get
            ' A null Seq throws, so rows without a sequence must be filtered out with
            ' IsSeqColumnNull before ordering by this value.
            Return CType(Me(Me.m_Dosage_viewTable.SeqColumn), Int32)
        End Get
        Set(ByVal Value As Int32)
            Me(Me.m_Dosage_viewTable.SeqColumn) = Value
        End Set
    End Property

    'Dosage_view.Create_date
    Public Property Create_date() As Date
        Get
            Return CType(Me(Me.m_Dosage_viewTable.Create_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            Me(Me.m_Dosage_viewTable.Create_dateColumn) = Value
        End Set
    End Property

    'Dosage_view.Create_user_id
    Public Property Create_user_id() As Int32
        Get
            Return CType(Me(Me.m_Dosage_viewTable.Create_user_idColumn), Int32)
        End Get
        Set(ByVal Value As Int32)
            Me(Me.m_Dosage_viewTable.Create_user_idColumn) = Value
        End Set
    End Property

    'Dosage_view.Update_date
    Public Property Update_date() As Date
        Get
            Return CType(Me(Me.m_Dosage_viewTable.Update_dateColumn), Date)
        End Get
        Set(ByVal Value As Date)
            Me(Me.m_Dosage_viewTable.Update_dateColumn) = Value
        End Set
    End Property

    'Dosage_view.Update_user_id
    Public Property Update_user_id() As Int32
        Get
            Return CType(Me(Me.m_Dosage_viewTable.Update_user_idColumn), Int32)
        End Get
        Set(ByVal Value As Int32)
            Me(Me.m_Dosage_viewTable.Update_user_idColumn) = Value
        End Set
    End Property

    'Dosage_view.Data_state
    Public Property Data_state() As FENDAZA.Common.Enums.DataState
        Get
            ' The stored number is cast to DataState without checking that it is a defined member,
            ' so an unknown code is returned as an unnamed enum value.
            Return CType(Me(Me.m_Dosage_viewTable.Data_stateColumn), FENDAZA.Common.Enums.DataState)
        End Get
        Set(ByVal Value As FENDAZA.Common.Enums.DataState)
            ' Writing through the indexer converts the enum to the column's type and raises column
            ' change events. It also marks an attached Unchanged row as Modified.
            Me(Me.m_Dosage_viewTable.Data_stateColumn) = Value
        End Set
    End Property

    'Dosage_view.Dosage_flag
    Public Property Dosage_flag() As Int32
        Get
            ' Dosage_flag is an Int32, not a Boolean like Hidden_flag, so it can hold values
            ' beyond 0 and 1 and must be compared as a number.
            Return CType(Me(Me.m_Dosage_viewTable.Dosage_flagColumn), Int32)
        End Get
        Set(ByVal Value As Int32)
            Me(Me.m_Dosage_viewTable.Dosage_flagColumn) = Value
        End Set
    End Property

    ''' <summary>
    ''' Each Is...ColumnNull function delegates to DataRow.IsNull on the cached column and never
    ''' changes the row or its RowState; call it before the matching getter, which throws on DBNull.
    ''' </summary>
    Public Function IsKaisuColumnNull() As Boolean
        Return Me.IsNull(Me.m_Dosage_viewTable.KaisuColumn)
    End Function

    Public Function IsMedical_codeColumnNull() As Boolean
        Return Me.IsNull(Me.m_Dosage_viewTable.Medical_codeColumn)
    End Function

    Public Function IsMedical_divisionColumnNull() As Boolean
        Return Me.IsNull(Me.m_Dosage_viewTable.Medical_divisionColumn)
    End Function

    Public Function IsMedical_categoryColumnNull() As Boolean
        Return Me.IsNull(Me.m_Dosage_viewTable.Medical_categoryColumn)
    End Function

    Public Function IsKanji_digitsColumnNull() As Boolean
        Return Me.IsNull(Me.m_Dosage_viewTable.Kanji_digitsColumn)
    End Function

    Public Function IsNameColumnNull() As Boolean
        Return Me.IsNull(Me.m_Dosage_viewTable.NameColumn)
    End Function

    Public Function IsKana_digitsColumnNull() As Boolean
        Return Me.IsNull(Me.m_Dosage_viewTable.Kana_digitsColumn)
    End Function

    Public Function IsKanaColumnNull() As Boolean
        Return Me.IsNull(Me.m_Dosage_viewTable.KanaColumn)
    End Function

    Public Function IsStart_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Dosage_viewTable.Start_dateColumn)
    End Function

    Public Function IsEnd_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Dosage_viewTable.End_dateColumn)
    End Function

    Public Function IsHidden_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Dosage_viewTable.Hidden_flagColumn)
    End Function

    Public Function IsSeqColumnNull() As Boolean
        Return Me.IsNull(Me.m_Dosage_viewTable.SeqColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Dosage_viewTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Dosage_viewTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Dosage_viewTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_Dosage_viewTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_Dosage_viewTable.Data_stateColumn)
    End Function

    Public Function IsDosage_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_Dosage_viewTable.Dosage_flagColumn)
    End Function

    ''' <summary>
    ''' Each Set...ColumnNull sub writes System.Convert.DBNull through the indexer, so it throws
    ''' NoNullAllowedException on a column that disallows nulls and otherwise marks an Unchanged row
    ''' as Modified. Afterwards the matching Is function returns True and the getter throws.
    ''' </summary>
    Public Sub SetKaisuColumnNull()
        Me(Me.m_Dosage_viewTable.KaisuColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetMedical_codeColumnNull()
        Me(Me.m_Dosage_viewTable.Medical_codeColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetMedical_divisionColumnNull()
        Me(Me.m_Dosage_viewTable.Medical_divisionColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetMedical_categoryColumnNull()
        Me(Me.m_Dosage_viewTable.Medical_categoryColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetKanji_digitsColumnNull()
        Me(Me.m_Dosage_viewTable.Kanji_digitsColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetNameColumnNull()
        Me(Me.m_Dosage_viewTable.NameColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetKana_digitsColumnNull()
        Me(Me.m_Dosage_viewTable.Kana_digitsColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetKanaColumnNull()
        Me(Me.m_Dosage_viewTable.KanaColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetStart_dateColumnNull()
        Me(Me.m_Dosage_viewTable.Start_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetEnd_dateColumnNull()
        Me(Me.m_Dosage_viewTable.End_dateColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Clearing Hidden_flag makes the flag unreadable through its property rather than False, so
    ''' code that treats a missing flag as not hidden must check IsHidden_flagColumnNull.
    ''' </summary>
    Public Sub SetHidden_flagColumnNull()
        Me(Me.m_Dosage_viewTable.Hidden_flagColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetSeqColumnNull()
        Me(Me.m_Dosage_viewTable.SeqColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_Dosage_viewTable.Create_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_Dosage_viewTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_Dosage_viewTable.Update_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_Dosage_viewTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetData_stateColumnNull()
        Me(Me.m_Dosage_viewTable.Data_stateColumn) = System.Convert.DBNull
    End Sub

    ''' <summary>
    ''' Once cleared, Dosage_flag reads throw until a number is assigned again;
    ''' IsDosage_flagColumnNull then returns True.
    ''' </summary>
    Public Sub SetDosage_flagColumnNull()
        Me(Me.m_Dosage_viewTable.Dosage_flagColumn) = System.Convert.DBNull
    End Sub
End Class
End Namespace
