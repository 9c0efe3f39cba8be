' Holds the fixed column-name strings of a dental formula record, so callers can name columns
' through Columns.Dental_formula instead of typing literals. Each private Shared field is set,
' before the type is first used, to text identical to its own name without the m_ prefix, and the
' matching Shared ReadOnly property returns that field unchanged. The names cover the record key,
' the patient and examination date, one column per permanent tooth in two-digit FDI notation, six
' gum sites, one comment each for teeth and gums, the examining staff, and the Base_id and audit
' columns shared with the other Columns classes. No member depends on another, so properties may
' be read in any order.
Namespace Columns
''' <summary>
''' NotInheritable plus the private constructor below means no instance or subclass can exist; every
''' member is Shared, so the class serves only as a named group of constants.
''' </summary>
Public NotInheritable Class Dental_formula
    ''' <summary>
    ''' The record's own key column; Patient_id and Examination_date follow it.
    ''' </summary>
    Private Shared m_Dental_formula_id As String = "Dental_formula_id"
    Private Shared m_Patient_id As String = "Patient_id"
    Private Shared m_Examination_date As String = "Examination_date"
    ''' <summary>
    ''' Tooth columns use FDI two-digit notation: the first digit is the quadrant (1 upper right, 2
    ''' upper left, 3 lower left, 4 lower right) and the second counts outward from the midline, 1
    ''' central incisor to 8 third molar. For example, Tooth_26 is quadrant 2, sixth from the
    ''' midline: the upper left first molar. Four quadrants of eight give 32 tooth columns, declared
    ''' here quadrant by quadrant in ascending order.
    ''' </summary>
    Private Shared m_Tooth_11 As String = "Tooth_11"
    Private Shared m_Tooth_12 As String = "Tooth_12"
    Private Shared m_Tooth_13 As String = "Tooth_13"
    Private Shared m_Tooth_14 As String = "Tooth_14"
    Private Shared m_Tooth_15 As String = "Tooth_15"
    Private Shared m_Tooth_16 As String = "Tooth_16"
    Private Shared m_Tooth_17 As String = "Tooth_17"
    Private Shared m_Tooth_18 As String = "Tooth_18"
    ''' <summary>
    ''' Quadrant 2 mirrors quadrant 1 across the midline, so Tooth_21 is the neighbour of Tooth_11.
    ''' </summary>
    Private Shared m_Tooth_21 As String = "Tooth_21"
    Private Shared m_Tooth_22 As String = "Tooth_22"
    Private Shared m_Tooth_23 As String = "Tooth_23"
    Private Shared m_Tooth_24 As String = "Tooth_24"
    Private Shared m_Tooth_25 As String = "Tooth_25"
    Private Shared m_Tooth_26 As String = "Tooth_26"
    Private Shared m_Tooth_27 As String = "Tooth_27"
    Private Shared m_Tooth_28 As String = "Tooth_28"
    ''' <summary>
    ''' Lower arch begins here: quadrant 3 is the lower left, so Tooth_31 lies under Tooth_21 and
    ''' Tooth_38 is the lower left third molar.
    ''' </summary>
    Private Shared m_Tooth_31 As String = "Tooth_31"
    Private Shared m_Tooth_32 As String = "Tooth_32"
    Private Shared m_Tooth_33 As String = "Tooth_33"
    Private Shared m_Tooth_34 As String = "Tooth_34"
    Private Shared m_Tooth_35 As String = "Tooth_35"
    Private Shared m_Tooth_36 As String = "Tooth_36"
    Private Shared m_Tooth_37 As String = "Tooth_37"
    Private Shared m_Tooth_38 As String = "Tooth_38"
    ''' <summary>
    ''' Quadrant 4, lower right; Tooth_41 to Tooth_48 mirror Tooth_31 to Tooth_38 across the
    ''' midline.
    ''' </summary>
    Private Shared m_Tooth_41 As String = "Tooth_41"
    Private Shared m_Tooth_42 As String = "Tooth_42"
    Private Shared m_Tooth_43 As String = "Tooth_43"
    Private Shared m_Tooth_44 As String = "Tooth_44"
    Private Shared m_Tooth_45 As String = "Tooth_45"
    Private Shared m_Tooth_46 As String = "Tooth_46"
    Private Shared m_Tooth_47 As String = "Tooth_47"
    Private Shared m_Tooth_48 As String = "Tooth_48"
    ''' <summary>
    ''' One comment column covers all 32 tooth columns; no tooth has a comment column of its own.
    ''' </summary>
    Private Shared m_Tooth_comment As String = "Tooth_comment"
    ''' <summary>
    ''' Six gum columns, one per sextant of the mouth: 17_16 upper right back, 11 upper front, 26_27
    ''' upper left back, 47_46 lower right back, 31 lower front, 36_37 lower left back. A two-number
    ''' name lists both teeth joined by an underscore; 17_16 and 47_46 are written high to low,
    ''' while 26_27 and 36_37 run low to high.
    ''' </summary>
    Private Shared m_Gum_17_16 As String = "Gum_17_16"
    Private Shared m_Gum_11 As String = "Gum_11"
    Private Shared m_Gum_26_27 As String = "Gum_26_27"
    Private Shared m_Gum_47_46 As String = "Gum_47_46"
    Private Shared m_Gum_31 As String = "Gum_31"
    Private Shared m_Gum_36_37 As String = "Gum_36_37"
    ''' <summary>
    ''' Gum_comment plays for the six gum columns the role that Tooth_comment plays for the teeth.
    ''' </summary>
    Private Shared m_Gum_comment As String = "Gum_comment"
    ''' <summary>
    ''' Only ids are kept for the doctor and hygienist; Dental_formula_search_view adds a name
    ''' column beside each.
    ''' </summary>
    Private Shared m_Doctor_id As String = "Doctor_id"
    Private Shared m_Hygienist_id As String = "Hygienist_id"
    ''' <summary>
    ''' Base_id and the five audit columns after it have the same text in Dental_formula_search_view
    ''' and Deposit, so a name read from any of the three classes matches the same column name in
    ''' the others.
    ''' </summary>
    Private Shared m_Base_id As String = "Base_id"
    Private Shared m_Create_date As String = "Create_date"
    Private Shared m_Create_user_id As String = "Create_user_id"
    Private Shared m_Update_date As String = "Update_date"
    Private Shared m_Update_user_id As String = "Update_user_id"
    Private Shared m_Data_state As String = "Data_state"

    ''' <summary>
    ''' Private, so code outside the class cannot create an instance; the Shared properties are the
    ''' only way in.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' デンタル式ID
    ''' </summary>
    Public Shared ReadOnly Property Dental_formula_id() As String
        Get
            ' Getters return their field unchanged with no computation, so the result is exactly
            ' the initializer text, here "Dental_formula_id".
            Return m_Dental_formula_id
        End Get
    End Property

    ''' <summary>
    ''' 患者ID
    ''' </summary>
    Public Shared ReadOnly Property Patient_id() As String
        Get
            Return m_Patient_id
        End Get
    End Property

    ''' <summary>
    ''' 検診日
    ''' </summary>
    Public Shared ReadOnly Property Examination_date() As String
        Get
            Return m_Examination_date
        End Get
    End Property

    ''' <summary>
    ''' 11歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_11() As String
        Get
            ' Tooth_11 is quadrant 1, position 1: the upper right central incisor, beside the
            ' midline.
            Return m_Tooth_11
        End Get
    End Property

    ''' <summary>
    ''' 12歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_12() As String
        Get
            Return m_Tooth_12
        End Get
    End Property

    ''' <summary>
    ''' 13歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_13() As String
        Get
            Return m_Tooth_13
        End Get
    End Property

    ''' <summary>
    ''' 14歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_14() As String
        Get
            Return m_Tooth_14
        End Get
    End Property

    ''' <summary>
    ''' 15歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_15() As String
        Get
            Return m_Tooth_15
        End Get
    End Property

    ''' <summary>
    ''' 16歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_16() As String
        Get
            ' Tooth_16 is the upper right first molar, one of the two teeth named by Gum_17_16.
            Return m_Tooth_16
        End Get
    End Property

    ''' <summary>
    ''' 17歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_17() As String
        Get
            Return m_Tooth_17
        End Get
    End Property

    ''' <summary>
    ''' 18歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_18() As String
        Get
            ' Tooth_18, position 8 of quadrant 1, is the upper right third molar and the last
            ' tooth of that quadrant.
            Return m_Tooth_18
        End Get
    End Property

    ''' <summary>
    ''' 21歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_21() As String
        Get
            ' Tooth_21 is the upper left central incisor; it and Tooth_11 meet at the midline.
            Return m_Tooth_21
        End Get
    End Property

    ''' <summary>
    ''' 22歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_22() As String
        Get
            Return m_Tooth_22
        End Get
    End Property

    ''' <summary>
    ''' 23歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_23() As String
        Get
            Return m_Tooth_23
        End Get
    End Property

    ''' <summary>
    ''' 24歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_24() As String
        Get
            Return m_Tooth_24
        End Get
    End Property

    ''' <summary>
    ''' 25歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_25() As String
        Get
            Return m_Tooth_25
        End Get
    End Property

    ''' <summary>
    ''' 26歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_26() As String
        Get
            Return m_Tooth_26
        End Get
    End Property

    ''' <summary>
    ''' 27歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_27() As String
        Get
            Return m_Tooth_27
        End Get
    End Property

    ''' <summary>
    ''' 28歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_28() As String
        Get
            ' Tooth_28 is the upper left third molar, closing quadrant 2.
            Return m_Tooth_28
        End Get
    End Property

    ''' <summary>
    ''' 31歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_31() As String
        Get
            ' Tooth_31 is the lower left central incisor, the tooth also named by Gum_31.
            Return m_Tooth_31
        End Get
    End Property

    ''' <summary>
    ''' 32歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_32() As String
        Get
            Return m_Tooth_32
        End Get
    End Property

    ''' <summary>
    ''' 33歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_33() As String
        Get
            Return m_Tooth_33
        End Get
    End Property

    ''' <summary>
    ''' 34歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_34() As String
        Get
            Return m_Tooth_34
        End Get
    End Property

    ''' <summary>
    ''' 35歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_35() As String
        Get
            Return m_Tooth_35
        End Get
    End Property

    ''' <summary>
    ''' 36歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_36() As String
        Get
            Return m_Tooth_36
        End Get
    End Property

    ''' <summary>
    ''' 37歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_37() As String
        Get
            Return m_Tooth_37
        End Get
    End Property

    ''' <summary>
    ''' 38歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_38() As String
        Get
            ' Tooth_38 is the lower left third molar, closing quadrant 3.
            Return m_Tooth_38
        End Get
    End Property

    ''' <summary>
    ''' 41歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_41() As String
        Get
            ' Tooth_41 is the lower right central incisor, beside Tooth_31 at the lower midline.
            Return m_Tooth_41
        End Get
    End Property

    ''' <summary>
    ''' 42歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_42() As String
        Get
            Return m_Tooth_42
        End Get
    End Property

    ''' <summary>
    ''' 43歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_43() As String
        Get
            Return m_Tooth_43
        End Get
    End Property

    ''' <summary>
    ''' 44歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_44() As String
        Get
            Return m_Tooth_44
        End Get
    End Property

    ''' <summary>
    ''' 45歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_45() As String
        Get
            Return m_Tooth_45
        End Get
    End Property

    ''' <summary>
    ''' 46歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_46() As String
        Get
            Return m_Tooth_46
        End Get
    End Property

    ''' <summary>
    ''' 47歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_47() As String
        Get
            Return m_Tooth_47
        End Get
    End Property

    ''' <summary>
    ''' 48歯
    ''' </summary>
    Public Shared ReadOnly Property Tooth_48() As String
        Get
            ' Tooth_48 is the lower right third molar and the last of the 32 tooth columns.
            Return m_Tooth_48
        End Get
    End Property

    ''' <summary>
    ''' Tooth_コメント
    ''' </summary>
    Public Shared ReadOnly Property Tooth_comment() As String
        Get
            ' Single comment name shared by every tooth column.
            Return m_Tooth_comment
        End Get
    End Property

    ''' <summary>
    ''' 17_16歯肉
    ''' </summary>
    Public Shared ReadOnly Property Gum_17_16() As String
        Get
            ' The text is exactly "Gum_17_16"; the reversed spelling "Gum_16_17" names no column
            ' in this class.
            Return m_Gum_17_16
        End Get
    End Property

    ''' <summary>
    ''' 11歯肉
    ''' </summary>
    Public Shared ReadOnly Property Gum_11() As String
        Get
            ' Gum_11 names one tooth only, the upper central site; the back sites name two teeth
            ' each.
            Return m_Gum_11
        End Get
    End Property

    ''' <summary>
    ''' 26_27歯肉
    ''' </summary>
    Public Shared ReadOnly Property Gum_26_27() As String
        Get
            Return m_Gum_26_27
        End Get
    End Property

    ''' <summary>
    ''' 47_46歯肉
    ''' </summary>
    Public Shared ReadOnly Property Gum_47_46() As String
        Get
            ' Lower right site, written high to low like Gum_17_16 on the upper right.
            Return m_Gum_47_46
        End Get
    End Property

    ''' <summary>
    ''' 31歯肉
    ''' </summary>
    Public Shared ReadOnly Property Gum_31() As String
        Get
            Return m_Gum_31
        End Get
    End Property

    ''' <summary>
    ''' 36_37歯肉
    ''' </summary>
    Public Shared ReadOnly Property Gum_36_37() As String
        Get
            ' Lower left site, written low to high like Gum_26_27 on the upper left.
            Return m_Gum_36_37
        End Get
    End Property

    ''' <summary>
    ''' 歯肉コメント
    ''' </summary>
    Public Shared ReadOnly Property Gum_comment() As String
        Get
            Return m_Gum_comment
        End Get
    End Property

    ''' <summary>
    ''' 歯科医師ID
    ''' </summary>
    Public Shared ReadOnly Property Doctor_id() As String
        Get
            Return m_Doctor_id
        End Get
    End Property

    ''' <summary>
    ''' 歯科衛生士ID
    ''' </summary>
    Public Shared ReadOnly Property Hygienist_id() As String
        Get
            Return m_Hygienist_id
        End Get
    End Property

    ''' <summary>
    ''' 拠点ID
    ''' </summary>
    Public Shared ReadOnly Property Base_id() As String
        Get
            Return m_Base_id
        End Get
    End Property

    ''' <summary>
    ''' 作成日
    ''' </summary>
    Public Shared ReadOnly Property Create_date() As String
        Get
            Return m_Create_date
        End Get
    End Property

    ''' <summary>
    ''' 作成者
    ''' </summary>
    Public Shared ReadOnly Property Create_user_id() As String
        Get
            Return m_Create_user_id
        End Get
    End Property

    ''' <summary>
    ''' 更新日
    ''' </summary>
    Public Shared ReadOnly Property Update_date() As String
        Get
            Return m_Update_date
        End Get
    End Property

    ''' <summary>
    ''' 更新者
    ''' </summary>
    Public Shared ReadOnly Property Update_user_id() As String
        Get
            Return m_Update_user_id
        End Get
    End Property

    ''' <summary>
    ''' 状態
    ''' </summary>
    Public Shared ReadOnly Property Data_state() As String
        Get
            ' Data_state ends the shared audit block; its text is identical in all three Columns
            ' classes.
            Return m_Data_state
        End Get
    End Property

End Class
End Namespace
