' Supplies the column names of the work summary table as shared string properties backed by
' private shared fields initialized to matching text. The class cannot be instantiated or
' inherited, so members are reached through the type name. Its "Division_work_sum_id" matches the
' name in Division_work, and it is the only class here that names "Patient_id", "Medicalrecord_id"
' and "Examination_date".
Namespace Columns
''' <summary>
''' 診療報酬作業テーブルのカラム値を提供します。
''' </summary>
Public NotInheritable Class Division_work_sum

#Region " Constructors "

    ''' <summary>
    ''' <c>Division_work_sum</c> クラスのインスタンスを初期化します。
    ''' </summary>
    Private Sub New()
    End Sub

#End Region

#Region " Column Names "

    ''' <summary>項目名</summary>
    Public Shared ReadOnly Property Division_work_sum_id As String
        Get
            Return m_Division_work_sum_id
        End Get
    End Property
    Public Shared ReadOnly Property Patient_id As String
        Get
            Return m_Patient_id
        End Get
    End Property
    Public Shared ReadOnly Property Medicalrecord_id As String
        Get
            Return m_Medicalrecord_id
        End Get
    End Property
    Public Shared ReadOnly Property Examination_date As String
        Get
            Return m_Examination_date
        End Get
    End Property
    Public Shared ReadOnly Property Division_category As String
        Get
            Return m_Division_category
        End Get
    End Property
    Public Shared ReadOnly Property Treatment_user_id As String
        Get
            Return m_Treatment_user_id
        End Get
    End Property
    ''' <summary>
    ''' Returns "Receipt_created_flag"; the class names the column only and does not define which
    ''' values it holds.
    ''' </summary>
    Public Shared ReadOnly Property Receipt_created_flag As String
        Get
            Return m_Receipt_created_flag
        End Get
    End Property
    ''' <summary>
    ''' "Create_division_receipt_sum_id" differs from the "Division_receipt_sum_id" returned by
    ''' Division_receipt_View, so a lookup by one name does not reach a column stored under the
    ''' other.
    ''' </summary>
    Public Shared ReadOnly Property Create_division_receipt_sum_id As String
        Get
            Return m_Create_division_receipt_sum_id
        End Get
    End Property
    Public Shared ReadOnly Property Base_id As String
        Get
            Return m_Base_id
        End Get
    End Property
    Public Shared ReadOnly Property Create_date As String
        Get
            Return m_Create_date
        End Get
    End Property
    Public Shared ReadOnly Property Create_user_id As String
        Get
            Return m_Create_user_id
        End Get
    End Property
    Public Shared ReadOnly Property Update_date As String
        Get
            Return m_Update_date
        End Get
    End Property
    Public Shared ReadOnly Property Update_user_id As String
        Get
            Return m_Update_user_id
        End Get
    End Property
    Public Shared ReadOnly Property Data_state As String
        Get
            Return m_Data_state
        End Get
    End Property

    ''' <summary>項目名</summary>
    Private Shared m_Division_work_sum_id As String = "Division_work_sum_id"
    ''' <summary>
    ''' Each field is assigned only by its initializer, so every property gives the same string on
    ''' every call.
    ''' </summary>
    Private Shared m_Patient_id As String = "Patient_id"
    Private Shared m_Medicalrecord_id As String = "Medicalrecord_id"
    Private Shared m_Examination_date As String = "Examination_date"
    Private Shared m_Division_category As String = "Division_category"
    Private Shared m_Treatment_user_id As String = "Treatment_user_id"
    Private Shared m_Receipt_created_flag As String = "Receipt_created_flag"
    Private Shared m_Create_division_receipt_sum_id As String = "Create_division_receipt_sum_id"
    Private Shared m_Base_id As String = "Base_id"
    Private Shared m_Create_date As String = "Create_date"
    Private Shared m_Create_user_id As String = "Create_user_id"
    Private Shared m_Update_date As String = "Update_date"
    Private Shared m_Update_user_id As String = "Update_user_id"
    Private Shared m_Data_state As String = "Data_state"

#End Region

End Class
End Namespace
