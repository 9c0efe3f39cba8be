' Defines fixed name strings for Drug_name as shared read-only properties, each getter returning a
' private shared field set by its initializer to the property's own name. Zaikei matches
' Drugs.Zaikei, Remark matches Drugs_generic.Remark, and Start_date and End_date match both of
' those classes. The class name equals the Drug_name property found in Drugs and
' Drugallergy_yakutbl_view; inside those classes the simple name Drug_name resolves to the
' property, so this type has to be written as Columns.Drug_name there.
Namespace Columns
Public NotInheritable Class Drug_name
    Public Shared ReadOnly Property Zaikei As String
        Get
            Return m_Zaikei
        End Get
    End Property
    Private Shared m_Zaikei As String = "Zaikei" '剤形
    
    ''' <summary>
    ''' Drug_name_code, Drug_name_name and their siblings keep the Drug_name_ prefix in the returned
    ''' text, so "Drug_name_name" does not equal the "Drug_name" returned by Drugs.Drug_name.
    ''' </summary>
    Public Shared ReadOnly Property Drug_name_code As String
        Get
            Return m_Drug_name_code
        End Get
    End Property
    Private Shared m_Drug_name_code As String = "Drug_name_code" '商品名:収載医薬品コード
    
    Public Shared ReadOnly Property Drug_name_name As String
        Get
            Return m_Drug_name_name
        End Get
    End Property
    Private Shared m_Drug_name_name As String = "Drug_name_name" '商品名:商品名
    
    Public Shared ReadOnly Property Ingredient_name As String
        Get
            Return m_Ingredient_name
        End Get
    End Property
    Private Shared m_Ingredient_name As String = "Ingredient_name" '商品名:成分名
    
    Public Shared ReadOnly Property Kikaku_name As String
        Get
            Return m_Kikaku_name
        End Get
    End Property
    Private Shared m_Kikaku_name As String = "Kikaku_name" '商品名:規格名
    
    ''' <summary>
    ''' Low_amount is a different key from Drugs.Amount and Drugs.Old_amount; the three strings do
    ''' not match one another.
    ''' </summary>
    Public Shared ReadOnly Property Low_amount As String
        Get
            Return m_Low_amount
        End Get
    End Property
    Private Shared m_Low_amount As String = "Low_amount" '商品名:薬価
    
    Public Shared ReadOnly Property Remark As String
        Get
            Return m_Remark
        End Get
    End Property
    Private Shared m_Remark As String = "Remark" '備考
    
    ''' <summary>
    ''' Kasan_kb and Reigai_code have no same-named key elsewhere in this namespace.
    ''' </summary>
    Public Shared ReadOnly Property Kasan_kb As String
        Get
            Return m_Kasan_kb
        End Get
    End Property
    Private Shared m_Kasan_kb As String = "Kasan_kb" '加算区分
    
    Public Shared ReadOnly Property Reigai_code As String
        Get
            Return m_Reigai_code
        End Get
    End Property
    Private Shared m_Reigai_code As String = "Reigai_code" '例外処理有/無
    
    Public Shared ReadOnly Property Start_date As String
        Get
            Return m_Start_date
        End Get
    End Property
    Private Shared m_Start_date As String = "Start_date" '適用開始年月
    
    Public Shared ReadOnly Property End_date As String
        Get
            Return m_End_date
        End Get
    End Property
    Private Shared m_End_date As String = "End_date" '適用終了年月
    
    Public Shared ReadOnly Property Create_date As String
        Get
            Return m_Create_date
        End Get
    End Property
    Private Shared m_Create_date As String = "Create_date" '作成日時
    
    Public Shared ReadOnly Property Create_user_id As String
        Get
            Return m_Create_user_id
        End Get
    End Property
    Private Shared m_Create_user_id As String = "Create_user_id" '作成者ID
    
    Public Shared ReadOnly Property Update_date As String
        Get
            Return m_Update_date
        End Get
    End Property
    Private Shared m_Update_date As String = "Update_date" '更新日時
    
    Public Shared ReadOnly Property Update_user_id As String
        Get
            Return m_Update_user_id
        End Get
    End Property
    Private Shared m_Update_user_id As String = "Update_user_id" '更新者ID
    
    Public Shared ReadOnly Property Data_state As String
        Get
            Return m_Data_state
        End Get
    End Property
    Private Shared m_Data_state As String = "Data_state" 'データステータス
    
    ''' <summary>
    ''' Private; the class is used only through its shared getters.
    ''' </summary>
    Private Sub New()
    End Sub
End Class
End Namespace
