' Supplies column-name strings in which each Shared property returns a private literal equal to
' its own name. This class has no Datsumo_karte_id or Datsumo_karte_sum_id, so it starts at
' Patient_no. Bui, Seq, Plan, Examination_date, Count, Hosseki, Honshosya, Totsu, Biko and Nurse1
' have the same text as in Datsumo_karte. The class adds many names of its own, including three
' numbered groups and a run prefixed with Ml_. The usual six-name block ends the list.
Namespace Columns
Public NotInheritable Class Datsumo_karte_v6

	''' <summary>
	''' The Private constructor blocks instances, so callers use only the Shared members.
	''' </summary>
	Private Sub New()
		Return
	End Sub

    Private Shared m_Patient_no As String = "Patient_no"
    ''' <summary>
    ''' Patient_no comes first because neither Datsumo_karte_id nor Datsumo_karte_sum_id is declared
    ''' in this class.
    ''' </summary>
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
    Private Shared m_Examination_date As String = "Examination_date"
    Public Shared ReadOnly Property Examination_date() As String
        Get
            Return m_Examination_date
        End Get
    End Property
    Private Shared m_Count As String = "Count"
    ''' <summary>
    ''' Count returns the text "Count", not a number. It is a Shared property of this class and is
    ''' unrelated to any collection.
    ''' </summary>
    Public Shared ReadOnly Property Count() As String
        Get
            Return m_Count
        End Get
    End Property
    Private Shared m_Shiyopoint As String = "Shiyopoint"
    ''' <summary>
    ''' Shiyopoint and Zanpoint are two independent names. Nothing here computes one from the other
    ''' or holds any point value.
    ''' </summary>
    Public Shared ReadOnly Property Shiyopoint() As String
        Get
            Return m_Shiyopoint
        End Get
    End Property
    Private Shared m_Zanpoint As String = "Zanpoint"
    Public Shared ReadOnly Property Zanpoint() As String
        Get
            Return m_Zanpoint
        End Get
    End Property
    Private Shared m_Shosyakankaku As String = "Shosyakankaku"
    Public Shared ReadOnly Property Shosyakankaku() As String
        Get
            Return m_Shosyakankaku
        End Get
    End Property
    Private Shared m_Hatsumohutosa As String = "Hatsumohutosa"
    ''' <summary>
    ''' Hatsumohutosa and Hatsumomitsudo are single names, unlike the numbered Ke_hutosa and
    ''' Ke_mitsudo runs in Datsumo_karte_sum_v6.
    ''' </summary>
    Public Shared ReadOnly Property Hatsumohutosa() As String
        Get
            Return m_Hatsumohutosa
        End Get
    End Property
    Private Shared m_Hatsumomitsudo As String = "Hatsumomitsudo"
    Public Shared ReadOnly Property Hatsumomitsudo() As String
        Get
            Return m_Hatsumomitsudo
        End Get
    End Property
    Private Shared m_Hosseki As String = "Hosseki"
    ''' <summary>
    ''' Hosseki and Hosseki2 below are distinct literals. Hosseki2 is not part of the numbered
    ''' Test/Keanahosseki/Hihuhosseki groups.
    ''' </summary>
    Public Shared ReadOnly Property Hosseki() As String
        Get
            Return m_Hosseki
        End Get
    End Property
    Private Shared m_Mounouen As String = "Mounouen"
    Public Shared ReadOnly Property Mounouen() As String
        Get
            Return m_Mounouen
        End Get
    End Property
    Private Shared m_Hihuiro As String = "Hihuiro"
    Public Shared ReadOnly Property Hihuiro() As String
        Get
            Return m_Hihuiro
        End Get
    End Property
    Private Shared m_Hiyake As String = "Hiyake"
    Public Shared ReadOnly Property Hiyake() As String
        Get
            Return m_Hiyake
        End Get
    End Property
    Private Shared m_Test1 As String = "Test1"
    ''' <summary>
    ''' Test1, Keanahosseki1 and Hihuhosseki1 form the first of three groups that share the same
    ''' shape, numbered 1 to 3. A fourth group would need three more fields and three more
    ''' properties.
    ''' </summary>
    Public Shared ReadOnly Property Test1() As String
        Get
            Return m_Test1
        End Get
    End Property
    Private Shared m_Keanahosseki1 As String = "Keanahosseki1"
    Public Shared ReadOnly Property Keanahosseki1() As String
        Get
            Return m_Keanahosseki1
        End Get
    End Property
    Private Shared m_Hihuhosseki1 As String = "Hihuhosseki1"
    Public Shared ReadOnly Property Hihuhosseki1() As String
        Get
            Return m_Hihuhosseki1
        End Get
    End Property
    Private Shared m_Test2 As String = "Test2"
    Public Shared ReadOnly Property Test2() As String
        Get
            Return m_Test2
        End Get
    End Property
    Private Shared m_Keanahosseki2 As String = "Keanahosseki2"
    Public Shared ReadOnly Property Keanahosseki2() As String
        Get
            Return m_Keanahosseki2
        End Get
    End Property
    Private Shared m_Hihuhosseki2 As String = "Hihuhosseki2"
    Public Shared ReadOnly Property Hihuhosseki2() As String
        Get
            Return m_Hihuhosseki2
        End Get
    End Property
    Private Shared m_Test3 As String = "Test3"
    Public Shared ReadOnly Property Test3() As String
        Get
            Return m_Test3
        End Get
    End Property
    Private Shared m_Keanahosseki3 As String = "Keanahosseki3"
    Public Shared ReadOnly Property Keanahosseki3() As String
        Get
            Return m_Keanahosseki3
        End Get
    End Property
    Private Shared m_Hihuhosseki3 As String = "Hihuhosseki3"
    Public Shared ReadOnly Property Hihuhosseki3() As String
        Get
            Return m_Hihuhosseki3
        End Get
    End Property
    Private Shared m_Honshosya As String = "Honshosya"
    Public Shared ReadOnly Property Honshosya() As String
        Get
            Return m_Honshosya
        End Get
    End Property
    Private Shared m_Hosseki2 As String = "Hosseki2"
    ''' <summary>
    ''' Hosseki2 yields "Hosseki2", which differs from the "Hosseki" text above.
    ''' </summary>
    Public Shared ReadOnly Property Hosseki2() As String
        Get
            Return m_Hosseki2
        End Get
    End Property
    Private Shared m_Boushin As String = "Boushin"
    Public Shared ReadOnly Property Boushin() As String
        Get
            Return m_Boushin
        End Get
    End Property
    Private Shared m_Totsu As String = "Totsu"
    Public Shared ReadOnly Property Totsu() As String
        Get
            Return m_Totsu
        End Get
    End Property
    Private Shared m_Biko As String = "Biko"
    Public Shared ReadOnly Property Biko() As String
        Get
            Return m_Biko
        End Get
    End Property
    Private Shared m_Shosyajikan As String = "Shosyajikan"
    Public Shared ReadOnly Property Shosyajikan() As String
        Get
            Return m_Shosyajikan
        End Get
    End Property
    Private Shared m_Jikaishosya As String = "Jikaishosya"
    ''' <summary>
    ''' Jikaishosya and Jikaihiduke return String names only, with no date or schedule logic.
    ''' </summary>
    Public Shared ReadOnly Property Jikaishosya() As String
        Get
            Return m_Jikaishosya
        End Get
    End Property
    Private Shared m_Jikaihiduke As String = "Jikaihiduke"
    Public Shared ReadOnly Property Jikaihiduke() As String
        Get
            Return m_Jikaihiduke
        End Get
    End Property
    Private Shared m_Doctor As String = "Doctor"
    ''' <summary>
    ''' Doctor, Nurse1 and Nurse2 are separate names, while Datsumo_karte declares only Nurse1.
    ''' </summary>
    Public Shared ReadOnly Property Doctor() As String
        Get
            Return m_Doctor
        End Get
    End Property
    Private Shared m_Nurse1 As String = "Nurse1"
    Public Shared ReadOnly Property Nurse1() As String
        Get
            Return m_Nurse1
        End Get
    End Property
    Private Shared m_Nurse2 As String = "Nurse2"
    Public Shared ReadOnly Property Nurse2() As String
        Get
            Return m_Nurse2
        End Get
    End Property
    Private Shared m_Kusuri As String = "Kusuri"
    ''' <summary>
    ''' Kusuri and Kusuriryou are independent literals that are linked only by their names.
    ''' </summary>
    Public Shared ReadOnly Property Kusuri() As String
        Get
            Return m_Kusuri
        End Get
    End Property
    Private Shared m_Kusuriryou As String = "Kusuriryou"
    Public Shared ReadOnly Property Kusuriryou() As String
        Get
            Return m_Kusuriryou
        End Get
    End Property
    Private Shared m_Karteari As String = "Karteari"
    Public Shared ReadOnly Property Karteari() As String
        Get
            Return m_Karteari
        End Get
    End Property
    Private Shared m_Ml_ope_code As String = "Ml_ope_code"
    ''' <summary>
    ''' Ml_ope_code, Ml_part_code and Ml_biko share the Ml_ prefix. Ml_biko is a different string
    ''' from Biko above.
    ''' </summary>
    Public Shared ReadOnly Property Ml_ope_code() As String
        Get
            Return m_Ml_ope_code
        End Get
    End Property
    Private Shared m_Ml_part_code As String = "Ml_part_code"
    Public Shared ReadOnly Property Ml_part_code() As String
        Get
            Return m_Ml_part_code
        End Get
    End Property
    Private Shared m_Ml_biko As String = "Ml_biko"
    Public Shared ReadOnly Property Ml_biko() As String
        Get
            Return m_Ml_biko
        End Get
    End Property
    Private Shared m_Base_id As String = "Base_id"
    ''' <summary>
    ''' The closing six names from Base_id to Data_state have the same text as in every other class
    ''' shown.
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
