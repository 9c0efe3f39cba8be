' Holds the field-name strings of a price layout as shared read-only properties, each backed by a
' private shared literal equal to its name. Tmp_price_id leads, then the
' Treatment_goods_kbn/Treatment_goods_id pair and Price, and the Base_id to Data_state group
' closes the list. No instance can be created.
Namespace Columns
Public NotInheritable Class Tmp_price
    ''' <summary>
    ''' Private constructor; only the shared members are usable.
    ''' </summary>
    Private Sub New()

    End Sub

    Private Shared m_Tmp_price_id As String = "Tmp_price_id"
    Public Shared ReadOnly Property Tmp_price_id As String
        Get
            Return m_Tmp_price_id
        End Get
    End Property

    ''' <summary>
    ''' Treatment_goods_kbn and Treatment_goods_id share one prefix and are distinct strings;
    ''' Stock_history uses "Goods_id" without that prefix.
    ''' </summary>
    Private Shared m_Treatment_goods_kbn As String = "Treatment_goods_kbn"
    Public Shared ReadOnly Property Treatment_goods_kbn As String
        Get
            Return m_Treatment_goods_kbn
        End Get
    End Property

    Private Shared m_Treatment_goods_id As String = "Treatment_goods_id"
    Public Shared ReadOnly Property Treatment_goods_id As String
        Get
            Return m_Treatment_goods_id
        End Get
    End Property

    ''' <summary>
    ''' Returns "Price"; the class's first member is "Tmp_price_id", which keeps the prefix.
    ''' </summary>
    Private Shared m_Price As String = "Price"
    Public Shared ReadOnly Property Price As String
        Get
            Return m_Price
        End Get
    End Property

    Private Shared m_Base_id As String = "Base_id"
    Public Shared ReadOnly Property Base_id As String
        Get
            Return m_Base_id
        End Get
    End Property

    Private Shared m_Create_date As String = "Create_date"
    Public Shared ReadOnly Property Create_date As String
        Get
            Return m_Create_date
        End Get
    End Property

    Private Shared m_Create_user_id As String = "Create_user_id"
    Public Shared ReadOnly Property Create_user_id As String
        Get
            Return m_Create_user_id
        End Get
    End Property

    Private Shared m_Update_date As String = "Update_date"
    Public Shared ReadOnly Property Update_date As String
        Get
            Return m_Update_date
        End Get
    End Property

    Private Shared m_Update_user_id As String = "Update_user_id"
    Public Shared ReadOnly Property Update_user_id As String
        Get
            Return m_Update_user_id
        End Get
    End Property

    Private Shared m_Data_state As String = "Data_state"
    Public Shared ReadOnly Property Data_state As String
        Get
            Return m_Data_state
        End Get
    End Property

End Class
End Namespace
