' Supplies column-name strings with the same private-field-plus-getter pattern as
' Course_search_view, where each Shared property returns a literal equal to its own name. The list
' starts with Datsumo_karte_id and then Datsumo_karte_sum_id. The second of these has the same
' text as the first name in Datsumo_karte_sum, so both classes return the identical string for it.
Namespace Columns
Public NotInheritable Class Datsumo_karte

	''' <summary>
	''' The Private constructor and the NotInheritable class mean members are used only through the
	''' class name, and no instance can exist.
	''' </summary>
	Private Sub New()
		Return
	End Sub

    Private Shared m_Datsumo_karte_id As String = "Datsumo_karte_id"
    Public Shared ReadOnly Property Datsumo_karte_id() As String
        Get
            Return m_Datsumo_karte_id
        End Get
    End Property
    Private Shared m_Datsumo_karte_sum_id As String = "Datsumo_karte_sum_id"
    ''' <summary>
    ''' Datsumo_karte_sum declares this same text. Changing one literal without the other would make
    ''' the two classes return different strings for what reads as the same name.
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
    Private Shared m_Seq As String = "Seq"
    Public Shared ReadOnly Property Seq() As String
        Get
            Return m_Seq
        End Get
    End Property
    Private Shared m_Plan As String = "Plan"
    Public Shared ReadOnly Property Plan() As String
        Get
            Return m_Plan
        End Get
    End Property
    Private Shared m_Color As String = "Color"
    ''' <summary>
    ''' Color returns the String "Color", not a color value. No drawing or color type is involved.
    ''' </summary>
    Public Shared ReadOnly Property Color() As String
        Get
            Return m_Color
        End Get
    End Property
    Private Shared m_Examination_date As String = "Examination_date"
    Public Shared ReadOnly Property Examination_date() As String
        Get
            Return m_Examination_date
        End Get
    End Property
    Private Shared m_Count As String = "Count"
    ''' <summary>
    ''' Count here is a Shared property returning the text "Count". It is unrelated to any
    ''' collection's Count and carries no number, as is also true of Spot_size.
    ''' </summary>
    Public Shared ReadOnly Property Count() As String
        Get
            Return m_Count
        End Get
    End Property
    Private Shared m_Spot_size As String = "Spot_size"
    Public Shared ReadOnly Property Spot_size() As String
        Get
            Return m_Spot_size
        End Get
    End Property
    Private Shared m_Honshosya As String = "Honshosya"
    Public Shared ReadOnly Property Honshosya() As String
        Get
            Return m_Honshosya
        End Get
    End Property
    Private Shared m_Shimispot_shosya As String = "Shimispot_shosya"
    Public Shared ReadOnly Property Shimispot_shosya() As String
        Get
            Return m_Shimispot_shosya
        End Get
    End Property
    Private Shared m_Hosseki As String = "Hosseki"
    Public Shared ReadOnly Property Hosseki() As String
        Get
            Return m_Hosseki
        End Get
    End Property
    Private Shared m_Totsu As String = "Totsu"
    Public Shared ReadOnly Property Totsu() As String
        Get
            Return m_Totsu
        End Get
    End Property
    Private Shared m_Cooling As String = "Cooling"
    Public Shared ReadOnly Property Cooling() As String
        Get
            Return m_Cooling
        End Get
    End Property
    Private Shared m_Nankou_tofu As String = "Nankou_tofu"
    Public Shared ReadOnly Property Nankou_tofu() As String
        Get
            Return m_Nankou_tofu
        End Get
    End Property
    Private Shared m_Hokuroshosya As String = "Hokuroshosya"
    Public Shared ReadOnly Property Hokuroshosya() As String
        Get
            Return m_Hokuroshosya
        End Get
    End Property
    Private Shared m_Nurse1 As String = "Nurse1"
    ''' <summary>
    ''' Nurse1 is the only Nurse name in this class, whereas Datsumo_karte_v6 declares both Nurse1
    ''' and Nurse2.
    ''' </summary>
    Public Shared ReadOnly Property Nurse1() As String
        Get
            Return m_Nurse1
        End Get
    End Property
    Private Shared m_Biko As String = "Biko"
    Public Shared ReadOnly Property Biko() As String
        Get
            Return m_Biko
        End Get
    End Property
    Private Shared m_Base_id As String = "Base_id"
    ''' <summary>
    ''' From Base_id to Data_state, the six names are the same text as in the other classes shown.
    ''' Picking a class to qualify the name changes only how it resolves, never the string returned.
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
