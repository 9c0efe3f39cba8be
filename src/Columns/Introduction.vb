' Gives the column names of the Introduction table as shared read-only properties, one per column,
' each returning a fixed string. A caller references, for example,
' Columns.Introduction.Diseasename and gets back the text "Diseasename" to use when building or
' reading rows. Nothing is computed and no state is shared apart from the private shared string
' fields, which are set once by their initializers.
Namespace Columns
    ''' <summary>Introductionテーブル</summary>
    Public NotInheritable Class Introduction

        ''' <summary>
        ''' The private constructor, together with NotInheritable, keeps the class from being
        ''' created or extended. Its members can only be reached as Columns.Introduction.Name.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>
        ''' Returns "Introduction_id". Like every getter here, it returns a private field that only
        ''' its own initializer assigns, so the value stays the same for the life of the program.
        ''' </summary>
        Public Shared ReadOnly Property Introduction_id() As String
            Get
                Return m_Introduction_id
            End Get
        End Property
        ''' <summary>
        ''' Each m_ field is Private Shared, so each one exists once for the whole application and
        ''' is reachable only through its getter.
        ''' </summary>
        Private Shared m_Introduction_id As String = "Introduction_id"

        Public Shared ReadOnly Property Patient_id() As String
            Get
                Return m_Patient_id
            End Get
        End Property
        Private Shared m_Patient_id As String = "Patient_id"

        ''' <summary>
        ''' The class exposes both "Created_date" here and "Create_date" further down. They differ
        ''' by one letter and name two distinct columns, so a caller must pick the one the query
        ''' really needs; a mix-up still compiles and returns a valid string.
        ''' </summary>
        Public Shared ReadOnly Property Created_date() As String
            Get
                Return m_Created_date
            End Get
        End Property
        Private Shared m_Created_date As String = "Created_date"

        Public Shared ReadOnly Property Institution_id() As String
            Get
                Return m_Institution_id
            End Get
        End Property
        Private Shared m_Institution_id As String = "Institution_id"

        Public Shared ReadOnly Property Zipcode() As String
            Get
                Return m_Zipcode
            End Get
        End Property
        Private Shared m_Zipcode As String = "Zipcode"

        Public Shared ReadOnly Property Address1() As String
            Get
                Return m_Address1
            End Get
        End Property
        Private Shared m_Address1 As String = "Address1"

        Public Shared ReadOnly Property Address2() As String
            Get
                Return m_Address2
            End Get
        End Property
        Private Shared m_Address2 As String = "Address2"

        Public Shared ReadOnly Property Doctor() As String
            Get
                Return m_Doctor
            End Get
        End Property
        Private Shared m_Doctor As String = "Doctor"

        Public Shared ReadOnly Property Name_title_kbn() As String
            Get
                Return m_Name_title_kbn
            End Get
        End Property
        Private Shared m_Name_title_kbn As String = "Name_title_kbn"

        Public Shared ReadOnly Property Diseasename() As String
            Get
                Return m_Diseasename
            End Get
        End Property
        Private Shared m_Diseasename As String = "Diseasename"

        Public Shared ReadOnly Property Introduction_goal() As String
            Get
                Return m_Introduction_goal
            End Get
        End Property
        Private Shared m_Introduction_goal As String = "Introduction_goal"

        Public Shared ReadOnly Property Anamnesis() As String
            Get
                Return m_Anamnesis
            End Get
        End Property
        Private Shared m_Anamnesis As String = "Anamnesis"

        Public Shared ReadOnly Property Condition() As String
            Get
                Return m_Condition
            End Get
        End Property
        Private Shared m_Condition As String = "Condition"

        ''' <summary>
        ''' The returned text is "Meidcal", spelled exactly as the property is. Renaming the
        ''' property breaks callers that reference it by name. Editing the string changes which
        ''' column every caller targets.
        ''' </summary>
        Public Shared ReadOnly Property Meidcal() As String
            Get
                Return m_Meidcal
            End Get
        End Property
        Private Shared m_Meidcal As String = "Meidcal"

        Public Shared ReadOnly Property Drug_now() As String
            Get
                Return m_Drug_now
            End Get
        End Property
        Private Shared m_Drug_now As String = "Drug_now"

        Public Shared ReadOnly Property Remarks() As String
            Get
                Return m_Remarks
            End Get
        End Property
        Private Shared m_Remarks As String = "Remarks"

        Public Shared ReadOnly Property Services() As String
            Get
                Return m_Services
            End Get
        End Property
        Private Shared m_Services As String = "Services"

        Public Shared ReadOnly Property Content() As String
            Get
                Return m_Content
            End Get
        End Property
        Private Shared m_Content As String = "Content"

        Public Shared ReadOnly Property Institution_name() As String
            Get
                Return m_Institution_name
            End Get
        End Property
        Private Shared m_Institution_name As String = "Institution_name"

        ''' <summary>
        ''' Base_id and the five names after it appear with the same text in the other column
        ''' classes of this namespace. Only the owning class shows which table a caller means, and
        ''' the strings themselves carry no table prefix.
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

        ''' <summary>
        ''' Returns "Data_state", the last of the audit-style names. Adding a new column means
        ''' adding both a field and a matching getter in this same pattern.
        ''' </summary>
        Public Shared ReadOnly Property Data_state() As String
            Get
                Return m_Data_state
            End Get
        End Property
        Private Shared m_Data_state As String = "Data_state"


    End Class
End Namespace
