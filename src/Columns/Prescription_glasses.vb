Namespace Columns

''' <summary>
''' 処方データ_メガネ
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class Prescription_glasses
    ''' <summary>
    ''' 処方データ_メガネID
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Prescription_glasses_id As String = "Prescription_glasses_id"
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
    ''' 処方連番
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Prescription_glasses_seq As String = "Prescription_glasses_seq"
    ''' <summary>
    ''' 期限日
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Limit_date As String = "Limit_date"
    ''' <summary>
    ''' 担当医ID
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Docter_id As String = "Docter_id"
    ''' <summary>
    ''' PWR(右)_1
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Pwr_r_1 As String = "Pwr_r_1"
    ''' <summary>
    ''' C(右)_1
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_C_r_1 As String = "C_r_1"
    ''' <summary>
    ''' 軸(右)_1
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Ax_r_1 As String = "Ax_r_1"
    ''' <summary>
    ''' Add(右)_1
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Add_r_1 As String = "Add_r_1"
    ''' <summary>
    ''' PWR(左)_1
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Pwr_l_1 As String = "Pwr_l_1"
    ''' <summary>
    ''' C(左)_1
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_C_l_1 As String = "C_l_1"
    ''' <summary>
    ''' 軸(左)_1
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Ax_l_1 As String = "Ax_l_1"
    ''' <summary>
    ''' Add(左)_1
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Add_l_1 As String = "Add_l_1"
    ''' <summary>
    ''' PD_1
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Pd_1 As String = "Pd_1"
    ''' <summary>
    ''' 遠_1
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Far_1 As String = "Far_1"
    ''' <summary>
    ''' 近_1
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Near_1 As String = "Near_1"
    ''' <summary>
    ''' 傾度_1
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Tilting_1 As String = "Tilting_1"
    ''' <summary>
    ''' プリズム(右)_1
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Prism_r_1 As String = "Prism_r_1"
    ''' <summary>
    ''' プリズム(左)_1
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Prism_l_1 As String = "Prism_l_1"
    ''' <summary>
    ''' コメント_1
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Comment_1 As String = "Comment_1"
    ''' <summary>
    ''' PWR(右)_2
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Pwr_r_2 As String = "Pwr_r_2"
    ''' <summary>
    ''' C(右)_2
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_C_r_2 As String = "C_r_2"
    ''' <summary>
    ''' 軸(右)_2
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Ax_r_2 As String = "Ax_r_2"
    ''' <summary>
    ''' Add(右)_2
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Add_r_2 As String = "Add_r_2"
    ''' <summary>
    ''' PWR(左)_2
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Pwr_l_2 As String = "Pwr_l_2"
    ''' <summary>
    ''' C(左)_2
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_C_l_2 As String = "C_l_2"
    ''' <summary>
    ''' 軸(左)_2
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Ax_l_2 As String = "Ax_l_2"
    ''' <summary>
    ''' Add(左)_2
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Add_l_2 As String = "Add_l_2"
    ''' <summary>
    ''' PD_2
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Pd_2 As String = "Pd_2"
    ''' <summary>
    ''' 遠_2
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Far_2 As String = "Far_2"
    ''' <summary>
    ''' 近_2
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Near_2 As String = "Near_2"
    ''' <summary>
    ''' 傾度_2
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Tilting_2 As String = "Tilting_2"
    ''' <summary>
    ''' プリズム(右)_2
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Prism_r_2 As String = "Prism_r_2"
    ''' <summary>
    ''' プリズム(左)_2
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Prism_l_2 As String = "Prism_l_2"
    ''' <summary>
    ''' コメント_2
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Comment_2 As String = "Comment_2"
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
    ''' 処方データ_メガネID
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Prescription_glasses_id() As String
        Get
            ' Key column for the glasses prescription table, named table name & "_id".
            Return m_Prescription_glasses_id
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
    ''' 処方連番
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Prescription_glasses_seq() As String
        Get
            ' The sequence column is named after this table, unlike Prescription_contact_seq.
            Return m_Prescription_glasses_seq
        End Get
    End Property
    ''' <summary>
    ''' 期限日
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Limit_date() As String
        Get
            Return m_Limit_date
        End Get
    End Property
    ''' <summary>
    ''' 担当医ID
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Docter_id() As String
        Get
            ' The same "Docter_id" spelling is used as in the contact table.
            Return m_Docter_id
        End Get
    End Property
    ''' <summary>
    ''' PWR(右)_1
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Pwr_r_1() As String
        Get
            ' Pwr, Ax and the eye and set suffixes use the same strings as the contact table. The
            ' same name can exist in both tables.
            Return m_Pwr_r_1
        End Get
    End Property
    ''' <summary>
    ''' C(右)_1
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property C_r_1() As String
        Get
            ' The column is named "C" here, while the contact table has "Add_c" for its
            ' corresponding field.
            Return m_C_r_1
        End Get
    End Property
    ''' <summary>
    ''' 軸(右)_1
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Ax_r_1() As String
        Get
            Return m_Ax_r_1
        End Get
    End Property
    ''' <summary>
    ''' Add(右)_1
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Add_r_1() As String
        Get
            ' "Add_r_1" is a different string from the contact table's "Add_c_r_1". Each table
            ' needs its own form.
            Return m_Add_r_1
        End Get
    End Property
    ''' <summary>
    ''' PWR(左)_1
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Pwr_l_1() As String
        Get
            Return m_Pwr_l_1
        End Get
    End Property
    ''' <summary>
    ''' C(左)_1
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property C_l_1() As String
        Get
            Return m_C_l_1
        End Get
    End Property
    ''' <summary>
    ''' 軸(左)_1
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Ax_l_1() As String
        Get
            Return m_Ax_l_1
        End Get
    End Property
    ''' <summary>
    ''' Add(左)_1
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Add_l_1() As String
        Get
            Return m_Add_l_1
        End Get
    End Property
    ''' <summary>
    ''' PD_1
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Pd_1() As String
        Get
            ' Pd, Far, Near and Tilting have no eye letter, only the set number. There is one
            ' column per set, not one per eye.
            Return m_Pd_1
        End Get
    End Property
    ''' <summary>
    ''' 遠_1
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Far_1() As String
        Get
            Return m_Far_1
        End Get
    End Property
    ''' <summary>
    ''' 近_1
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Near_1() As String
        Get
            Return m_Near_1
        End Get
    End Property
    ''' <summary>
    ''' 傾度_1
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Tilting_1() As String
        Get
            Return m_Tilting_1
        End Get
    End Property
    ''' <summary>
    ''' プリズム(右)_1
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Prism_r_1() As String
        Get
            ' Prism does carry the eye letter: field & "_" & eye & "_" & set, such as "Prism_l_1".
            Return m_Prism_r_1
        End Get
    End Property
    ''' <summary>
    ''' プリズム(左)_1
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Prism_l_1() As String
        Get
            Return m_Prism_l_1
        End Get
    End Property
    ''' <summary>
    ''' コメント_1
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Comment_1() As String
        Get
            ' Comment_1 is one column per set. The eye-free form is field & "_" & set.
            Return m_Comment_1
        End Get
    End Property
    ''' <summary>
    ''' PWR(右)_2
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Pwr_r_2() As String
        Get
            ' Set 2 repeats set 1 field for field. Only the digit 2 differs, and no set 3 exists.
            Return m_Pwr_r_2
        End Get
    End Property
    ''' <summary>
    ''' C(右)_2
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property C_r_2() As String
        Get
            Return m_C_r_2
        End Get
    End Property
    ''' <summary>
    ''' 軸(右)_2
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Ax_r_2() As String
        Get
            Return m_Ax_r_2
        End Get
    End Property
    ''' <summary>
    ''' Add(右)_2
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Add_r_2() As String
        Get
            Return m_Add_r_2
        End Get
    End Property
    ''' <summary>
    ''' PWR(左)_2
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Pwr_l_2() As String
        Get
            Return m_Pwr_l_2
        End Get
    End Property
    ''' <summary>
    ''' C(左)_2
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property C_l_2() As String
        Get
            Return m_C_l_2
        End Get
    End Property
    ''' <summary>
    ''' 軸(左)_2
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Ax_l_2() As String
        Get
            Return m_Ax_l_2
        End Get
    End Property
    ''' <summary>
    ''' Add(左)_2
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Add_l_2() As String
        Get
            Return m_Add_l_2
        End Get
    End Property
    ''' <summary>
    ''' PD_2
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Pd_2() As String
        Get
            Return m_Pd_2
        End Get
    End Property
    ''' <summary>
    ''' 遠_2
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Far_2() As String
        Get
            Return m_Far_2
        End Get
    End Property
    ''' <summary>
    ''' 近_2
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Near_2() As String
        Get
            Return m_Near_2
        End Get
    End Property
    ''' <summary>
    ''' 傾度_2
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Tilting_2() As String
        Get
            Return m_Tilting_2
        End Get
    End Property
    ''' <summary>
    ''' プリズム(右)_2
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Prism_r_2() As String
        Get
            Return m_Prism_r_2
        End Get
    End Property
    ''' <summary>
    ''' プリズム(左)_2
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Prism_l_2() As String
        Get
            Return m_Prism_l_2
        End Get
    End Property
    ''' <summary>
    ''' コメント_2
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Comment_2() As String
        Get
            ' Comment_2 is the last set column before Base_id and the audit columns.
            Return m_Comment_2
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
