Namespace Columns

''' <summary>
''' 処方データ_コンタクト
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class Prescription_contact
    ''' <summary>
    ''' 処方データ_コンタクトID
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Prescription_contact_id As String = "Prescription_contact_id"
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
    Private Shared m_Prescription_contact_seq As String = "Prescription_contact_seq"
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
    ''' 備考
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Comment As String = "Comment"
    ''' <summary>
    ''' 商品名(右)_1
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Goods_name_r_1 As String = "Goods_name_r_1"
    ''' <summary>
    ''' 商品名(左)_1
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Goods_name_l_1 As String = "Goods_name_l_1"
    ''' <summary>
    ''' BC(右)_1
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Bc_r_1 As String = "Bc_r_1"
    ''' <summary>
    ''' PWR(右)_1
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Pwr_r_1 As String = "Pwr_r_1"
    ''' <summary>
    ''' 直径(右)_1
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Size_r_1 As String = "Size_r_1"
    ''' <summary>
    ''' 度数(右)_1
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Add_c_r_1 As String = "Add_c_r_1"
    ''' <summary>
    ''' 軸(右)_1
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Ax_r_1 As String = "Ax_r_1"
    ''' <summary>
    ''' BC(左)_1
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Bc_l_1 As String = "Bc_l_1"
    ''' <summary>
    ''' PWR(左)_1
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Pwr_l_1 As String = "Pwr_l_1"
    ''' <summary>
    ''' 直径(左)_1
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Size_l_1 As String = "Size_l_1"
    ''' <summary>
    ''' 度数(左)_1
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Add_c_l_1 As String = "Add_c_l_1"
    ''' <summary>
    ''' 軸(左)_1
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Ax_l_1 As String = "Ax_l_1"
    ''' <summary>
    ''' 商品名(右)_2
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Goods_name_r_2 As String = "Goods_name_r_2"
    ''' <summary>
    ''' 商品名(左)_2
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Goods_name_l_2 As String = "Goods_name_l_2"
    ''' <summary>
    ''' BC(右)_2
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Bc_r_2 As String = "Bc_r_2"
    ''' <summary>
    ''' PWR(右)_2
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Pwr_r_2 As String = "Pwr_r_2"
    ''' <summary>
    ''' 直径(右)_2
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Size_r_2 As String = "Size_r_2"
    ''' <summary>
    ''' 度数(右)_2
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Add_c_r_2 As String = "Add_c_r_2"
    ''' <summary>
    ''' 軸(右)_2
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Ax_r_2 As String = "Ax_r_2"
    ''' <summary>
    ''' BC(左)_2
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Bc_l_2 As String = "Bc_l_2"
    ''' <summary>
    ''' PWR(左)_2
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Pwr_l_2 As String = "Pwr_l_2"
    ''' <summary>
    ''' 直径(左)_2
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Size_l_2 As String = "Size_l_2"
    ''' <summary>
    ''' 度数(左)_2
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Add_c_l_2 As String = "Add_c_l_2"
    ''' <summary>
    ''' 軸(左)_2
    ''' </summary>
    ''' <remarks></remarks>
    Private Shared m_Ax_l_2 As String = "Ax_l_2"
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
    ''' 処方データ_コンタクトID
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Prescription_contact_id() As String
        Get
            ' Key column for the contact prescription table, named table name & "_id".
            Return m_Prescription_contact_id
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
            ' Patient_id and Examination_date appear with the same strings in the glasses and
            ' remarks tables.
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
    Public Shared ReadOnly Property Prescription_contact_seq() As String
        Get
            ' The sequence column includes the table name, so the glasses table uses
            ' "Prescription_glasses_seq" instead. Code shared by the two tables cannot use a
            ' single name for it.
            Return m_Prescription_contact_seq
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
            ' Limit_date has the same string in the glasses table.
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
            ' The string is "Docter_id" as spelt, and the glasses table uses the same spelling. A
            ' lookup by any other spelling names no column here.
            Return m_Docter_id
        End Get
    End Property
    ''' <summary>
    ''' 備考
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Comment() As String
        Get
            ' This table has a single Comment column, while the glasses table has Comment_1 and
            ' Comment_2 per set.
            Return m_Comment
        End Get
    End Property
    ''' <summary>
    ''' 商品名(右)_1
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Goods_name_r_1() As String
        Get
            ' Two sets of lens columns follow, suffixed _1 and _2, each with separate right and
            ' left columns. A name is field & "_" & eye & "_" & set; for example, "Bc", "r" and 2
            ' give "Bc_r_2".
            Return m_Goods_name_r_1
        End Get
    End Property
    ''' <summary>
    ''' 商品名(左)_1
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Goods_name_l_1() As String
        Get
            ' Goods_name puts the eye letter before the set number, like every other per-eye
            ' column here.
            Return m_Goods_name_l_1
        End Get
    End Property
    ''' <summary>
    ''' BC(右)_1
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Bc_r_1() As String
        Get
            Return m_Bc_r_1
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
            Return m_Pwr_r_1
        End Get
    End Property
    ''' <summary>
    ''' 直径(右)_1
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Size_r_1() As String
        Get
            Return m_Size_r_1
        End Get
    End Property
    ''' <summary>
    ''' 度数(右)_1
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Add_c_r_1() As String
        Get
            ' The contact table's column is named "Add_c". The glasses table uses "Add" without
            ' "_c", so names built for one table do not fit the other.
            Return m_Add_c_r_1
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
            ' Ax_r_1 has the same string in the glasses table.
            Return m_Ax_r_1
        End Get
    End Property
    ''' <summary>
    ''' BC(左)_1
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Bc_l_1() As String
        Get
            ' The left-eye columns repeat the right-eye ones with "l" in place of "r".
            Return m_Bc_l_1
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
    ''' 直径(左)_1
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Size_l_1() As String
        Get
            Return m_Size_l_1
        End Get
    End Property
    ''' <summary>
    ''' 度数(左)_1
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Add_c_l_1() As String
        Get
            Return m_Add_c_l_1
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
    ''' 商品名(右)_2
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Goods_name_r_2() As String
        Get
            ' Set 2 repeats set 1 field for field. Only the final digit differs, and only 1 and 2
            ' have getters.
            Return m_Goods_name_r_2
        End Get
    End Property
    ''' <summary>
    ''' 商品名(左)_2
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Goods_name_l_2() As String
        Get
            Return m_Goods_name_l_2
        End Get
    End Property
    ''' <summary>
    ''' BC(右)_2
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Bc_r_2() As String
        Get
            Return m_Bc_r_2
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
            Return m_Pwr_r_2
        End Get
    End Property
    ''' <summary>
    ''' 直径(右)_2
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Size_r_2() As String
        Get
            Return m_Size_r_2
        End Get
    End Property
    ''' <summary>
    ''' 度数(右)_2
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Add_c_r_2() As String
        Get
            Return m_Add_c_r_2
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
    ''' BC(左)_2
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Bc_l_2() As String
        Get
            Return m_Bc_l_2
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
    ''' 直径(左)_2
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Size_l_2() As String
        Get
            Return m_Size_l_2
        End Get
    End Property
    ''' <summary>
    ''' 度数(左)_2
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Add_c_l_2() As String
        Get
            Return m_Add_c_l_2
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
            ' Ax_l_2 is the last lens column. A set 3 has no getters.
            Return m_Ax_l_2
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
