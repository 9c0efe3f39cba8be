Namespace Columns

''' <summary>
''' 処方データ_備考
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class Prescription_remarks
    ''' <summary>
    ''' 処方データ_備考ID
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Prescription_remarks_id As String = "Prescription_remarks_id"
    ''' <summary>
    ''' 患者ID
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Patient_id As String = "Patient_id"
    ''' <summary>
    ''' 診察日
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Examination_date As String = "Examination_date"
    ''' <summary>
    ''' 診療ユーザID
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Treatment_user_id As String = "Treatment_user_id"
    ''' <summary>
    ''' 処方区分
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Syoho_kbn As String = "Syoho_kbn"
    ''' <summary>
    ''' 備考
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Remarks As String = "Remarks"
    ''' <summary>
    ''' 拠点ID
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Base_id As String = "Base_id"
    ''' <summary>
    ''' 登録日時
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Create_date As String = "Create_date"
    ''' <summary>
    ''' 登録者ID
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Create_user_id As String = "Create_user_id"
    ''' <summary>
    ''' 更新日時
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Update_date As String = "Update_date"
    ''' <summary>
    ''' 更新者ID
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Update_user_id As String = "Update_user_id"
    ''' <summary>
    ''' 状態フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Data_state As String = "Data_state"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub New()
        ' 処理なし
    End Sub

    ''' <summary>
    ''' 処方データ_備考ID
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Prescription_remarks_id() As String
        Get
            ' Key column for the remarks table, named table name & "_id".
            Return m_Prescription_remarks_id
        End Get
    End Property
    ''' <summary>
    ''' 患者ID
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Patient_id() As String
        Get
            ' Patient_id and Examination_date match the strings in the contact and glasses tables.
            Return m_Patient_id
        End Get
    End Property
    ''' <summary>
    ''' 診察日
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Examination_date() As String
        Get
            Return m_Examination_date
        End Get
    End Property
    ''' <summary>
    ''' 診療ユーザID
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Treatment_user_id() As String
        Get
            ' Here the user column is "Treatment_user_id", not the "Docter_id" used by the other
            ' prescription tables.
            Return m_Treatment_user_id
        End Get
    End Property
    ''' <summary>
    ''' 処方区分
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Syoho_kbn() As String
        Get
            ' Syoho_kbn holds the name of the prescription kind column. It is spelt as it stands.
            Return m_Syoho_kbn
        End Get
    End Property
    ''' <summary>
    ''' 備考
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Remarks() As String
        Get
            ' The text column here is "Remarks", while the contact table uses "Comment". The same
            ' name does not work for both.
            Return m_Remarks
        End Get
    End Property
    ''' <summary>
    ''' 拠点ID
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Base_id() As String
        Get
            ' Base_id and the audit columns after it repeat the strings used in every class here.
            Return m_Base_id
        End Get
    End Property
    ''' <summary>
    ''' 登録日時
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Create_date() As String
        Get
            Return m_Create_date
        End Get
    End Property
    ''' <summary>
    ''' 登録者ID
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Create_user_id() As String
        Get
            Return m_Create_user_id
        End Get
    End Property
    ''' <summary>
    ''' 更新日時
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Update_date() As String
        Get
            Return m_Update_date
        End Get
    End Property
    ''' <summary>
    ''' 更新者ID
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Update_user_id() As String
        Get
            Return m_Update_user_id
        End Get
    End Property
    ''' <summary>
    ''' 状態フラグ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Data_state() As String
        Get
            Return m_Data_state
        End Get
    End Property
End Class
End Namespace
