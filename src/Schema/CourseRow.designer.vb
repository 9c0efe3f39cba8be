Namespace Schema

<Global.System.Diagnostics.DebuggerStepThrough()>
Public Class CourseRow
    Inherits Global.System.Data.DataRow

    Private m_CourseTable As CourseTable

    Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
        MyBase.New(rb)
        Me.m_CourseTable = CType(Me.Table, CourseTable)

    End Sub

    Public Property Course_id As Integer
        Get
            Return CType(Me(Me.m_CourseTable.Course_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_CourseTable.Course_idColumn) = value
        End Set
    End Property

    Public Property Patient_id As Integer
        Get
            Return CType(Me(Me.m_CourseTable.Patient_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_CourseTable.Patient_idColumn) = value
        End Set
    End Property

    Public Property Accounting_unit_id As Integer
        Get
            Return CType(Me(Me.m_CourseTable.Accounting_unit_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_CourseTable.Accounting_unit_idColumn) = value
        End Set
    End Property

    Public Property Treatment_id As Integer
        Get
            Return CType(Me(Me.m_CourseTable.Treatment_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_CourseTable.Treatment_idColumn) = value
        End Set
    End Property

    Public Property Amount As Decimal
        Get
            Return CType(Me(Me.m_CourseTable.AmountColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_CourseTable.AmountColumn) = value
        End Set
    End Property

    Public Property Contract_count As Decimal
        Get
            Return CType(Me(Me.m_CourseTable.Contract_countColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_CourseTable.Contract_countColumn) = value
        End Set
    End Property

    Public Property All_count As Decimal
        Get
            Return CType(Me(Me.m_CourseTable.All_countColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_CourseTable.All_countColumn) = value
        End Set
    End Property

    Public Property Contract_date As Date
        Get
            Return CType(Me(Me.m_CourseTable.Contract_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_CourseTable.Contract_dateColumn) = value
        End Set
    End Property

    Public Property Start_date As Date
        Get
            Return CType(Me(Me.m_CourseTable.Start_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_CourseTable.Start_dateColumn) = value
        End Set
    End Property

    Public Property Expire_date As Date
        Get
            Return CType(Me(Me.m_CourseTable.Expire_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_CourseTable.Expire_dateColumn) = value
        End Set
    End Property

    Public Property Tempreg_flag As Boolean
        Get
            Return CType(Me(Me.m_CourseTable.Tempreg_flagColumn), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me(Me.m_CourseTable.Tempreg_flagColumn) = value
        End Set
    End Property

    Public Property Cancel_flag As Boolean
        Get
            Return CType(Me(Me.m_CourseTable.Cancel_flagColumn), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me(Me.m_CourseTable.Cancel_flagColumn) = value
        End Set
    End Property

    Public Property Remarks As String
        Get
            Return CType(Me(Me.m_CourseTable.RemarksColumn), String)
        End Get
        Set(ByVal value As String)
            Me(Me.m_CourseTable.RemarksColumn) = value
        End Set
    End Property

    Public Property Amount_before As Decimal
        Get
            Return CType(Me(Me.m_CourseTable.Amount_beforeColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_CourseTable.Amount_beforeColumn) = value
        End Set
    End Property

    Public Property Discount_rate As Decimal
        Get
            Return CType(Me(Me.m_CourseTable.Discount_rateColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_CourseTable.Discount_rateColumn) = value
        End Set
    End Property

    Public Property Discount_amount As Decimal
        Get
            Return CType(Me(Me.m_CourseTable.Discount_amountColumn), Decimal)
        End Get
        Set(ByVal value As Decimal)
            Me(Me.m_CourseTable.Discount_amountColumn) = value
        End Set
    End Property

    Public Property Discount_id As Integer
        Get
            Return CType(Me(Me.m_CourseTable.Discount_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_CourseTable.Discount_idColumn) = value
        End Set
    End Property

    Public Property Base_id As Integer
        Get
            Return CType(Me(Me.m_CourseTable.Base_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_CourseTable.Base_idColumn) = value
        End Set
    End Property

    Public Property Create_date As Date
        Get
            Return CType(Me(Me.m_CourseTable.Create_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_CourseTable.Create_dateColumn) = value
        End Set
    End Property

    Public Property Create_user_id As Integer
        Get
            Return CType(Me(Me.m_CourseTable.Create_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_CourseTable.Create_user_idColumn) = value
        End Set
    End Property

    Public Property Update_date As Date
        Get
            Return CType(Me(Me.m_CourseTable.Update_dateColumn), Date)
        End Get
        Set(ByVal value As Date)
            Me(Me.m_CourseTable.Update_dateColumn) = value
        End Set
    End Property

    Public Property Update_user_id As Integer
        Get
            Return CType(Me(Me.m_CourseTable.Update_user_idColumn), Integer)
        End Get
        Set(ByVal value As Integer)
            Me(Me.m_CourseTable.Update_user_idColumn) = value
        End Set
    End Property

    Public Property Data_state As FENDAZA.Common.Enums.DataState
        Get
            Return CType(Me(Me.m_CourseTable.Data_stateColumn), FENDAZA.Common.Enums.DataState)
        End Get
        Set(ByVal value As FENDAZA.Common.Enums.DataState)
            Me(Me.m_CourseTable.Data_stateColumn) = value
        End Set
    End Property

    Public Function IsCourse_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_CourseTable.Course_idColumn)
    End Function

    Public Function IsPatient_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_CourseTable.Patient_idColumn)
    End Function

    Public Function IsAccounting_unit_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_CourseTable.Accounting_unit_idColumn)
    End Function

    Public Function IsTreatment_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_CourseTable.Treatment_idColumn)
    End Function

    Public Function IsAmountColumnNull() As Boolean
        Return Me.IsNull(Me.m_CourseTable.AmountColumn)
    End Function

    Public Function IsContract_countColumnNull() As Boolean
        Return Me.IsNull(Me.m_CourseTable.Contract_countColumn)
    End Function

    Public Function IsAll_countColumnNull() As Boolean
        Return Me.IsNull(Me.m_CourseTable.All_countColumn)
    End Function

    Public Function IsContract_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_CourseTable.Contract_dateColumn)
    End Function

    Public Function IsStart_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_CourseTable.Start_dateColumn)
    End Function

    Public Function IsExpire_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_CourseTable.Expire_dateColumn)
    End Function

    Public Function IsTempreg_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_CourseTable.Tempreg_flagColumn)
    End Function

    Public Function IsCancel_flagColumnNull() As Boolean
        Return Me.IsNull(Me.m_CourseTable.Cancel_flagColumn)
    End Function

    Public Function IsRemarksColumnNull() As Boolean
        Return Me.IsNull(Me.m_CourseTable.RemarksColumn)
    End Function

    Public Function IsAmount_beforeColumnNull() As Boolean
        Return Me.IsNull(Me.m_CourseTable.Amount_beforeColumn)
    End Function

    Public Function IsDiscount_rateColumnNull() As Boolean
        Return Me.IsNull(Me.m_CourseTable.Discount_rateColumn)
    End Function

    Public Function IsDiscount_amountColumnNull() As Boolean
        Return Me.IsNull(Me.m_CourseTable.Discount_amountColumn)
    End Function

    Public Function IsDiscount_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_CourseTable.Discount_idColumn)
    End Function

    Public Function IsBase_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_CourseTable.Base_idColumn)
    End Function

    Public Function IsCreate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_CourseTable.Create_dateColumn)
    End Function

    Public Function IsCreate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_CourseTable.Create_user_idColumn)
    End Function

    Public Function IsUpdate_dateColumnNull() As Boolean
        Return Me.IsNull(Me.m_CourseTable.Update_dateColumn)
    End Function

    Public Function IsUpdate_user_idColumnNull() As Boolean
        Return Me.IsNull(Me.m_CourseTable.Update_user_idColumn)
    End Function

    Public Function IsData_stateColumnNull() As Boolean
        Return Me.IsNull(Me.m_CourseTable.Data_stateColumn)
    End Function

    Public Sub SetCourse_idColumnNull()
        Me(Me.m_CourseTable.Course_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetPatient_idColumnNull()
        Me(Me.m_CourseTable.Patient_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetAccounting_unit_idColumnNull()
        Me(Me.m_CourseTable.Accounting_unit_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetTreatment_idColumnNull()
        Me(Me.m_CourseTable.Treatment_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetAmountColumnNull()
        Me(Me.m_CourseTable.AmountColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetContract_countColumnNull()
        Me(Me.m_CourseTable.Contract_countColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetAll_countColumnNull()
        Me(Me.m_CourseTable.All_countColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetContract_dateColumnNull()
        Me(Me.m_CourseTable.Contract_dateColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetStart_dateColumnNull()
        Me(Me.m_CourseTable.Start_dateColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetExpire_dateColumnNull()
        Me(Me.m_CourseTable.Expire_dateColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetTempreg_flagColumnNull()
        Me(Me.m_CourseTable.Tempreg_flagColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetCancel_flagColumnNull()
        Me(Me.m_CourseTable.Cancel_flagColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetRemarksColumnNull()
        Me(Me.m_CourseTable.RemarksColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetAmount_beforeColumnNull()
        Me(Me.m_CourseTable.Amount_beforeColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetDiscount_rateColumnNull()
        Me(Me.m_CourseTable.Discount_rateColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetDiscount_amountColumnNull()
        Me(Me.m_CourseTable.Discount_amountColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetDiscount_idColumnNull()
        Me(Me.m_CourseTable.Discount_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetBase_idColumnNull()
        Me(Me.m_CourseTable.Base_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetCreate_dateColumnNull()
        Me(Me.m_CourseTable.Create_dateColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetCreate_user_idColumnNull()
        Me(Me.m_CourseTable.Create_user_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_dateColumnNull()
        Me(Me.m_CourseTable.Update_dateColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetUpdate_user_idColumnNull()
        Me(Me.m_CourseTable.Update_user_idColumn) = Global.System.Convert.DBNull
    End Sub

    Public Sub SetData_stateColumnNull()
        Me(Me.m_CourseTable.Data_stateColumn) = Global.System.Convert.DBNull
    End Sub
End Class
End Namespace
