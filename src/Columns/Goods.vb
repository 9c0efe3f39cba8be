' Gives the column names of a goods table as shared read-only string properties. Each property
' returns a private shared string spelled exactly like itself, so Goods.Jan_code returns
' "Jan_code". There is no instance state or logic: the strings are set by field initializers
' before the first read, and nothing here reassigns them. With twenty-three names it is the widest
' of these column classes. Because every property is a String, passing the wrong one compiles, and
' only the returned text tells the columns apart.
Namespace Columns
Public NotInheritable Class Goods
     '商品レベル
    Private Shared m_Level As String = "Level"
     '商品ID
    Private Shared m_Goods_id As String = "Goods_id"
     '商品親ID
    Private Shared m_Parent_goods_id As String = "Parent_goods_id"
     '商品名
    Private Shared m_Goods_name As String = "Goods_name"
     '短縮名
    Private Shared m_Short_name As String = "Short_name"
     '規格
    Private Shared m_Standard As String = "Standard"
     'JANコード
    Private Shared m_Jan_code As String = "Jan_code"
     '製造元分類ID
    Private Shared m_Maker_id As String = "Maker_id"
     '販売元分類ID
    Private Shared m_Saler_id As String = "Saler_id"
     '価格
    Private Shared m_Price As String = "Price"
     '在庫点数
    Private Shared m_Stock_point As String = "Stock_point"
     '売上点数加算フラグ
    Private Shared m_Sale_flag As String = "Sale_flag"
     '成績加算フラグ
    Private Shared m_Point_flag As String = "Point_flag"
     'シーケンス
    Private Shared m_Seq As String = "Seq"
     '有効期限日
    Private Shared m_Expire_date As String = "Expire_date"
     '仕入時原価
    Private Shared m_Purchase_price As String = "Purchase_price"
     '会計単位ID
    Private Shared m_Accounting_unit_id As String = "Accounting_unit_id"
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
    ''' Private, so Goods cannot be instantiated or used as a base; all access is through the shared
    ''' properties.
    ''' </summary>
    Private Sub New()
    End Sub
    ''' <summary>
    ''' Returns "Level", the first of the twenty-three names. The property order follows the field
    ''' order but has no effect at run time.
    ''' </summary>
    Public Shared ReadOnly Property Level() As String
        Get
            Return m_Level
        End Get
    End Property
    Public Shared ReadOnly Property Goods_id() As String
        Get
            Return m_Goods_id
        End Get
    End Property
    ''' <summary>
    ''' Parent_goods_id is its own name, separate from Goods_id, and returns "Parent_goods_id".
    ''' </summary>
    Public Shared ReadOnly Property Parent_goods_id() As String
        Get
            Return m_Parent_goods_id
        End Get
    End Property
    Public Shared ReadOnly Property Goods_name() As String
        Get
            Return m_Goods_name
        End Get
    End Property
    Public Shared ReadOnly Property Short_name() As String
        Get
            Return m_Short_name
        End Get
    End Property
    ''' <summary>
    ''' Returns "Standard", the same string as Inspection_data.Standard, so the two properties give
    ''' equal text even though they belong to different tables.
    ''' </summary>
    Public Shared ReadOnly Property Standard() As String
        Get
            Return m_Standard
        End Get
    End Property
    Public Shared ReadOnly Property Jan_code() As String
        Get
            Return m_Jan_code
        End Get
    End Property
    Public Shared ReadOnly Property Maker_id() As String
        Get
            Return m_Maker_id
        End Get
    End Property
    Public Shared ReadOnly Property Saler_id() As String
        Get
            Return m_Saler_id
        End Get
    End Property
    ''' <summary>
    ''' Price and Purchase_price are two distinct names. Choosing the wrong one still compiles and
    ''' reads the other column.
    ''' </summary>
    Public Shared ReadOnly Property Price() As String
        Get
            Return m_Price
        End Get
    End Property
    Public Shared ReadOnly Property Stock_point() As String
        Get
            Return m_Stock_point
        End Get
    End Property
    ''' <summary>
    ''' Sale_flag and Point_flag both end in _flag but are different strings. Swapping the two
    ''' properties in a caller changes which column is used, with no compile error.
    ''' </summary>
    Public Shared ReadOnly Property Sale_flag() As String
        Get
            Return m_Sale_flag
        End Get
    End Property
    Public Shared ReadOnly Property Point_flag() As String
        Get
            Return m_Point_flag
        End Get
    End Property
    Public Shared ReadOnly Property Seq() As String
        Get
            Return m_Seq
        End Get
    End Property
    Public Shared ReadOnly Property Expire_date() As String
        Get
            Return m_Expire_date
        End Get
    End Property
    Public Shared ReadOnly Property Purchase_price() As String
        Get
            Return m_Purchase_price
        End Get
    End Property
    Public Shared ReadOnly Property Accounting_unit_id() As String
        Get
            Return m_Accounting_unit_id
        End Get
    End Property
    ''' <summary>
    ''' Base_id through Data_state match the audit names in the sibling column classes letter for
    ''' letter.
    ''' </summary>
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
