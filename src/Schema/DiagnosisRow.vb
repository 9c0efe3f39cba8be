' Wraps one row of a DiagnosisTable in typed properties, so callers read and write its cells as
' Integer, Date, String or the DataState enum instead of Object. Every accessor picks its
' DataColumn through the cached table reference and then goes through the DataRow indexer, so the
' table's column rules and change events still run. Getters convert with CType, which throws
' InvalidCastException on a DBNull cell. Callers therefore test the matching Is…ColumnNull
' function before reading, and use Set…ColumnNull to clear a cell.
Namespace Schema
    ''' <summary>
    ''' Makes the debugger step over these one-line accessors instead of entering them when stepping
    ''' through calling code.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class DiagnosisRow
        Inherits DataRow

        ''' <summary>
        ''' Typed view of the owning table, cached once in the constructor so each property reaches
        ''' its column object without casting Me.Table on every access.
        ''' </summary>
        Private m_DiagnosisTable As DiagnosisTable

        ''' <summary>
        ''' Friend, so rows are not built directly by outside code. The row is created from the
        ''' DataRowBuilder that the owning table passes when it makes a new row.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' The cast succeeds only when the owning table really is a DiagnosisTable. Any other
            ' table type throws InvalidCastException here, so this row class must be paired with
            ' that table.
            m_DiagnosisTable = CType(Me.Table, DiagnosisTable)
        End Sub

