Option Strict Off
Option Explicit On

Namespace Schema
  <System.Diagnostics.DebuggerStepThrough()> _
  Public Class CommentRow
    Inherits System.Data.DataRow

    Private m_CommentTable As CommentTable

    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
      MyBase.New(rb)
      Me.m_CommentTable = CType(Me.Table, CommentTable)
    End Sub

    Public Property Henkou_kbn() As String
      Get
        Return CType(Me(Me.m_CommentTable.Henkou_kbnColumn), String)
      End Get
      Set(ByVal value As String)
        Me(Me.m_CommentTable.Henkou_kbnColumn) = value
      End Set
    End Property

    Public Property Master_kind() As String
      Get
        Return CType(Me(Me.m_CommentTable.Master_kindColumn), String)
      End Get
      Set(ByVal value As String)
        Me(Me.m_CommentTable.Master_kindColumn) = value
      End Set
    End Property

    Public Property Comment_kbn() As String
      Get
        Return CType(Me(Me.m_CommentTable.Comment_kbnColumn), String)
      End Get
      Set(ByVal value As String)
        Me(Me.m_CommentTable.Comment_kbnColumn) = value
      End Set
    End Property

    Public Property Comment_pattern() As Integer
      Get
        Return CType(Me(Me.m_CommentTable.Comment_patternColumn), Integer)
      End Get
      Set(ByVal value As Integer)
        Me(Me.m_CommentTable.Comment_patternColumn) = value
      End Set
    End Property

    Public Property Comment_no() As Integer
      Get
        Return CType(Me(Me.m_CommentTable.Comment_noColumn), Integer)
      End Get
      Set(ByVal value As Integer)
        Me(Me.m_CommentTable.Comment_noColumn) = value
      End Set
    End Property

    Public Property Kanji_keta() As Integer
      Get
        Return CType(Me(Me.m_CommentTable.Kanji_ketaColumn), Integer)
      End Get
      Set(ByVal value As Integer)
        Me(Me.m_CommentTable.Kanji_ketaColumn) = value
      End Set
    End Property

    Public Property Kanji_name() As String
      Get
        Return CType(Me(Me.m_CommentTable.Kanji_nameColumn), String)
      End Get
      Set(ByVal value As String)
        Me(Me.m_CommentTable.Kanji_nameColumn) = value
      End Set
    End Property

    Public Property Kana_keta() As Integer
      Get
        Return CType(Me(Me.m_CommentTable.Kana_ketaColumn), Integer)
      End Get
      Set(ByVal value As Integer)
        Me(Me.m_CommentTable.Kana_ketaColumn) = value
      End Set
    End Property

    Public Property Kana_name() As String
      Get
        Return CType(Me(Me.m_CommentTable.Kana_nameColumn), String)
      End Get
      Set(ByVal value As String)
        Me(Me.m_CommentTable.Kana_nameColumn) = value
      End Set
    End Property

    Public Property Clm1() As Integer
      Get
        Return CType(Me(Me.m_CommentTable.Clm1Column), Integer)
      End Get
      Set(ByVal value As Integer)
        Me(Me.m_CommentTable.Clm1Column) = value
      End Set
    End Property

    Public Property Clm1_digits() As Integer
      Get
        Return CType(Me(Me.m_CommentTable.Clm1_digitsColumn), Integer)
      End Get
      Set(ByVal value As Integer)
        Me(Me.m_CommentTable.Clm1_digitsColumn) = value
      End Set
    End Property

    Public Property Clm2() As Integer
      Get
        Return CType(Me(Me.m_CommentTable.Clm2Column), Integer)
      End Get
      Set(ByVal value As Integer)
        Me(Me.m_CommentTable.Clm2Column) = value
      End Set
    End Property

    Public Property Clm2_digits() As Integer
      Get
        Return CType(Me(Me.m_CommentTable.Clm2_digitsColumn), Integer)
      End Get
      Set(ByVal value As Integer)
        Me(Me.m_CommentTable.Clm2_digitsColumn) = value
      End Set
    End Property

    Public Property Clm3() As Integer
      Get
        Return CType(Me(Me.m_CommentTable.Clm3Column), Integer)
      End Get
      Set(ByVal value As Integer)
        Me(Me.m_CommentTable.Clm3Column) = value
      End Set
    End Property

    Public Property Clm3_digits() As Integer
      Get
        Return CType(Me(Me.m_CommentTable.Clm3_digitsColumn), Integer)
      End Get
      Set(ByVal value As Integer)
        Me(Me.m_CommentTable.Clm3_digitsColumn) = value
      End Set
    End Property

    Public Property Clm4() As Integer
      Get
        Return CType(Me(Me.m_CommentTable.Clm4Column), Integer)
      End Get
      Set(ByVal value As Integer)
        Me(Me.m_CommentTable.Clm4Column) = value
      End Set
    End Property

    Public Property Clm4_digits() As Integer
      Get
        Return CType(Me(Me.m_CommentTable.Clm4_digitsColumn), Integer)
      End Get
      Set(ByVal value As Integer)
        Me(Me.m_CommentTable.Clm4_digitsColumn) = value
      End Set
    End Property

    Public Property Kanjinamehenko_kbn() As String
      Get
        Return CType(Me(Me.m_CommentTable.Kanjinamehenko_kbnColumn), String)
      End Get
      Set(ByVal value As String)
        Me(Me.m_CommentTable.Kanjinamehenko_kbnColumn) = value
      End Set
    End Property

    Public Property Kananamehenkou_kbn() As String
      Get
        Return CType(Me(Me.m_CommentTable.Kananamehenkou_kbnColumn), String)
      End Get
      Set(ByVal value As String)
        Me(Me.m_CommentTable.Kananamehenkou_kbnColumn) = value
      End Set
    End Property

    Public Property Comment_code() As String
      Get
        Return CType(Me(Me.m_CommentTable.Comment_codeColumn), String)
      End Get
      Set(ByVal value As String)
        Me(Me.m_CommentTable.Comment_codeColumn) = value
      End Set
    End Property

    Public Property Comment_shikibetsu() As String
      Get
        Return CType(Me(Me.m_CommentTable.Comment_shikibetsuColumn), String)
      End Get
      Set(ByVal value As String)
        Me(Me.m_CommentTable.Comment_shikibetsuColumn) = value
      End Set
    End Property

    Public Property Henkou_date() As String
      Get
        Return CType(Me(Me.m_CommentTable.Henkou_dateColumn), String)
      End Get
      Set(ByVal value As String)
        Me(Me.m_CommentTable.Henkou_dateColumn) = value
      End Set
    End Property

    Public Property Haishi_date() As String
      Get
        Return CType(Me(Me.m_CommentTable.Haishi_dateColumn), String)
      End Get
      Set(ByVal value As String)
        Me(Me.m_CommentTable.Haishi_dateColumn) = value
      End Set
    End Property

    Public Property Yobi1() As String
      Get
        Return CType(Me(Me.m_CommentTable.Yobi1Column), String)
      End Get
      Set(ByVal value As String)
        Me(Me.m_CommentTable.Yobi1Column) = value
      End Set
    End Property

    Public Property Yobi2() As String
      Get
        Return CType(Me(Me.m_CommentTable.Yobi2Column), String)
      End Get
      Set(ByVal value As String)
        Me(Me.m_CommentTable.Yobi2Column) = value
      End Set
    End Property

    Public Property Yobi3() As String
      Get
        Return CType(Me(Me.m_CommentTable.Yobi3Column), String)
      End Get
      Set(ByVal value As String)
        Me(Me.m_CommentTable.Yobi3Column) = value
      End Set
    End Property

    Public Property Yobi4() As String
      Get
        Return CType(Me(Me.m_CommentTable.Yobi4Column), String)
      End Get
      Set(ByVal value As String)
        Me(Me.m_CommentTable.Yobi4Column) = value
      End Set
    End Property

    Public Property Yobi5() As String
      Get
        Return CType(Me(Me.m_CommentTable.Yobi5Column), String)
      End Get
      Set(ByVal value As String)
        Me(Me.m_CommentTable.Yobi5Column) = value
      End Set
    End Property

    Public Property Yobi6() As String
      Get
        Return CType(Me(Me.m_CommentTable.Yobi6Column), String)
      End Get
      Set(ByVal value As String)
        Me(Me.m_CommentTable.Yobi6Column) = value
      End Set
    End Property

    Public Property Yobi7() As String
      Get
        Return CType(Me(Me.m_CommentTable.Yobi7Column), String)
      End Get
      Set(ByVal value As String)
        Me(Me.m_CommentTable.Yobi7Column) = value
      End Set
    End Property

    Public Property Yobi8() As String
      Get
        Return CType(Me(Me.m_CommentTable.Yobi8Column), String)
      End Get
      Set(ByVal value As String)
        Me(Me.m_CommentTable.Yobi8Column) = value
      End Set
    End Property

    Public Property Start_date() As Date
      Get
        Return CType(Me(Me.m_CommentTable.Start_dateColumn), Date)
      End Get
      Set(ByVal value As Date)
        Me(Me.m_CommentTable.Start_dateColumn) = value
      End Set
    End Property

    Public Property End_date() As Date
      Get
        Return CType(Me(Me.m_CommentTable.End_dateColumn), Date)
      End Get
      Set(ByVal value As Date)
        Me(Me.m_CommentTable.End_dateColumn) = value
      End Set
    End Property

    Public Property Hidden_flag() As Boolean
      Get
        Return CType(Me(Me.m_CommentTable.Hidden_flagColumn), Boolean)
      End Get
      Set(ByVal value As Boolean)
        Me(Me.m_CommentTable.Hidden_flagColumn) = value
      End Set
    End Property

    Public Property Create_date() As Date
      Get
        Return CType(Me(Me.m_CommentTable.Create_dateColumn), Date)
      End Get
      Set(ByVal value As Date)
        Me(Me.m_CommentTable.Create_dateColumn) = value
      End Set
    End Property

    Public Property Create_user_id() As Integer
      Get
        Return CType(Me(Me.m_CommentTable.Create_user_idColumn), Integer)
      End Get
      Set(ByVal value As Integer)
        Me(Me.m_CommentTable.Create_user_idColumn) = value
      End Set
    End Property

    Public Property Update_date() As Date
      Get
        Return CType(Me(Me.m_CommentTable.Update_dateColumn), Date)
      End Get
      Set(ByVal value As Date)
        Me(Me.m_CommentTable.Update_dateColumn) = value
      End Set
    End Property

    Public Property Update_user_id() As Integer
      Get
        Return CType(Me(Me.m_CommentTable.Update_user_idColumn), Integer)
      End Get
      Set(ByVal value As Integer)
        Me(Me.m_CommentTable.Update_user_idColumn) = value
      End Set
    End Property

    Public Property Data_state() As FENDAZA.Common.Enums.DataState
      Get
        Return CType(Me(Me.m_CommentTable.Data_stateColumn), FENDAZA.Common.Enums.DataState)
      End Get
      Set(ByVal value As FENDAZA.Common.Enums.DataState)
        Me(Me.m_CommentTable.Data_stateColumn) = value
      End Set
    End Property

    Public Function IsHenkou_kbnColumnNull() As Boolean
      Return Me.IsNull(Me.m_CommentTable.Henkou_kbnColumn)
    End Function

    Public Function IsMaster_kindColumnNull() As Boolean
      Return Me.IsNull(Me.m_CommentTable.Master_kindColumn)
    End Function

    Public Function IsComment_kbnColumnNull() As Boolean
      Return Me.IsNull(Me.m_CommentTable.Comment_kbnColumn)
    End Function

    Public Function IsComment_patternColumnNull() As Boolean
      Return Me.IsNull(Me.m_CommentTable.Comment_patternColumn)
    End Function

    Public Function IsComment_noColumnNull() As Boolean
      Return Me.IsNull(Me.m_CommentTable.Comment_noColumn)
    End Function

    Public Function IsKanji_ketaColumnNull() As Boolean
      Return Me.IsNull(Me.m_CommentTable.Kanji_ketaColumn)
    End Function

    Public Function IsKanji_nameColumnNull() As Boolean
      Return Me.IsNull(Me.m_CommentTable.Kanji_nameColumn)
    End Function

    Public Function IsKana_ketaColumnNull() As Boolean
      Return Me.IsNull(Me.m_CommentTable.Kana_ketaColumn)
    End Function

    Public Function IsKana_nameColumnNull() As Boolean
      Return Me.IsNull(Me.m_CommentTable.Kana_nameColumn)
    End Function

    Public Function IsClm1ColumnNull() As Boolean
      Return Me.IsNull(Me.m_CommentTable.Clm1Column)
    End Function

    Public Function IsClm1_digitsColumnNull() As Boolean
      Return Me.IsNull(Me.m_CommentTable.Clm1_digitsColumn)
    End Function

    Public Function IsClm2ColumnNull() As Boolean
      Return Me.IsNull(Me.m_CommentTable.Clm2Column)
    End Function

    Public Function IsClm2_digitsColumnNull() As Boolean
      Return Me.IsNull(Me.m_CommentTable.Clm2_digitsColumn)
    End Function

    Public Function IsClm3ColumnNull() As Boolean
      Return Me.IsNull(Me.m_CommentTable.Clm3Column)
    End Function

    Public Function IsClm3_digitsColumnNull() As Boolean
      Return Me.IsNull(Me.m_CommentTable.Clm3_digitsColumn)
    End Function

    Public Function IsClm4ColumnNull() As Boolean
      Return Me.IsNull(Me.m_CommentTable.Clm4Column)
    End Function

    Public Function IsClm4_digitsColumnNull() As Boolean
      Return Me.IsNull(Me.m_CommentTable.Clm4_digitsColumn)
    End Function

    Public Function IsKanjinamehenko_kbnColumnNull() As Boolean
      Return Me.IsNull(Me.m_CommentTable.Kanjinamehenko_kbnColumn)
    End Function

    Public Function IsKananamehenkou_kbnColumnNull() As Boolean
      Return Me.IsNull(Me.m_CommentTable.Kananamehenkou_kbnColumn)
    End Function

    Public Function IsComment_codeColumnNull() As Boolean
      Return Me.IsNull(Me.m_CommentTable.Comment_codeColumn)
    End Function

    Public Function IsComment_shikibetsuColumnNull() As Boolean
      Return Me.IsNull(Me.m_CommentTable.Comment_shikibetsuColumn)
    End Function

    Public Function IsHenkou_dateColumnNull() As Boolean
      Return Me.IsNull(Me.m_CommentTable.Henkou_dateColumn)
    End Function

    Public Function IsHaishi_dateColumnNull() As Boolean
      Return Me.IsNull(Me.m_CommentTable.Haishi_dateColumn)
    End Function

    Public Function IsYobi1ColumnNull() As Boolean
      Return Me.IsNull(Me.m_CommentTable.Yobi1Column)
    End Function

    Public Function IsYobi2ColumnNull() As Boolean
      Return Me.IsNull(Me.m_CommentTable.Yobi2Column)
    End Function

    Public Function IsYobi3ColumnNull() As Boolean
      Return Me.IsNull(Me.m_CommentTable.Yobi3Column)
    End Function

    Public Function IsYobi4ColumnNull() As Boolean
      Return Me.IsNull(Me.m_CommentTable.Yobi4Column)
    End Function

    Public Function IsYobi5ColumnNull() As Boolean
      Return Me.IsNull(Me.m_CommentTable.Yobi5Column)
    End Function

    Public Function IsYobi6ColumnNull() As Boolean
      Return Me.IsNull(Me.m_CommentTable.Yobi6Column)
    End Function

    Public Function IsYobi7ColumnNull() As Boolean
      Return Me.IsNull(Me.m_CommentTable.Yobi7Column)
    End Function

    Public Function IsYobi8ColumnNull() As Boolean
      Return Me.IsNull(Me.m_CommentTable.Yobi8Column)
    End Function

    Public Function IsStart_dateColumnNull() As Boolean
      Return Me.IsNull(Me.m_CommentTable.Start_dateColumn)
    End Function

    Public Function IsEnd_dateColumnNull() As Boolean
      Return Me.IsNull(Me.m_CommentTable.End_dateColumn)
    End Function

    Public Function IsHidden_flagColumnNull() As Boolean
      Return Me.IsNull(Me.m_CommentTable.Hidden_flagColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
      Return Me.IsNull(Me.m_CommentTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
      Return Me.IsNull(Me.m_CommentTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
      Return Me.IsNull(Me.m_CommentTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
      Return Me.IsNull(Me.m_CommentTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
      Return Me.IsNull(Me.m_CommentTable.Data_stateColumn)
    End Function

    Public Sub SetHenkou_kbnColumnNull()
      Me(Me.m_CommentTable.Henkou_kbnColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetMaster_kindColumnNull()
      Me(Me.m_CommentTable.Master_kindColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetComment_kbnColumnNull()
      Me(Me.m_CommentTable.Comment_kbnColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetComment_patternColumnNull()
      Me(Me.m_CommentTable.Comment_patternColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetComment_noColumnNull()
      Me(Me.m_CommentTable.Comment_noColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetKanji_ketaColumnNull()
      Me(Me.m_CommentTable.Kanji_ketaColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetKanji_nameColumnNull()
      Me(Me.m_CommentTable.Kanji_nameColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetKana_ketaColumnNull()
      Me(Me.m_CommentTable.Kana_ketaColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetKana_nameColumnNull()
      Me(Me.m_CommentTable.Kana_nameColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetClm1ColumnNull()
      Me(Me.m_CommentTable.Clm1Column) = System.Convert.DBNull
    End Sub

    Public Sub SetClm1_digitsColumnNull()
      Me(Me.m_CommentTable.Clm1_digitsColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetClm2ColumnNull()
      Me(Me.m_CommentTable.Clm2Column) = System.Convert.DBNull
    End Sub

    Public Sub SetClm2_digitsColumnNull()
      Me(Me.m_CommentTable.Clm2_digitsColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetClm3ColumnNull()
      Me(Me.m_CommentTable.Clm3Column) = System.Convert.DBNull
    End Sub

    Public Sub SetClm3_digitsColumnNull()
      Me(Me.m_CommentTable.Clm3_digitsColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetClm4ColumnNull()
      Me(Me.m_CommentTable.Clm4Column) = System.Convert.DBNull
    End Sub

    Public Sub SetClm4_digitsColumnNull()
      Me(Me.m_CommentTable.Clm4_digitsColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetKanjinamehenko_kbnColumnNull()
      Me(Me.m_CommentTable.Kanjinamehenko_kbnColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetKananamehenkou_kbnColumnNull()
      Me(Me.m_CommentTable.Kananamehenkou_kbnColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetComment_codeColumnNull()
      Me(Me.m_CommentTable.Comment_codeColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetComment_shikibetsuColumnNull()
      Me(Me.m_CommentTable.Comment_shikibetsuColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetHenkou_dateColumnNull()
      Me(Me.m_CommentTable.Henkou_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetHaishi_dateColumnNull()
      Me(Me.m_CommentTable.Haishi_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetYobi1ColumnNull()
      Me(Me.m_CommentTable.Yobi1Column) = System.Convert.DBNull
    End Sub

    Public Sub SetYobi2ColumnNull()
      Me(Me.m_CommentTable.Yobi2Column) = System.Convert.DBNull
    End Sub

    Public Sub SetYobi3ColumnNull()
      Me(Me.m_CommentTable.Yobi3Column) = System.Convert.DBNull
    End Sub

    Public Sub SetYobi4ColumnNull()
      Me(Me.m_CommentTable.Yobi4Column) = System.Convert.DBNull
    End Sub

    Public Sub SetYobi5ColumnNull()
      Me(Me.m_CommentTable.Yobi5Column) = System.Convert.DBNull
    End Sub

    Public Sub SetYobi6ColumnNull()
      Me(Me.m_CommentTable.Yobi6Column) = System.Convert.DBNull
    End Sub

    Public Sub SetYobi7ColumnNull()
      Me(Me.m_CommentTable.Yobi7Column) = System.Convert.DBNull
    End Sub

    Public Sub SetYobi8ColumnNull()
      Me(Me.m_CommentTable.Yobi8Column) = System.Convert.DBNull
    End Sub

    Public Sub SetStart_dateColumnNull()
      Me(Me.m_CommentTable.Start_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetEnd_dateColumnNull()
      Me(Me.m_CommentTable.End_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetHidden_flagColumnNull()
      Me(Me.m_CommentTable.Hidden_flagColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
      Me(Me.m_CommentTable.Create_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
      Me(Me.m_CommentTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
      Me(Me.m_CommentTable.Update_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
      Me(Me.m_CommentTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetData_stateColumnNull()
      Me(Me.m_CommentTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
  End Class

End Namespace

Namespace Schema
  <System.Diagnostics.DebuggerStepThrough()> _
  Public Class Comp_itemRow
    Inherits System.Data.DataRow

    Private m_Comp_itemTable As Comp_itemTable

    Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
      MyBase.New(rb)
      Me.m_Comp_itemTable = CType(Me.Table, Comp_itemTable)
    End Sub

    Public Property Comp_item_id() As Integer
      Get
        Return CType(Me(Me.m_Comp_itemTable.Comp_item_idColumn), Integer)
      End Get
      Set(ByVal value As Integer)
        Me(Me.m_Comp_itemTable.Comp_item_idColumn) = value
      End Set
    End Property

    Public Property Image_comp_id() As Integer
      Get
        Return CType(Me(Me.m_Comp_itemTable.Image_comp_idColumn), Integer)
      End Get
      Set(ByVal value As Integer)
        Me(Me.m_Comp_itemTable.Image_comp_idColumn) = value
      End Set
    End Property

    Public Property Image_id() As Integer
      Get
        Return CType(Me(Me.m_Comp_itemTable.Image_idColumn), Integer)
      End Get
      Set(ByVal value As Integer)
        Me(Me.m_Comp_itemTable.Image_idColumn) = value
      End Set
    End Property

    Public Property Seq() As Integer
      Get
        Return CType(Me(Me.m_Comp_itemTable.SeqColumn), Integer)
      End Get
      Set(ByVal value As Integer)
        Me(Me.m_Comp_itemTable.SeqColumn) = value
      End Set
    End Property

    Public Property Base_id() As Integer
      Get
        Return CType(Me(Me.m_Comp_itemTable.Base_idColumn), Integer)
      End Get
      Set(ByVal value As Integer)
        Me(Me.m_Comp_itemTable.Base_idColumn) = value
      End Set
    End Property

    Public Property Create_date() As Date
      Get
        Return CType(Me(Me.m_Comp_itemTable.Create_dateColumn), Date)
      End Get
      Set(ByVal value As Date)
        Me(Me.m_Comp_itemTable.Create_dateColumn) = value
      End Set
    End Property

    Public Property Create_user_id() As Integer
      Get
        Return CType(Me(Me.m_Comp_itemTable.Create_user_idColumn), Integer)
      End Get
      Set(ByVal value As Integer)
        Me(Me.m_Comp_itemTable.Create_user_idColumn) = value
      End Set
    End Property

    Public Property Update_date() As Date
      Get
        Return CType(Me(Me.m_Comp_itemTable.Update_dateColumn), Date)
      End Get
      Set(ByVal value As Date)
        Me(Me.m_Comp_itemTable.Update_dateColumn) = value
      End Set
    End Property

    Public Property Update_user_id() As Integer
      Get
        Return CType(Me(Me.m_Comp_itemTable.Update_user_idColumn), Integer)
      End Get
      Set(ByVal value As Integer)
        Me(Me.m_Comp_itemTable.Update_user_idColumn) = value
      End Set
    End Property

    Public Property Data_state() As FENDAZA.Common.Enums.DataState
      Get
        Return CType(Me(Me.m_Comp_itemTable.Data_stateColumn), FENDAZA.Common.Enums.DataState)
      End Get
      Set(ByVal value As FENDAZA.Common.Enums.DataState)
        Me(Me.m_Comp_itemTable.Data_stateColumn) = value
      End Set
    End Property

    Public Function IsComp_item_idColumnNull() As Boolean
      Return Me.IsNull(Me.m_Comp_itemTable.Comp_item_idColumn)
    End Function

    Public Function IsImage_comp_idColumnNull() As Boolean
      Return Me.IsNull(Me.m_Comp_itemTable.Image_comp_idColumn)
    End Function

    Public Function IsImage_idColumnNull() As Boolean
      Return Me.IsNull(Me.m_Comp_itemTable.Image_idColumn)
    End Function

    Public Function IsSeqColumnNull() As Boolean
      Return Me.IsNull(Me.m_Comp_itemTable.SeqColumn)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
      Return Me.IsNull(Me.m_Comp_itemTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
      Return Me.IsNull(Me.m_Comp_itemTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
      Return Me.IsNull(Me.m_Comp_itemTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
      Return Me.IsNull(Me.m_Comp_itemTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
      Return Me.IsNull(Me.m_Comp_itemTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
      Return Me.IsNull(Me.m_Comp_itemTable.Data_stateColumn)
    End Function

    Public Sub SetComp_item_idColumnNull()
      Me(Me.m_Comp_itemTable.Comp_item_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetImage_comp_idColumnNull()
      Me(Me.m_Comp_itemTable.Image_comp_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetImage_idColumnNull()
      Me(Me.m_Comp_itemTable.Image_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetSeqColumnNull()
      Me(Me.m_Comp_itemTable.SeqColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetBase_idColumnNull()
      Me(Me.m_Comp_itemTable.Base_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
      Me(Me.m_Comp_itemTable.Create_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
      Me(Me.m_Comp_itemTable.Create_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
      Me(Me.m_Comp_itemTable.Update_dateColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
      Me(Me.m_Comp_itemTable.Update_user_idColumn) = System.Convert.DBNull
    End Sub

    Public Sub SetData_stateColumnNull()
      Me(Me.m_Comp_itemTable.Data_stateColumn) = System.Convert.DBNull
    End Sub
  End Class

End Namespace
