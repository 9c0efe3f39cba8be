' Exposes the fourteen column names of a table keyed by Gpcode_id as shared read-only strings,
' each equal to its property name. The class has no instance members. Each property returns its
' private shared field, which is set once by its initializer on first use of the type. It shares
' Seq, Expire_date and the audit names with other column classes, so those return equal strings
' across classes.
Namespace Columns
Public NotInheritable Class Gpcode
     'Gpcode_id
    Private Shared m_Gpcode_id As String = "Gpcode_id"
     'Gpcode名称
    Private Shared m_Gpcode_name As String = "Gpcode_name"
     '分類id
    Private Shared m_Category_id As String = "Category_id"
     '拡張項目1
    Private Shared m_Ex_item1 As String = "Ex_item1"
     '拡張項目2
    Private Shared m_Ex_item2 As String = "Ex_item2"
     '拡張項目3
    Private Shared m_Ex_item3 As String = "Ex_item3"
     'シーケンス
    Private Shared m_Seq As String = "Seq"
     '有効期限日
    Private Shared m_Expire_date As String = "Expire_date"
     '事業所ID
    Private Shared m_Base_id As String = "Base_id"
     '作成日付
    Private Shared m_Create_date As String = "Create_date"
     '作成者ID
    Private Shared m_Create_user_id As String = "Create_user_id"
     '更新日付
    Private Shared m_Update_date As String = "Update_date"
     '更新者ID
    Private Shared m_Update_user_id As String = "Update_user_id"
     'データ状態
    Private Shared m_Data_state As String = "Data_state"

    ''' <summary>
    ''' The constructor is private to stop instantiation.
    ''' </summary>
    Private Sub New()
    End Sub
    Public Shared ReadOnly Property Gpcode_id() As String
        Get
            Return m_Gpcode_id
        End Get
    End Property
    Public Shared ReadOnly Property Gpcode_name() As String
        Get
            Return m_Gpcode_name
        End Get
    End Property
    ''' <summary>
    ''' Returns "Category_id". Infection uses "Infection_category" for its own category, so the two
    ''' names are not interchangeable.
    ''' </summary>
    Public Shared ReadOnly Property Category_id() As String
        Get
            Return m_Category_id
        End Get
    End Property
    ''' <summary>
    ''' Ex_item1 to Ex_item3 differ only in their final digit and return "Ex_item1", "Ex_item2" and
    ''' "Ex_item3". A slip in that digit still compiles and names another column.
    ''' </summary>
    Public Shared ReadOnly Property Ex_item1() As String
        Get
            Return m_Ex_item1
        End Get
    End Property
    Public Shared ReadOnly Property Ex_item2() As String
        Get
            Return m_Ex_item2
        End Get
    End Property
    Public Shared ReadOnly Property Ex_item3() As String
        Get
            Return m_Ex_item3
        End Get
    End Property
    Public Shared ReadOnly Property Seq() As String
        Get
            Return m_Seq
        End Get
    End Property
    ''' <summary>
    ''' Expire_date is the same string as Goods.Expire_date and Infection.Expire_date.
    ''' </summary>
    Public Shared ReadOnly Property Expire_date() As String
        Get
            Return m_Expire_date
        End Get
    End Property
    Public Shared ReadOnly Property Base_id() As String
        Get
            Return m_Base_id
        End Get
    End Property
    Public Shared ReadOnly Property Create_date() As String
        Get
            Return m_Create_date
        End Get
    End Property
    Public Shared ReadOnly Property Create_user_id() As String
        Get
            Return m_Create_user_id
        End Get
    End Property
    Public Shared ReadOnly Property Update_date() As String
        Get
            Return m_Update_date
        End Get
    End Property
    Public Shared ReadOnly Property Update_user_id() As String
        Get
            Return m_Update_user_id
        End Get
    End Property
    Public Shared ReadOnly Property Data_state() As String
        Get
            Return m_Data_state
        End Get
    End Property


End Class
End Namespace
