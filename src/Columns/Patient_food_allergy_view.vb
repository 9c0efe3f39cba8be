' Supplies the fixed name strings for a patient food-allergy view. It repeats every entry of
' Patient_food_allergy and adds FoodName after Food_code. Each Shared ReadOnly property returns a
' private Shared field holding its own identifier, so FoodName yields "FoodName". The class has no
' instances, and its fields are set once by their initialisers.
Namespace Columns
''' <summary>
''' 患者食物アレルギービュー
''' </summary>
Public NotInheritable Class Patient_food_allergy_view

    ''' <summary>
    ''' Private so the class is used only through its Shared names.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>食物アレルギーID</summary>
    Public Shared ReadOnly Property Food_allergy_id As String 
        Get
            Return  m_Food_allergy_id
        End Get
    End Property
    Private Shared m_Food_allergy_id As String = "Food_allergy_id" 

    ''' <summary>患者ID</summary>
    Public Shared ReadOnly Property Patient_id As String 
        Get
            Return  m_Patient_id
        End Get
    End Property
    Private Shared m_Patient_id As String = "Patient_id" 

    ''' <summary>食物コード</summary>
    Public Shared ReadOnly Property Food_code As String 
        Get
            Return  m_Food_code
        End Get
    End Property
    ''' <summary>
    ''' Same "Food_code" text as in Patient_food_allergy, but stored in this class's own field.
    ''' </summary>
    Private Shared m_Food_code As String = "Food_code" 

    ''' <summary>食品名</summary>
    Public Shared ReadOnly Property FoodName As String 
        Get
            Return  m_FoodName
        End Get
    End Property
    ''' <summary>
    ''' Unlike every other key shown, this one uses mixed case with no underscore, "FoodName". A
    ''' caller that writes "Food_name" or "Foodname" will not match the value returned here.
    ''' </summary>
    Private Shared m_FoodName As String = "FoodName" 

    ''' <summary>入力日付</summary>
    Public Shared ReadOnly Property Input_date As String 
        Get
            Return  m_Input_date
        End Get
    End Property
    ''' <summary>
    ''' Returns "Input_date", the same text as in the table-side food-allergy class.
    ''' </summary>
    Private Shared m_Input_date As String = "Input_date" 

    ''' <summary>拠点ID</summary>
    Public Shared ReadOnly Property Base_id As String 
        Get
            Return  m_Base_id
        End Get
    End Property
    Private Shared m_Base_id As String = "Base_id" 

    ''' <summary>作成日時</summary>
    Public Shared ReadOnly Property Create_date As String 
        Get
            Return  m_Create_date
        End Get
    End Property
    Private Shared m_Create_date As String = "Create_date" 

    ''' <summary>作成者ID</summary>
    Public Shared ReadOnly Property Create_user_id As String 
        Get
            Return  m_Create_user_id
        End Get
    End Property
    Private Shared m_Create_user_id As String = "Create_user_id" 

    ''' <summary>更新日時</summary>
    Public Shared ReadOnly Property Update_date As String 
        Get
            Return  m_Update_date
        End Get
    End Property
    Private Shared m_Update_date As String = "Update_date" 

    ''' <summary>更新者ID</summary>
    Public Shared ReadOnly Property Update_user_id As String 
        Get
            Return  m_Update_user_id
        End Get
    End Property
    Private Shared m_Update_user_id As String = "Update_user_id" 

    ''' <summary>データ状態</summary>
    Public Shared ReadOnly Property Data_state As String 
        Get
            Return  m_Data_state
        End Get
    End Property
    Private Shared m_Data_state As String = "Data_state" 

End Class
End Namespace
