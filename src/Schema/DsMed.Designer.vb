Option Strict Off
Option Explicit On

Namespace Schema

    <Global.System.Diagnostics.DebuggerStepThrough()>
    Public Class DosageRow
        Inherits Global.System.Data.DataRow
        
        Private tableDosage As DosageTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDosage = CType(Me.Table,DosageTable)
        End Sub
        
        Public Property Medical_code() As String
            Get
                Return CType(Me(Me.tableDosage.Medical_codeColumn),String)
            End Get
            Set
                Me(Me.tableDosage.Medical_codeColumn) = value
            End Set
        End Property
        
        Public Property Medical_division() As String
            Get
                Return CType(Me(Me.tableDosage.Medical_divisionColumn),String)
            End Get
            Set
                Me(Me.tableDosage.Medical_divisionColumn) = value
            End Set
        End Property
        
        Public Property Medical_category() As String
            Get
                Return CType(Me(Me.tableDosage.Medical_categoryColumn),String)
            End Get
            Set
                Me(Me.tableDosage.Medical_categoryColumn) = value
            End Set
        End Property
        
        Public Property Kanji_digits() As Integer
            Get
                Return CType(Me(Me.tableDosage.Kanji_digitsColumn),Integer)
            End Get
            Set
                Me(Me.tableDosage.Kanji_digitsColumn) = value
            End Set
        End Property
        
        Public Property Name() As String
            Get
                Return CType(Me(Me.tableDosage.NameColumn),String)
            End Get
            Set
                Me(Me.tableDosage.NameColumn) = value
            End Set
        End Property
        
        Public Property Kana_digits() As Integer
            Get
                Return CType(Me(Me.tableDosage.Kana_digitsColumn),Integer)
            End Get
            Set
                Me(Me.tableDosage.Kana_digitsColumn) = value
            End Set
        End Property
        
        Public Property Kana() As String
            Get
                Return CType(Me(Me.tableDosage.KanaColumn),String)
            End Get
            Set
                Me(Me.tableDosage.KanaColumn) = value
            End Set
        End Property
        
        Public Property Start_date() As Date
            Get
                Return CType(Me(Me.tableDosage.Start_dateColumn),Date)
            End Get
            Set
                Me(Me.tableDosage.Start_dateColumn) = value
            End Set
        End Property
        
        Public Property End_date() As Date
            Get
                Return CType(Me(Me.tableDosage.End_dateColumn),Date)
            End Get
            Set
                Me(Me.tableDosage.End_dateColumn) = value
            End Set
        End Property
        
        Public Property Hidden_flag() As Boolean
            Get
                Return CType(Me(Me.tableDosage.Hidden_flagColumn),Boolean)
            End Get
            Set
                Me(Me.tableDosage.Hidden_flagColumn) = value
            End Set
        End Property
        
        Public Property Seq() As Integer
            Get
                Return CType(Me(Me.tableDosage.SeqColumn),Integer)
            End Get
            Set
                Me(Me.tableDosage.SeqColumn) = value
            End Set
        End Property
        
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.tableDosage.Create_dateColumn),Date)
            End Get
            Set
                Me(Me.tableDosage.Create_dateColumn) = value
            End Set
        End Property
        
        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.tableDosage.Create_user_idColumn),Integer)
            End Get
            Set
                Me(Me.tableDosage.Create_user_idColumn) = value
            End Set
        End Property
        
        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.tableDosage.Update_dateColumn),Date)
            End Get
            Set
                Me(Me.tableDosage.Update_dateColumn) = value
            End Set
        End Property
        
        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.tableDosage.Update_user_idColumn),Integer)
            End Get
            Set
                Me(Me.tableDosage.Update_user_idColumn) = value
            End Set
        End Property
        
        Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
            Get
                Return CType(Me(Me.tableDosage.Data_stateColumn),Global.FENDAZA.Common.Enums.DataState)
            End Get
            Set
                Me(Me.tableDosage.Data_stateColumn) = value
            End Set
        End Property
        
        Public Property Dosage_flag() As Integer
            Get
                Return CType(Me(Me.tableDosage.Dosage_flagColumn),Integer)
            End Get
            Set
                Me(Me.tableDosage.Dosage_flagColumn) = value
            End Set
        End Property
        
        Public Function IsMedical_codeColumnNull() As Boolean
            Return Me.IsNull(Me.tableDosage.Medical_codeColumn)
        End Function
        
        Public Function IsMedical_divisionColumnNull() As Boolean
            Return Me.IsNull(Me.tableDosage.Medical_divisionColumn)
        End Function
        
        Public Function IsMedical_categoryColumnNull() As Boolean
            Return Me.IsNull(Me.tableDosage.Medical_categoryColumn)
        End Function
        
        Public Function IsKanji_digitsColumnNull() As Boolean
            Return Me.IsNull(Me.tableDosage.Kanji_digitsColumn)
        End Function
        
        Public Function IsNameColumnNull() As Boolean
            Return Me.IsNull(Me.tableDosage.NameColumn)
        End Function
        
        Public Function IsKana_digitsColumnNull() As Boolean
            Return Me.IsNull(Me.tableDosage.Kana_digitsColumn)
        End Function
        
        Public Function IsKanaColumnNull() As Boolean
            Return Me.IsNull(Me.tableDosage.KanaColumn)
        End Function
        
        Public Function IsStart_dateColumnNull() As Boolean
            Return Me.IsNull(Me.tableDosage.Start_dateColumn)
        End Function
        
        Public Function IsEnd_dateColumnNull() As Boolean
            Return Me.IsNull(Me.tableDosage.End_dateColumn)
        End Function
        
        Public Function IsHidden_flagColumnNull() As Boolean
            Return Me.IsNull(Me.tableDosage.Hidden_flagColumn)
        End Function
        
        Public Function IsSeqColumnNull() As Boolean
            Return Me.IsNull(Me.tableDosage.SeqColumn)
        End Function
        
        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.tableDosage.Create_dateColumn)
        End Function
        
        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableDosage.Create_user_idColumn)
        End Function
        
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.tableDosage.Update_dateColumn)
        End Function
        
        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableDosage.Update_user_idColumn)
        End Function
        
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.tableDosage.Data_stateColumn)
        End Function
        
        Public Function IsDosage_flagColumnNull() As Boolean
            Return Me.IsNull(Me.tableDosage.Dosage_flagColumn)
        End Function
        
        Public Sub SetMedical_codeColumnNull()
            Me(Me.tableDosage.Medical_codeColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetMedical_divisionColumnNull()
            Me(Me.tableDosage.Medical_divisionColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetMedical_categoryColumnNull()
            Me(Me.tableDosage.Medical_categoryColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetKanji_digitsColumnNull()
            Me(Me.tableDosage.Kanji_digitsColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetNameColumnNull()
            Me(Me.tableDosage.NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetKana_digitsColumnNull()
            Me(Me.tableDosage.Kana_digitsColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetKanaColumnNull()
            Me(Me.tableDosage.KanaColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetStart_dateColumnNull()
            Me(Me.tableDosage.Start_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetEnd_dateColumnNull()
            Me(Me.tableDosage.End_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetHidden_flagColumnNull()
            Me(Me.tableDosage.Hidden_flagColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetSeqColumnNull()
            Me(Me.tableDosage.SeqColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_dateColumnNull()
            Me(Me.tableDosage.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_user_idColumnNull()
            Me(Me.tableDosage.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_dateColumnNull()
            Me(Me.tableDosage.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.tableDosage.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetData_stateColumnNull()
            Me(Me.tableDosage.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetDosage_flagColumnNull()
            Me(Me.tableDosage.Dosage_flagColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()>
    Public Class Dr_diagnosis_lineRow
        Inherits Global.System.Data.DataRow
        
        Private tableDr_diagnosis_line As Dr_diagnosis_lineTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDr_diagnosis_line = CType(Me.Table,Dr_diagnosis_lineTable)
        End Sub
        
        Public Property Dr_diagnosis_line_id() As Integer
            Get
                Return CType(Me(Me.tableDr_diagnosis_line.Dr_diagnosis_line_idColumn),Integer)
            End Get
            Set
                Me(Me.tableDr_diagnosis_line.Dr_diagnosis_line_idColumn) = value
            End Set
        End Property
        
        Public Property Dr_diagnosis_id() As Integer
            Get
                Return CType(Me(Me.tableDr_diagnosis_line.Dr_diagnosis_idColumn),Integer)
            End Get
            Set
                Me(Me.tableDr_diagnosis_line.Dr_diagnosis_idColumn) = value
            End Set
        End Property
        
        Public Property Seq() As Integer
            Get
                Return CType(Me(Me.tableDr_diagnosis_line.SeqColumn),Integer)
            End Get
            Set
                Me(Me.tableDr_diagnosis_line.SeqColumn) = value
            End Set
        End Property
        
        Public Property Data_type() As Integer
            Get
                Return CType(Me(Me.tableDr_diagnosis_line.Data_typeColumn),Integer)
            End Get
            Set
                Me(Me.tableDr_diagnosis_line.Data_typeColumn) = value
            End Set
        End Property
        
        Public Property Comment() As String
            Get
                Return CType(Me(Me.tableDr_diagnosis_line.CommentColumn),String)
            End Get
            Set
                Me(Me.tableDr_diagnosis_line.CommentColumn) = value
            End Set
        End Property
        
        Public Property Image_id() As Integer
            Get
                Return CType(Me(Me.tableDr_diagnosis_line.Image_idColumn),Integer)
            End Get
            Set
                Me(Me.tableDr_diagnosis_line.Image_idColumn) = value
            End Set
        End Property
        
        Public Property Filename() As String
            Get
                Return CType(Me(Me.tableDr_diagnosis_line.FilenameColumn),String)
            End Get
            Set
                Me(Me.tableDr_diagnosis_line.FilenameColumn) = value
            End Set
        End Property
        
        Public Property Extra_path() As String
            Get
                Return CType(Me(Me.tableDr_diagnosis_line.Extra_pathColumn),String)
            End Get
            Set
                Me(Me.tableDr_diagnosis_line.Extra_pathColumn) = value
            End Set
        End Property
        
        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.tableDr_diagnosis_line.Base_idColumn),Integer)
            End Get
            Set
                Me(Me.tableDr_diagnosis_line.Base_idColumn) = value
            End Set
        End Property
        
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.tableDr_diagnosis_line.Create_dateColumn),Date)
            End Get
            Set
                Me(Me.tableDr_diagnosis_line.Create_dateColumn) = value
            End Set
        End Property
        
        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.tableDr_diagnosis_line.Create_user_idColumn),Integer)
            End Get
            Set
                Me(Me.tableDr_diagnosis_line.Create_user_idColumn) = value
            End Set
        End Property
        
        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.tableDr_diagnosis_line.Update_dateColumn),Date)
            End Get
            Set
                Me(Me.tableDr_diagnosis_line.Update_dateColumn) = value
            End Set
        End Property
        
        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.tableDr_diagnosis_line.Update_user_idColumn),Integer)
            End Get
            Set
                Me(Me.tableDr_diagnosis_line.Update_user_idColumn) = value
            End Set
        End Property
        
        Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
            Get
                Return CType(Me(Me.tableDr_diagnosis_line.Data_stateColumn),Global.FENDAZA.Common.Enums.DataState)
            End Get
            Set
                Me(Me.tableDr_diagnosis_line.Data_stateColumn) = value
            End Set
        End Property
        
        Public Function IsDr_diagnosis_line_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableDr_diagnosis_line.Dr_diagnosis_line_idColumn)
        End Function
        
        Public Function IsDr_diagnosis_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableDr_diagnosis_line.Dr_diagnosis_idColumn)
        End Function
        
        Public Function IsSeqColumnNull() As Boolean
            Return Me.IsNull(Me.tableDr_diagnosis_line.SeqColumn)
        End Function
        
        Public Function IsData_typeColumnNull() As Boolean
            Return Me.IsNull(Me.tableDr_diagnosis_line.Data_typeColumn)
        End Function
        
        Public Function IsCommentColumnNull() As Boolean
            Return Me.IsNull(Me.tableDr_diagnosis_line.CommentColumn)
        End Function
        
        Public Function IsImage_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableDr_diagnosis_line.Image_idColumn)
        End Function
        
        Public Function IsFilenameColumnNull() As Boolean
            Return Me.IsNull(Me.tableDr_diagnosis_line.FilenameColumn)
        End Function
        
        Public Function IsExtra_pathColumnNull() As Boolean
            Return Me.IsNull(Me.tableDr_diagnosis_line.Extra_pathColumn)
        End Function
        
        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableDr_diagnosis_line.Base_idColumn)
        End Function
        
        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.tableDr_diagnosis_line.Create_dateColumn)
        End Function
        
        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableDr_diagnosis_line.Create_user_idColumn)
        End Function
        
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.tableDr_diagnosis_line.Update_dateColumn)
        End Function
        
        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableDr_diagnosis_line.Update_user_idColumn)
        End Function
        
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.tableDr_diagnosis_line.Data_stateColumn)
        End Function
        
        Public Sub SetDr_diagnosis_line_idColumnNull()
            Me(Me.tableDr_diagnosis_line.Dr_diagnosis_line_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetDr_diagnosis_idColumnNull()
            Me(Me.tableDr_diagnosis_line.Dr_diagnosis_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetSeqColumnNull()
            Me(Me.tableDr_diagnosis_line.SeqColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetData_typeColumnNull()
            Me(Me.tableDr_diagnosis_line.Data_typeColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCommentColumnNull()
            Me(Me.tableDr_diagnosis_line.CommentColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetImage_idColumnNull()
            Me(Me.tableDr_diagnosis_line.Image_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetFilenameColumnNull()
            Me(Me.tableDr_diagnosis_line.FilenameColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetExtra_pathColumnNull()
            Me(Me.tableDr_diagnosis_line.Extra_pathColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetBase_idColumnNull()
            Me(Me.tableDr_diagnosis_line.Base_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_dateColumnNull()
            Me(Me.tableDr_diagnosis_line.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_user_idColumnNull()
            Me(Me.tableDr_diagnosis_line.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_dateColumnNull()
            Me(Me.tableDr_diagnosis_line.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.tableDr_diagnosis_line.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetData_stateColumnNull()
            Me(Me.tableDr_diagnosis_line.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()>
    Public Class Dr_diagnosis_push_histRow
        Inherits Global.System.Data.DataRow
        
        Private tableDr_diagnosis_push_hist As Dr_diagnosis_push_histTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDr_diagnosis_push_hist = CType(Me.Table,Dr_diagnosis_push_histTable)
        End Sub
        
        Public Property Dr_diagnosis_push_hist_id() As Integer
            Get
                Return CType(Me(Me.tableDr_diagnosis_push_hist.Dr_diagnosis_push_hist_idColumn),Integer)
            End Get
            Set
                Me(Me.tableDr_diagnosis_push_hist.Dr_diagnosis_push_hist_idColumn) = value
            End Set
        End Property
        
        Public Property Dr_diagnosis_id() As Integer
            Get
                Return CType(Me(Me.tableDr_diagnosis_push_hist.Dr_diagnosis_idColumn),Integer)
            End Get
            Set
                Me(Me.tableDr_diagnosis_push_hist.Dr_diagnosis_idColumn) = value
            End Set
        End Property
        
        Public Property Push_text() As String
            Get
                Return CType(Me(Me.tableDr_diagnosis_push_hist.Push_textColumn),String)
            End Get
            Set
                Me(Me.tableDr_diagnosis_push_hist.Push_textColumn) = value
            End Set
        End Property
        
        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.tableDr_diagnosis_push_hist.Base_idColumn),Integer)
            End Get
            Set
                Me(Me.tableDr_diagnosis_push_hist.Base_idColumn) = value
            End Set
        End Property
        
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.tableDr_diagnosis_push_hist.Create_dateColumn),Date)
            End Get
            Set
                Me(Me.tableDr_diagnosis_push_hist.Create_dateColumn) = value
            End Set
        End Property
        
        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.tableDr_diagnosis_push_hist.Create_user_idColumn),Integer)
            End Get
            Set
                Me(Me.tableDr_diagnosis_push_hist.Create_user_idColumn) = value
            End Set
        End Property
        
        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.tableDr_diagnosis_push_hist.Update_dateColumn),Date)
            End Get
            Set
                Me(Me.tableDr_diagnosis_push_hist.Update_dateColumn) = value
            End Set
        End Property
        
        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.tableDr_diagnosis_push_hist.Update_user_idColumn),Integer)
            End Get
            Set
                Me(Me.tableDr_diagnosis_push_hist.Update_user_idColumn) = value
            End Set
        End Property
        
        Public Property Data_state() As Global.FENDAZA.Common.Enums.DataState
            Get
                Return CType(Me(Me.tableDr_diagnosis_push_hist.Data_stateColumn),Global.FENDAZA.Common.Enums.DataState)
            End Get
            Set
                Me(Me.tableDr_diagnosis_push_hist.Data_stateColumn) = value
            End Set
        End Property
        
        Public Function IsDr_diagnosis_push_hist_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableDr_diagnosis_push_hist.Dr_diagnosis_push_hist_idColumn)
        End Function
        
        Public Function IsDr_diagnosis_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableDr_diagnosis_push_hist.Dr_diagnosis_idColumn)
        End Function
        
        Public Function IsPush_textColumnNull() As Boolean
            Return Me.IsNull(Me.tableDr_diagnosis_push_hist.Push_textColumn)
        End Function
        
        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableDr_diagnosis_push_hist.Base_idColumn)
        End Function
        
        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.tableDr_diagnosis_push_hist.Create_dateColumn)
        End Function
        
        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableDr_diagnosis_push_hist.Create_user_idColumn)
        End Function
        
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.tableDr_diagnosis_push_hist.Update_dateColumn)
        End Function
        
        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.tableDr_diagnosis_push_hist.Update_user_idColumn)
        End Function
        
        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.tableDr_diagnosis_push_hist.Data_stateColumn)
        End Function
        
        Public Sub SetDr_diagnosis_push_hist_idColumnNull()
            Me(Me.tableDr_diagnosis_push_hist.Dr_diagnosis_push_hist_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetDr_diagnosis_idColumnNull()
            Me(Me.tableDr_diagnosis_push_hist.Dr_diagnosis_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetPush_textColumnNull()
            Me(Me.tableDr_diagnosis_push_hist.Push_textColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetBase_idColumnNull()
            Me(Me.tableDr_diagnosis_push_hist.Base_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_dateColumnNull()
            Me(Me.tableDr_diagnosis_push_hist.Create_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetCreate_user_idColumnNull()
            Me(Me.tableDr_diagnosis_push_hist.Create_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_dateColumnNull()
            Me(Me.tableDr_diagnosis_push_hist.Update_dateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.tableDr_diagnosis_push_hist.Update_user_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Sub SetData_stateColumnNull()
            Me(Me.tableDr_diagnosis_push_hist.Data_stateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

End Namespace
