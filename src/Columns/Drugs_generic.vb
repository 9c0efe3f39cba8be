' Supplies fixed name strings for Drugs_generic as shared read-only getters over private shared
' fields, each initialized to the property's own name. Yakkakizyun_code, Henkou_date and
' Keika_date match the same keys in Drugs, so a row keyed by Drugs.Yakkakizyun_code can be
' compared with one keyed here by an identical string. Remark, Start_date and End_date match
' Drug_name, and Base_id with the audit keys matches the other classes.
Namespace Columns
Public NotInheritable Class Drugs_generic
    Public Shared ReadOnly Property Drugs_generic_id As String
        Get
            Return m_Drugs_generic_id
        End Get
    End Property
    Private Shared m_Drugs_generic_id As String = "Drugs_generic_id" 'ジェネリックID
    
    Public Shared ReadOnly Property Yakkakizyun_code As String
        Get
            Return m_Yakkakizyun_code
        End Get
    End Property
    Private Shared m_Yakkakizyun_code As String = "Yakkakizyun_code" '薬価基準コード
    
    ''' <summary>
    ''' Ingredients_name, with an s, differs from Drug_name.Ingredient_name, so the two keys do not
    ''' match.
    ''' </summary>
    Public Shared ReadOnly Property Ingredients_name As String
        Get
            Return m_Ingredients_name
        End Get
    End Property
    Private Shared m_Ingredients_name As String = "Ingredients_name" '有効成分名
    
    ''' <summary>
    ''' Name returns "Name", the same text as Dosage.Name; inside this class an unqualified Name
    ''' means this property.
    ''' </summary>
    Public Shared ReadOnly Property Name As String
        Get
            Return m_Name
        End Get
    End Property
    Private Shared m_Name As String = "Name" '名称
    
    ''' <summary>
    ''' Generic_kbn is a distinct string from the kbn keys in Drugs such as Henkou_kbn.
    ''' </summary>
    Public Shared ReadOnly Property Generic_kbn As String
        Get
            Return m_Generic_kbn
        End Get
    End Property
    Private Shared m_Generic_kbn As String = "Generic_kbn" '区分
    
    Public Shared ReadOnly Property Henkou_date As String
        Get
            Return m_Henkou_date
        End Get
    End Property
    Private Shared m_Henkou_date As String = "Henkou_date" '変更年月日
    
    Public Shared ReadOnly Property Keika_date As String
        Get
            Return m_Keika_date
        End Get
    End Property
    Private Shared m_Keika_date As String = "Keika_date" '経過措置期間
    
    Public Shared ReadOnly Property Remark As String
        Get
            Return m_Remark
        End Get
    End Property
    Private Shared m_Remark As String = "Remark" '備考
    
    Public Shared ReadOnly Property Start_date As String
        Get
            Return m_Start_date
        End Get
    End Property
    Private Shared m_Start_date As String = "Start_date" '適用開始日
    
    Public Shared ReadOnly Property End_date As String
        Get
            Return m_End_date
        End Get
    End Property
    Private Shared m_End_date As String = "End_date" '終了日
    
    ''' <summary>
    ''' Base_id here gives the same "Base_id" as Dr_diagnosis and Document, unlike Drugs, which has
    ''' Base_name instead.
    ''' </summary>
    Public Shared ReadOnly Property Base_id As String
        Get
            Return m_Base_id
        End Get
    End Property
    Private Shared m_Base_id As String = "Base_id" '紐付
    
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
    ''' Private; the class is used only through its shared getters and cannot be created outside.
    ''' </summary>
    Private Sub New()
    End Sub
End Class
End Namespace
