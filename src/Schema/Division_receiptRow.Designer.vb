Option Strict Off
Option Explicit On


Namespace Schema
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class Division_receiptRow
        Inherits System.Data.DataRow

        Private m_Division_receiptTable As Division_receiptTable

        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.m_Division_receiptTable = CType(Me.Table, Division_receiptTable)
        End Sub

        '領収書区分詳細ID
        Public Property Division_receipt_id() As Integer
            Get
                Return CType(Me(Me.m_Division_receiptTable.Division_receipt_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receiptTable.Division_receipt_idColumn) = value
            End Set
        End Property

        '領収書区分ID
        Public Property Division_receipt_sum_id() As Integer
            Get
                Return CType(Me(Me.m_Division_receiptTable.Division_receipt_sum_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receiptTable.Division_receipt_sum_idColumn) = value
            End Set
        End Property

        Public Property Zainum() As Integer
            Get
                Return CType(Me(Me.m_Division_receiptTable.ZainumColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receiptTable.ZainumColumn) = value
            End Set
        End Property

        '連番
        Public Property Rennum() As Integer
            Get
                Return CType(Me(Me.m_Division_receiptTable.RennumColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receiptTable.RennumColumn) = value
            End Set
        End Property

        '領収書区分
        Public Property Division_category() As FENDAZA.Common.EnumsReceipt.divisionCategory
            Get
                Return CType(Me(Me.m_Division_receiptTable.Division_categoryColumn), FENDAZA.Common.EnumsReceipt.divisionCategory)
            End Get
            Set(ByVal value As FENDAZA.Common.EnumsReceipt.divisionCategory)
                Me(Me.m_Division_receiptTable.Division_categoryColumn) = value
            End Set
        End Property

        '処方区分
        Public Property Syoho_kbn() As FENDAZA.Common.Enums.ShohoKbn
            Get
                Return CType(Me(Me.m_Division_receiptTable.Syoho_kbnColumn), FENDAZA.Common.Enums.ShohoKbn)
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.ShohoKbn)
                Me(Me.m_Division_receiptTable.Syoho_kbnColumn) = value
            End Set
        End Property

        '区分コード
        Public Property Division_code() As String
            Get
                Return CType(Me(Me.m_Division_receiptTable.Division_codeColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Division_receiptTable.Division_codeColumn) = value
            End Set
        End Property

        'マスターコード
        Public Property Master_code() As String
            Get
                Return CType(Me(Me.m_Division_receiptTable.Master_codeColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Division_receiptTable.Master_codeColumn) = value
            End Set
        End Property

        'マスター区分
        Public Property Master_kind() As String
            Get
                Return CType(Me(Me.m_Division_receiptTable.Master_kindColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Division_receiptTable.Master_kindColumn) = value
            End Set
        End Property

        '数量
        Public Property Suryo() As Decimal
            Get
                Return CType(Me(Me.m_Division_receiptTable.SuryoColumn), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me(Me.m_Division_receiptTable.SuryoColumn) = value
            End Set
        End Property

        '自動区分
        Public Property AUTO_KBN() As String
            Get
                Return CType(Me(Me.m_Division_receiptTable.AUTO_KBNColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Division_receiptTable.AUTO_KBNColumn) = value
            End Set
        End Property

        '点数区分
        Public Property Tensu_discrimination() As String
            Get
                Return CType(Me(Me.m_Division_receiptTable.Tensu_discriminationColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Division_receiptTable.Tensu_discriminationColumn) = value
            End Set
        End Property

        '点数
        Public Property Tensu() As Decimal
            Get
                Return CType(Me(Me.m_Division_receiptTable.TensuColumn), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me(Me.m_Division_receiptTable.TensuColumn) = value
            End Set
        End Property

        '金額
        Public Property Amount() As Decimal
            Get
                Return CType(Me(Me.m_Division_receiptTable.AmountColumn), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me(Me.m_Division_receiptTable.AmountColumn) = value
            End Set
        End Property

        '摘要コメント
        Public Property Input_comment() As String
            Get
                Return CType(Me(Me.m_Division_receiptTable.Input_commentColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Division_receiptTable.Input_commentColumn) = value
            End Set
        End Property

        '入力項目1
        Public Property Input_1() As String
            Get
                Return CType(Me(Me.m_Division_receiptTable.Input_1Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Division_receiptTable.Input_1Column) = value
            End Set
        End Property

        '入力項目2
        Public Property Input_2() As String
            Get
                Return CType(Me(Me.m_Division_receiptTable.Input_2Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Division_receiptTable.Input_2Column) = value
            End Set
        End Property

        '入力項目3
        Public Property Input_3() As String
            Get
                Return CType(Me(Me.m_Division_receiptTable.Input_3Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Division_receiptTable.Input_3Column) = value
            End Set
        End Property

        '入力項目4
        Public Property Input_4() As String
            Get
                Return CType(Me(Me.m_Division_receiptTable.Input_4Column), String)
            End Get
            Set(ByVal value As String)
                Me(Me.m_Division_receiptTable.Input_4Column) = value
            End Set
        End Property

        '後発品フラグ
        Public Property Generic_flg() As Boolean
            Get
                Return CType(Me(Me.m_Division_receiptTable.Generic_flgColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_Division_receiptTable.Generic_flgColumn) = value
            End Set
        End Property

        '混合フラグ
        Public Property Mix_flg() As Boolean
            Get
                Return CType(Me(Me.m_Division_receiptTable.Mix_flgColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.m_Division_receiptTable.Mix_flgColumn) = value
            End Set
        End Property

        '表示用数量
        Public Property Disp_suryo() As Decimal
            Get
                Return CType(Me(Me.m_Division_receiptTable.Disp_suryoColumn), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me(Me.m_Division_receiptTable.Disp_suryoColumn) = value
            End Set
        End Property

        '表示用単位コード
        Public Property Disp_unit_code() As Integer
            Get
                Return CType(Me(Me.m_Division_receiptTable.Disp_unit_codeColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receiptTable.Disp_unit_codeColumn) = value
            End Set
        End Property

        'もとID
        Public Property Base_id() As Integer
            Get
                Return CType(Me(Me.m_Division_receiptTable.Base_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receiptTable.Base_idColumn) = value
            End Set
        End Property

        '作成日付
        Public Property Create_date() As Date
            Get
                Return CType(Me(Me.m_Division_receiptTable.Create_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Division_receiptTable.Create_dateColumn) = value
            End Set
        End Property

        '作成プロセスID
        Public Property Create_user_id() As Integer
            Get
                Return CType(Me(Me.m_Division_receiptTable.Create_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receiptTable.Create_user_idColumn) = value
            End Set
        End Property

        '更新日付
        Public Property Update_date() As Date
            Get
                Return CType(Me(Me.m_Division_receiptTable.Update_dateColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.m_Division_receiptTable.Update_dateColumn) = value
            End Set
        End Property

        '更新プロセスID
        Public Property Update_user_id() As Integer
            Get
                Return CType(Me(Me.m_Division_receiptTable.Update_user_idColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.m_Division_receiptTable.Update_user_idColumn) = value
            End Set
        End Property

        'データ状態
        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                Return CType(Me(Me.m_Division_receiptTable.Data_stateColumn), FENDAZA.Common.Enums.DataState)
            End Get
            Set(ByVal value As FENDAZA.Common.Enums.DataState)
                Me(Me.m_Division_receiptTable.Data_stateColumn) = value
            End Set
        End Property

        '分割率１
        Public Property Bunkatsu1() As Decimal
            Get
                Return CType(Me(Me.m_Division_receiptTable.Bunkatsu1Column), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me(Me.m_Division_receiptTable.Bunkatsu1Column) = value
            End Set
        End Property

        '分割率２
        Public Property Bunkatsu2() As Decimal
            Get
                Return CType(Me(Me.m_Division_receiptTable.Bunkatsu2Column), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me(Me.m_Division_receiptTable.Bunkatsu2Column) = value
            End Set
        End Property

        '分割率３
        Public Property Bunkatsu3() As Decimal
            Get
                Return CType(Me(Me.m_Division_receiptTable.Bunkatsu3Column), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me(Me.m_Division_receiptTable.Bunkatsu3Column) = value
            End Set
        End Property

        Public Function IsDivision_receipt_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receiptTable.Division_receipt_idColumn)
        End Function

        Public Function IsDivision_receipt_sum_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receiptTable.Division_receipt_sum_idColumn)
        End Function

        Public Function IsZainumColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receiptTable.ZainumColumn)
        End Function

        Public Function IsRennumColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receiptTable.RennumColumn)
        End Function

        Public Function IsDivision_categoryColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receiptTable.Division_categoryColumn)
        End Function

        Public Function IsSyoho_kbnColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receiptTable.Syoho_kbnColumn)
        End Function

        Public Function IsDivision_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receiptTable.Division_codeColumn)
        End Function

        Public Function IsMaster_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receiptTable.Master_codeColumn)
        End Function

        Public Function IsMaster_kindColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receiptTable.Master_kindColumn)
        End Function

        Public Function IsSuryoColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receiptTable.SuryoColumn)
        End Function

        Public Function IsAUTO_KBNColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receiptTable.AUTO_KBNColumn)
        End Function

        Public Function IsTensu_discriminationColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receiptTable.Tensu_discriminationColumn)
        End Function

        Public Function IsTensuColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receiptTable.TensuColumn)
        End Function

        Public Function IsAmountColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receiptTable.AmountColumn)
        End Function

        Public Function IsInput_commentColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receiptTable.Input_commentColumn)
        End Function

        Public Function IsInput_1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receiptTable.Input_1Column)
        End Function

        Public Function IsInput_2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receiptTable.Input_2Column)
        End Function

        Public Function IsInput_3ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receiptTable.Input_3Column)
        End Function

        Public Function IsInput_4ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receiptTable.Input_4Column)
        End Function

        Public Function IsGeneric_flgColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receiptTable.Generic_flgColumn)
        End Function

        Public Function IsMix_flgColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receiptTable.Mix_flgColumn)
        End Function

        Public Function IsDisp_suryoColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receiptTable.Disp_suryoColumn)
        End Function

        Public Function IsDisp_unit_codeColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receiptTable.Disp_unit_codeColumn)
        End Function

        Public Function IsBase_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receiptTable.Base_idColumn)
        End Function

        Public Function IsCreate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receiptTable.Create_dateColumn)
        End Function

        Public Function IsCreate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receiptTable.Create_user_idColumn)
        End Function

        Public Function IsUpdate_dateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receiptTable.Update_dateColumn)
        End Function

        Public Function IsUpdate_user_idColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receiptTable.Update_user_idColumn)
        End Function

        Public Function IsData_stateColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receiptTable.Data_stateColumn)
        End Function

        Public Function IsBunkatsu1ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receiptTable.Bunkatsu1Column)
        End Function

        Public Function IsBunkatsu2ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receiptTable.Bunkatsu2Column)
        End Function

        Public Function IsBunkatsu3ColumnNull() As Boolean
            Return Me.IsNull(Me.m_Division_receiptTable.Bunkatsu3Column)
        End Function

        Public Sub SetDivision_receipt_idColumnNull()
            Me(Me.m_Division_receiptTable.Division_receipt_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetDivision_receipt_sum_idColumnNull()
            Me(Me.m_Division_receiptTable.Division_receipt_sum_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetZainumColumnNull()
            Me(Me.m_Division_receiptTable.ZainumColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetRennumColumnNull()
            Me(Me.m_Division_receiptTable.RennumColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetDivision_categoryColumnNull()
            Me(Me.m_Division_receiptTable.Division_categoryColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetSyoho_kbnColumnNull()
            Me(Me.m_Division_receiptTable.Syoho_kbnColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetDivision_codeColumnNull()
            Me(Me.m_Division_receiptTable.Division_codeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMaster_codeColumnNull()
            Me(Me.m_Division_receiptTable.Master_codeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMaster_kindColumnNull()
            Me(Me.m_Division_receiptTable.Master_kindColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetSuryoColumnNull()
            Me(Me.m_Division_receiptTable.SuryoColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetAUTO_KBNColumnNull()
            Me(Me.m_Division_receiptTable.AUTO_KBNColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetTensu_discriminationColumnNull()
            Me(Me.m_Division_receiptTable.Tensu_discriminationColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetTensuColumnNull()
            Me(Me.m_Division_receiptTable.TensuColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetAmountColumnNull()
            Me(Me.m_Division_receiptTable.AmountColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetInput_commentColumnNull()
            Me(Me.m_Division_receiptTable.Input_commentColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetInput_1ColumnNull()
            Me(Me.m_Division_receiptTable.Input_1Column) = System.Convert.DBNull
        End Sub

        Public Sub SetInput_2ColumnNull()
            Me(Me.m_Division_receiptTable.Input_2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetInput_3ColumnNull()
            Me(Me.m_Division_receiptTable.Input_3Column) = System.Convert.DBNull
        End Sub

        Public Sub SetInput_4ColumnNull()
            Me(Me.m_Division_receiptTable.Input_4Column) = System.Convert.DBNull
        End Sub

        Public Sub SetGeneric_flgColumnNull()
            Me(Me.m_Division_receiptTable.Generic_flgColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetMix_flgColumnNull()
            Me(Me.m_Division_receiptTable.Mix_flgColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetDisp_suryoColumnNull()
            Me(Me.m_Division_receiptTable.Disp_suryoColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetDisp_unit_codeColumnNull()
            Me(Me.m_Division_receiptTable.Disp_unit_codeColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBase_idColumnNull()
            Me(Me.m_Division_receiptTable.Base_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_dateColumnNull()
            Me(Me.m_Division_receiptTable.Create_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetCreate_user_idColumnNull()
            Me(Me.m_Division_receiptTable.Create_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_dateColumnNull()
            Me(Me.m_Division_receiptTable.Update_dateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetUpdate_user_idColumnNull()
            Me(Me.m_Division_receiptTable.Update_user_idColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetData_stateColumnNull()
            Me(Me.m_Division_receiptTable.Data_stateColumn) = System.Convert.DBNull
        End Sub

        Public Sub SetBunkatsu1ColumnNull()
            Me(Me.m_Division_receiptTable.Bunkatsu1Column) = System.Convert.DBNull
        End Sub

        Public Sub SetBunkatsu2ColumnNull()
            Me(Me.m_Division_receiptTable.Bunkatsu2Column) = System.Convert.DBNull
        End Sub

        Public Sub SetBunkatsu3ColumnNull()
            Me(Me.m_Division_receiptTable.Bunkatsu3Column) = System.Convert.DBNull
        End Sub
    End Class

End Namespace