#Region "列"
        ''' <summary>診察ＩＤ</summary>
        Public Property Diagnosis_id() As Integer
            Get
                ' Casts the stored Object to Integer. A DBNull cell makes the cast throw, so a row
                ' whose ID has not been assigned yet must be checked with IsDiagnosis_idColumnNull
                ' first.
                Return CType(Me(m_DiagnosisTable.Diagnosis_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                ' Writes through the DataRow indexer, so any constraint on the column, such as a
                ' unique or key rule, is enforced at this assignment. Passing Nothing stores 0,
                ' because the parameter is an Integer; it does not store a null.
                Me(m_DiagnosisTable.Diagnosis_idColumn) = value
            End Set
        End Property

        ''' <summary>患者ID</summary>
        Public Property Patient_id() As Integer
            Get
                Return CType(Me(m_DiagnosisTable.Patient_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(m_DiagnosisTable.Patient_idColumn) = value
            End Set
        End Property

        ''' <summary>ｶﾙﾃ発行日</summary>
        Public Property Created_date() As Date
            Get
                ' Created_date is a separate column from Create_date below. Mixing them up reads
                ' the wrong timestamp without any error, since both are Date.
                Return CType(Me(m_DiagnosisTable.Created_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(m_DiagnosisTable.Created_dateColumn) = value
            End Set
        End Property

        ''' <summary>診察日</summary>
        Public Property Examination_date() As Date
            Get
                Return CType(Me(m_DiagnosisTable.Examination_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(m_DiagnosisTable.Examination_dateColumn) = value
            End Set
        End Property

        ''' <summary>担当医師ID</summary>
        Public Property Doctor_id() As Integer
            Get
                Return CType(Me(m_DiagnosisTable.Doctor_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(m_DiagnosisTable.Doctor_idColumn) = value
            End Set
        End Property

        ''' <summary>診療したときの病名</summary>
        Public Property Diseasename() As String
            Get
                ' CType on a DBNull cell throws instead of returning Nothing or an empty string,
                ' so IsDiseasenameColumnNull must be checked before reading the disease name.
                Return CType(Me(m_DiagnosisTable.DiseasenameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(m_DiagnosisTable.DiseasenameColumn) = value
            End Set
        End Property

        ''' <summary>カルテ発行元拠点</summary>
        Public Property Base_id() As Integer
            Get
                Return CType(Me(m_DiagnosisTable.Base_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(m_DiagnosisTable.Base_idColumn) = value
            End Set
        End Property

        ''' <summary>データ作成日時</summary>
        Public Property Create_date() As Date
            Get
                ' Record creation timestamp; compare with Created_date, which is its own column.
                Return CType(Me(m_DiagnosisTable.Create_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(m_DiagnosisTable.Create_dateColumn) = value
            End Set
        End Property

        ''' <summary>データ作成職員ID</summary>
        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(m_DiagnosisTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(m_DiagnosisTable.Create_user_idColumn) = value
            End Set
        End Property

        ''' <summary>データ更新日時</summary>
        Public Property Update_date() As Date
            Get
                Return CType(Me(m_DiagnosisTable.Update_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(m_DiagnosisTable.Update_dateColumn) = value
            End Set
        End Property

        ''' <summary>データ更新職員ID</summary>
        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(m_DiagnosisTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(m_DiagnosisTable.Update_user_idColumn) = value
            End Set
        End Property

        ''' <summary>状態フラグ</summary>
        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                ' Converts the stored value to the DataState enum. The cell must hold a value the
                ' enum conversion accepts; DBNull throws here like the other getters.
                Return CType(Me(m_DiagnosisTable.Data_stateColumn), FENDAZA.Common.Enums.DataState)
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.DataState)
                Me(m_DiagnosisTable.Data_stateColumn) = value
            End Set
        End Property

#End Region

#Region " Nullable列向け Is…Null() Set…Null() メソッド "

        ''' <summary>診察ＩＤがNullであるか調べます。</summary>
        Public Function IsDiagnosis_idColumnNull() As Boolean
            ' DataRow.IsNull is True only when the cell holds DBNull. A stored 0 or a default Date
            ' still counts as not null.
            Return IsNull(m_DiagnosisTable.Diagnosis_idColumn)
        End Function

        ''' <summary>患者IDがNullであるか調べます。</summary>
        Public Function IsPatient_idColumnNull() As Boolean
            Return IsNull(m_DiagnosisTable.Patient_idColumn)
        End Function

        ''' <summary>ｶﾙﾃ発行日がNullであるか調べます。</summary>
        Public Function IsCreated_dateColumnNull() As Boolean
            Return IsNull(m_DiagnosisTable.Created_dateColumn)
        End Function

        ''' <summary>診察日がNullであるか調べます。</summary>
        Public Function IsExamination_dateColumnNull() As Boolean
            Return IsNull(m_DiagnosisTable.Examination_dateColumn)
        End Function

        ''' <summary>担当医師IDがNullであるか調べます。</summary>
        Public Function IsDoctor_idColumnNull() As Boolean
            Return IsNull(m_DiagnosisTable.Doctor_idColumn)
        End Function

        ''' <summary>診療したときの病名がNullであるか調べます。</summary>
        Public Function IsDiseasenameColumnNull() As Boolean
            Return IsNull(m_DiagnosisTable.DiseasenameColumn)
        End Function

        ''' <summary>カルテ発行元拠点がNullであるか調べます。</summary>
        Public Function IsBase_idColumnNull() As Boolean
            Return IsNull(m_DiagnosisTable.Base_idColumn)
        End Function

        ''' <summary>データ作成日時がNullであるか調べます。</summary>
        Public Function IsCreate_dateColumnNull() As Boolean
            Return IsNull(m_DiagnosisTable.Create_dateColumn)
        End Function

        ''' <summary>データ作成職員IDがNullであるか調べます。</summary>
        Public Function IsCreate_user_idColumnNull() As Boolean
            Return IsNull(m_DiagnosisTable.Create_user_idColumn)
        End Function

        ''' <summary>データ更新日時がNullであるか調べます。</summary>
        Public Function IsUpdate_dateColumnNull() As Boolean
            Return IsNull(m_DiagnosisTable.Update_dateColumn)
        End Function

        ''' <summary>データ更新職員IDがNullであるか調べます。</summary>
        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return IsNull(m_DiagnosisTable.Update_user_idColumn)
        End Function

        ''' <summary>状態フラグがNullであるか調べます。</summary>
        Public Function IsData_stateColumnNull() As Boolean
            Return IsNull(m_DiagnosisTable.Data_stateColumn)
        End Function

        ''' <summary>診察ＩＤをNullに設定します。</summary>
        Public Sub SetDiagnosis_idColumnNull()
            ' Stores DBNull rather than a zero or empty value, which is the only way these typed
            ' setters can clear a cell. If the column disallows nulls, the DataRow raises
            ' NoNullAllowedException here. Afterwards the Diagnosis_id getter throws until a value
            ' is set again.
            Me(m_DiagnosisTable.Diagnosis_idColumn) = Convert.DBNull
        End Sub

        ''' <summary>患者ＩＤをNullに設定します。</summary>
        Public Sub SetPatient_idColumnNull()
            Me(m_DiagnosisTable.Patient_idColumn) = Convert.DBNull
        End Sub

        ''' <summary>ｶﾙﾃ発行日をNullに設定します。</summary>
        Public Sub SetCreated_dateColumnNull()
            Me(m_DiagnosisTable.Created_dateColumn) = Convert.DBNull
        End Sub

        ''' <summary>診察日をNullに設定します。</summary>
        Public Sub SetExamination_dateColumnNull()
            Me(m_DiagnosisTable.Examination_dateColumn) = Convert.DBNull
        End Sub

        ''' <summary>担当医師IDをNullに設定します。</summary>
        Public Sub SetDoctor_idColumnNull()
            Me(m_DiagnosisTable.Doctor_idColumn) = Convert.DBNull
        End Sub

        ''' <summary>診療したときの病名をNullに設定します。</summary>
        Public Sub SetDiseasenameColumnNull()
            Me(m_DiagnosisTable.DiseasenameColumn) = Convert.DBNull
        End Sub

        ''' <summary>カルテ発行元拠点をNullに設定します。</summary>
        Public Sub SetBase_idColumnNull()
            Me(m_DiagnosisTable.Base_idColumn) = Convert.DBNull
        End Sub

        ''' <summary>データ作成日時をNullに設定します。</summary>
        Public Sub SetCreate_dateColumnNull()
            Me(m_DiagnosisTable.Create_dateColumn) = Convert.DBNull
        End Sub

        ''' <summary>データ作成職員IDをNullに設定します。</summary>
        Public Sub SetCreate_user_idColumnNull()
            Me(m_DiagnosisTable.Create_user_idColumn) = Convert.DBNull
        End Sub

        ''' <summary>データ更新日時をNullに設定します。</summary>
        Public Sub SetUpdate_dateColumnNull()
            Me(m_DiagnosisTable.Update_dateColumn) = Convert.DBNull
        End Sub

        ''' <summary>データ更新職員IDをNullに設定します。</summary>
        Public Sub SetUpdate_user_idColumnNull()
            Me(m_DiagnosisTable.Update_user_idColumn) = Convert.DBNull
        End Sub

        ''' <summary>状態フラグをNullに設定します。</summary>
        Public Sub SetData_stateColumnNull()
            ' After this call, reading Data_state throws until a new state is assigned, so callers
            ' that read the state must check IsData_stateColumnNull first.
            Me(m_DiagnosisTable.Data_stateColumn) = Convert.DBNull
        End Sub
#End Region
    End Class
End Namespace
