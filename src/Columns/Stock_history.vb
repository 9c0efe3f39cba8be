' Holds the field-name strings of a stock history layout as shared read-only properties, each
' backed by a private shared literal equal to its name. Its own id is followed by Goods_id,
' Inout_date, Inout_kbn, Order_count, Reason and Account_line_id, then the Base_id to Data_state
' group shared with Staff_job and others. Since the class cannot be instantiated, every name is
' read as Columns.Stock_history.Member.
Namespace Columns
Public NotInheritable Class Stock_history
    ''' <summary>
    ''' Private constructor; only the shared members are usable.
    ''' </summary>
    Private Sub New()

    End Sub

    Private Shared m_Stock_history_id As String = "Stock_history_id"
    Public Shared ReadOnly Property Stock_history_id As String
        Get
            Return m_Stock_history_id
        End Get
    End Property

    Private Shared m_Goods_id As String = "Goods_id"
    Public Shared ReadOnly Property Goods_id As String
        Get
            Return m_Goods_id
        End Get
    End Property

    Private Shared m_Inout_date As String = "Inout_date"
    Public Shared ReadOnly Property Inout_date As String
        Get
            Return m_Inout_date
        End Get
    End Property

    ''' <summary>
    ''' Returns "Inout_kbn" exactly as written; Tax_kbn and Priority_kbn end with the same suffix in
    ''' other classes.
    ''' </summary>
    Private Shared m_Inout_kbn As String = "Inout_kbn"
    Public Shared ReadOnly Property Inout_kbn As String
        Get
            Return m_Inout_kbn
        End Get
    End Property

    ''' <summary>
    ''' Returns "Order_count"; this is the only member here with a _count suffix.
    ''' </summary>
    Private Shared m_Order_count As String = "Order_count"
    Public Shared ReadOnly Property Order_count As String
        Get
            Return m_Order_count
        End Get
    End Property

    Private Shared m_Reason As String = "Reason"
    Public Shared ReadOnly Property Reason As String
        Get
            Return m_Reason
        End Get
    End Property

    ''' <summary>
    ''' Returns "Account_line_id", a second _id name alongside Goods_id beside the record's own
    ''' Stock_history_id.
    ''' </summary>
    Private Shared m_Account_line_id As String = "Account_line_id"
    Public Shared ReadOnly Property Account_line_id As String
        Get
            Return m_Account_line_id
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
