' Supplies column-name strings in which each Shared property returns a private literal equal to
' its own name. The first name, Datsumo_karte_sum_id, is also declared with the same text in
' Datsumo_karte. Two runs of five numbered names, Ke_hutosa and Ke_mitsudo, are declared from 5
' down to 1, and the usual six-name block from Base_id to Data_state comes last.
Namespace Columns
Public NotInheritable Class Datsumo_karte_sum

	''' <summary>
	''' The Private constructor blocks instances, so callers use only the Shared members.
	''' </summary>
	Private Sub New()
		Return
	End Sub

    Private Shared m_Datsumo_karte_sum_id As String = "Datsumo_karte_sum_id"
    ''' <summary>
    ''' This text matches Datsumo_karte.Datsumo_karte_sum_id exactly. Keep the two literals in step
    ''' if either one is edited.
    ''' </summary>
    Public Shared ReadOnly Property Datsumo_karte_sum_id() As String
        Get
            Return m_Datsumo_karte_sum_id
        End Get
    End Property
    Private Shared m_Patient_no As String = "Patient_no"
    Public Shared ReadOnly Property Patient_no() As String
        Get
            Return m_Patient_no
        End Get
    End Property
    Private Shared m_Bui As String = "Bui"
    Public Shared ReadOnly Property Bui() As String
        Get
            Return m_Bui
        End Get
    End Property
    Private Shared m_Hihu_shikkan As String = "Hihu_shikkan"
    ''' <summary>
    ''' Hihu_shikkan pairs with Hihu_shikkan_memo, and Hihu_ijo pairs with Hihu_ijo_memo. The
    ''' pairing is by name only.
    ''' </summary>
    Public Shared ReadOnly Property Hihu_shikkan() As String
        Get
            Return m_Hihu_shikkan
        End Get
    End Property
    Private Shared m_Hihu_shikkan_memo As String = "Hihu_shikkan_memo"
    Public Shared ReadOnly Property Hihu_shikkan_memo() As String
        Get
            Return m_Hihu_shikkan_memo
        End Get
    End Property
    Private Shared m_Hihu_ijo As String = "Hihu_ijo"
    Public Shared ReadOnly Property Hihu_ijo() As String
        Get
            Return m_Hihu_ijo
        End Get
    End Property
    Private Shared m_Hihu_ijo_memo As String = "Hihu_ijo_memo"
    Public Shared ReadOnly Property Hihu_ijo_memo() As String
        Get
            Return m_Hihu_ijo_memo
        End Get
    End Property
    Private Shared m_Ke_hutosa_5 As String = "Ke_hutosa_5"
    ''' <summary>
    ''' The numbered names run from 5 down to 1 in declaration order. Because no initializer reads
    ''' another field, that order affects no returned value, and Ke_hutosa_5 yields "Ke_hutosa_5".
    ''' </summary>
    Public Shared ReadOnly Property Ke_hutosa_5() As String
        Get
            Return m_Ke_hutosa_5
        End Get
    End Property
    Private Shared m_Ke_hutosa_4 As String = "Ke_hutosa_4"
    Public Shared ReadOnly Property Ke_hutosa_4() As String
        Get
            Return m_Ke_hutosa_4
        End Get
    End Property
    Private Shared m_Ke_hutosa_3 As String = "Ke_hutosa_3"
    Public Shared ReadOnly Property Ke_hutosa_3() As String
        Get
            Return m_Ke_hutosa_3
        End Get
    End Property
    Private Shared m_Ke_hutosa_2 As String = "Ke_hutosa_2"
    Public Shared ReadOnly Property Ke_hutosa_2() As String
        Get
            Return m_Ke_hutosa_2
        End Get
    End Property
    Private Shared m_Ke_hutosa_1 As String = "Ke_hutosa_1"
    Public Shared ReadOnly Property Ke_hutosa_1() As String
        Get
            Return m_Ke_hutosa_1
        End Get
    End Property
    Private Shared m_Ke_mitsudo_5 As String = "Ke_mitsudo_5"
    ''' <summary>
    ''' Ke_mitsudo_5 to Ke_mitsudo_1 mirror the Ke_hutosa run. A sixth level would need a new field
    ''' and property in each run.
    ''' </summary>
    Public Shared ReadOnly Property Ke_mitsudo_5() As String
        Get
            Return m_Ke_mitsudo_5
        End Get
    End Property
    Private Shared m_Ke_mitsudo_4 As String = "Ke_mitsudo_4"
    Public Shared ReadOnly Property Ke_mitsudo_4() As String
        Get
            Return m_Ke_mitsudo_4
        End Get
    End Property
    Private Shared m_Ke_mitsudo_3 As String = "Ke_mitsudo_3"
    Public Shared ReadOnly Property Ke_mitsudo_3() As String
        Get
            Return m_Ke_mitsudo_3
        End Get
    End Property
    Private Shared m_Ke_mitsudo_2 As String = "Ke_mitsudo_2"
    Public Shared ReadOnly Property Ke_mitsudo_2() As String
        Get
            Return m_Ke_mitsudo_2
        End Get
    End Property
    Private Shared m_Ke_mitsudo_1 As String = "Ke_mitsudo_1"
    Public Shared ReadOnly Property Ke_mitsudo_1() As String
        Get
            Return m_Ke_mitsudo_1
        End Get
    End Property
    Private Shared m_Base_id As String = "Base_id"
    ''' <summary>
    ''' The trailing six names have the same text as in the other classes here.
    ''' </summary>
    Public Shared ReadOnly Property Base_id() As String
        Get
            Return m_Base_id
        End Get
    End Property
    Private Shared m_Create_date As String = "Create_date"
    Public Shared ReadOnly Property Create_date() As String
        Get
            Return m_Create_date
        End Get
    End Property
    Private Shared m_Create_user_id As String = "Create_user_id"
    Public Shared ReadOnly Property Create_user_id() As String
        Get
            Return m_Create_user_id
        End Get
    End Property
    Private Shared m_Update_date As String = "Update_date"
    Public Shared ReadOnly Property Update_date() As String
        Get
            Return m_Update_date
        End Get
    End Property
    Private Shared m_Update_user_id As String = "Update_user_id"
    Public Shared ReadOnly Property Update_user_id() As String
        Get
            Return m_Update_user_id
        End Get
    End Property
    Private Shared m_Data_state As String = "Data_state"
    Public Shared ReadOnly Property Data_state() As String
        Get
            Return m_Data_state
        End Get
    End Property

End Class
End Namespace
