' Publishes flag and identifier names as fixed strings through shared read-only properties, each
' returning a private field whose text equals the property name. Most entries form four families
' of six numbered level flags, Incompatible_drugs, Contraindication, Target_age and Food_allerg,
' whose names follow the pattern stem & "_level_" & n & "_flag" for n from 1 to 6. Two unnumbered
' flags, Drug_allergy_flag and Dosage_flag, follow the families, and the same six closing names
' used by the other classes come last. The class cannot be instantiated or inherited and keeps no
' instance state.
Namespace Columns
    Public NotInheritable Class Contraindication

        ''' <summary>
        ''' Private so that no instance can be made. Every member is Shared and is reached through
        ''' the class name, as in Contraindication.Dosage_flag.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>
        ''' Contraindication_id shares its stem with the class name and with the
        ''' Contraindication_level_n_flag family. It returns exactly "Contraindication_id", with no
        ''' level part.
        ''' </summary>
        Public Shared ReadOnly Property Contraindication_id() As String
            Get
                Return m_Contraindication_id
            End Get
        End Property
        Private Shared m_Contraindication_id As String = "Contraindication_id"

        ''' <summary>
        ''' Staff_id is the only id here besides Contraindication_id and Base_id, and it returns
        ''' "Staff_id" unchanged.
        ''' </summary>
        Public Shared ReadOnly Property Staff_id() As String
            Get
                Return m_Staff_id
            End Get
        End Property
        Private Shared m_Staff_id As String = "Staff_id"

        ''' <summary>
        ''' Worked example of the level pattern: "Incompatible_drugs_level_" &amp; 3 &amp; "_flag"
        ''' gives "Incompatible_drugs_level_3_flag", the exact text of this family's third property.
        ''' Levels run from 1 to 6 with no gap, so a loop over that range reaches every member of
        ''' the family and nothing else.
        ''' </summary>
        Public Shared ReadOnly Property Incompatible_drugs_level_1_flag() As String
            Get
                Return m_Incompatible_drugs_level_1_flag
            End Get
        End Property
        Private Shared m_Incompatible_drugs_level_1_flag As String = "Incompatible_drugs_level_1_flag"

        Public Shared ReadOnly Property Incompatible_drugs_level_2_flag() As String
            Get
                Return m_Incompatible_drugs_level_2_flag
            End Get
        End Property
        Private Shared m_Incompatible_drugs_level_2_flag As String = "Incompatible_drugs_level_2_flag"

        Public Shared ReadOnly Property Incompatible_drugs_level_3_flag() As String
            Get
                Return m_Incompatible_drugs_level_3_flag
            End Get
        End Property
        Private Shared m_Incompatible_drugs_level_3_flag As String = "Incompatible_drugs_level_3_flag"

        Public Shared ReadOnly Property Incompatible_drugs_level_4_flag() As String
            Get
                Return m_Incompatible_drugs_level_4_flag
            End Get
        End Property
        Private Shared m_Incompatible_drugs_level_4_flag As String = "Incompatible_drugs_level_4_flag"

        Public Shared ReadOnly Property Incompatible_drugs_level_5_flag() As String
            Get
                Return m_Incompatible_drugs_level_5_flag
            End Get
        End Property
        Private Shared m_Incompatible_drugs_level_5_flag As String = "Incompatible_drugs_level_5_flag"

        Public Shared ReadOnly Property Incompatible_drugs_level_6_flag() As String
            Get
                Return m_Incompatible_drugs_level_6_flag
            End Get
        End Property
        Private Shared m_Incompatible_drugs_level_6_flag As String = "Incompatible_drugs_level_6_flag"

        ''' <summary>
        ''' The Contraindication family uses the same numbering from 1 to 6. The same loop with the
        ''' stem "Contraindication_level_" produces all six of its names.
        ''' </summary>
        Public Shared ReadOnly Property Contraindication_level_1_flag() As String
            Get
                Return m_Contraindication_level_1_flag
            End Get
        End Property
        Private Shared m_Contraindication_level_1_flag As String = "Contraindication_level_1_flag"

        Public Shared ReadOnly Property Contraindication_level_2_flag() As String
            Get
                Return m_Contraindication_level_2_flag
            End Get
        End Property
        Private Shared m_Contraindication_level_2_flag As String = "Contraindication_level_2_flag"

        Public Shared ReadOnly Property Contraindication_level_3_flag() As String
            Get
                Return m_Contraindication_level_3_flag
            End Get
        End Property
        Private Shared m_Contraindication_level_3_flag As String = "Contraindication_level_3_flag"

        Public Shared ReadOnly Property Contraindication_level_4_flag() As String
            Get
                Return m_Contraindication_level_4_flag
            End Get
        End Property
        Private Shared m_Contraindication_level_4_flag As String = "Contraindication_level_4_flag"

        Public Shared ReadOnly Property Contraindication_level_5_flag() As String
            Get
                Return m_Contraindication_level_5_flag
            End Get
        End Property
        Private Shared m_Contraindication_level_5_flag As String = "Contraindication_level_5_flag"

        Public Shared ReadOnly Property Contraindication_level_6_flag() As String
            Get
                Return m_Contraindication_level_6_flag
            End Get
        End Property
        Private Shared m_Contraindication_level_6_flag As String = "Contraindication_level_6_flag"

        ''' <summary>
        ''' The Target_age flags follow the identical level_n_flag pattern with six levels. With the
        ''' stem "Target_age", n = 6 gives "Target_age_level_6_flag", and n = 7 matches nothing.
        ''' </summary>
        Public Shared ReadOnly Property Target_age_level_1_flag() As String
            Get
                Return m_Target_age_level_1_flag
            End Get
        End Property
        Private Shared m_Target_age_level_1_flag As String = "Target_age_level_1_flag"

        Public Shared ReadOnly Property Target_age_level_2_flag() As String
            Get
                Return m_Target_age_level_2_flag
            End Get
        End Property
        Private Shared m_Target_age_level_2_flag As String = "Target_age_level_2_flag"

        Public Shared ReadOnly Property Target_age_level_3_flag() As String
            Get
                Return m_Target_age_level_3_flag
            End Get
        End Property
        Private Shared m_Target_age_level_3_flag As String = "Target_age_level_3_flag"

        Public Shared ReadOnly Property Target_age_level_4_flag() As String
            Get
                Return m_Target_age_level_4_flag
            End Get
        End Property
        Private Shared m_Target_age_level_4_flag As String = "Target_age_level_4_flag"

        Public Shared ReadOnly Property Target_age_level_5_flag() As String
            Get
                Return m_Target_age_level_5_flag
            End Get
        End Property
        Private Shared m_Target_age_level_5_flag As String = "Target_age_level_5_flag"

        Public Shared ReadOnly Property Target_age_level_6_flag() As String
            Get
                Return m_Target_age_level_6_flag
            End Get
        End Property
        Private Shared m_Target_age_level_6_flag As String = "Target_age_level_6_flag"

        ''' <summary>
        ''' The stem of this family is spelled Food_allerg, without the final y that
        ''' Drug_allergy_flag carries. A name built from "Food_allergy_level_" would match nothing
        ''' here, so code that builds strings must use the stem exactly as written.
        ''' </summary>
        Public Shared ReadOnly Property Food_allerg_level_1_flag() As String
            Get
                Return m_Food_allerg_level_1_flag
            End Get
        End Property
        Private Shared m_Food_allerg_level_1_flag As String = "Food_allerg_level_1_flag"

        Public Shared ReadOnly Property Food_allerg_level_2_flag() As String
            Get
                Return m_Food_allerg_level_2_flag
            End Get
        End Property
        Private Shared m_Food_allerg_level_2_flag As String = "Food_allerg_level_2_flag"

        Public Shared ReadOnly Property Food_allerg_level_3_flag() As String
            Get
                Return m_Food_allerg_level_3_flag
            End Get
        End Property
        Private Shared m_Food_allerg_level_3_flag As String = "Food_allerg_level_3_flag"

        Public Shared ReadOnly Property Food_allerg_level_4_flag() As String
            Get
                Return m_Food_allerg_level_4_flag
            End Get
        End Property
        Private Shared m_Food_allerg_level_4_flag As String = "Food_allerg_level_4_flag"

        Public Shared ReadOnly Property Food_allerg_level_5_flag() As String
            Get
                Return m_Food_allerg_level_5_flag
            End Get
        End Property
        Private Shared m_Food_allerg_level_5_flag As String = "Food_allerg_level_5_flag"

        Public Shared ReadOnly Property Food_allerg_level_6_flag() As String
            Get
                Return m_Food_allerg_level_6_flag
            End Get
        End Property
        Private Shared m_Food_allerg_level_6_flag As String = "Food_allerg_level_6_flag"

        ''' <summary>
        ''' Drug_allergy_flag and Dosage_flag have no level number. They are single flags and fall
        ''' outside any loop over the numbered families.
        ''' </summary>
        Public Shared ReadOnly Property Drug_allergy_flag() As String
            Get
                Return m_Drug_allergy_flag
            End Get
        End Property
        Private Shared m_Drug_allergy_flag As String = "Drug_allergy_flag"

        Public Shared ReadOnly Property Dosage_flag() As String
            Get
                Return m_Dosage_flag
            End Get
        End Property
        Private Shared m_Dosage_flag As String = "Dosage_flag"

        ''' <summary>
        ''' Base_id through Data_state repeat the text used by the other three classes in these
        ''' files.
        ''' </summary>
        Public Shared ReadOnly Property Base_id() As String
            Get
                Return m_Base_id
            End Get
        End Property
        Private Shared m_Base_id As String = "Base_id"

        Public Shared ReadOnly Property Create_date() As String
            Get
                Return m_Create_date
            End Get
        End Property
        Private Shared m_Create_date As String = "Create_date"

        Public Shared ReadOnly Property Create_user_id() As String
            Get
                Return m_Create_user_id
            End Get
        End Property
        Private Shared m_Create_user_id As String = "Create_user_id"

        Public Shared ReadOnly Property Update_date() As String
            Get
                Return m_Update_date
            End Get
        End Property
        Private Shared m_Update_date As String = "Update_date"

        Public Shared ReadOnly Property Update_user_id() As String
            Get
                Return m_Update_user_id
            End Get
        End Property
        Private Shared m_Update_user_id As String = "Update_user_id"

        Public Shared ReadOnly Property Data_state() As String
            Get
                Return m_Data_state
            End Get
        End Property
        Private Shared m_Data_state As String = "Data_state"
    End Class
End Namespace
