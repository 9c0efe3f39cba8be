Namespace Columns
    ''' <summary>Introduction_templateテーブル</summary>
    Public NotInheritable Class Introduction_template

        ''' <summary>
        ''' The private constructor means the class is never instantiated. All members are Shared.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>
        ''' The names from Institution_id to Institution_name repeat Introduction's with identical
        ''' strings. This class adds its own id, a name and Seq, and has no Introduction_id,
        ''' Patient_id or Created_date.
        ''' </summary>
        Public Shared ReadOnly Property Introduction_template_id() As String
            Get
                ' The getter only hands back its backing field. That field holds
                ' "Introduction_template_id", which is the property's own name spelled exactly, so
                ' every read gives the same text.
                Return m_Introduction_template_id
            End Get
        End Property
        ''' <summary>
        ''' This returns the same string every time. Nothing in the class reassigns the backing
        ''' field after its initializer.
        ''' </summary>
        Private Shared m_Introduction_template_id As String = "Introduction_template_id"

        ''' <summary>
        ''' The text comes from a Private Shared field rather than a literal in the getter. The
        ''' field's initializer runs before any Shared member of the class is first used, so the
        ''' first read already returns "Introduction_template_name".
        ''' </summary>
        Public Shared ReadOnly Property Introduction_template_name() As String
            Get
                Return m_Introduction_template_name
            End Get
        End Property
        Private Shared m_Introduction_template_name As String = "Introduction_template_name"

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
        ''' <summary>
        ''' Reading a name through its property lets the compiler catch a misspelt member. A
        ''' mistyped literal would only fail where the string is used.
        ''' </summary>
        Private Shared m_Zipcode As String = "Zipcode"

        Public Shared ReadOnly Property Address1() As String
            Get
                Return m_Address1
            End Get
        End Property
        ''' <summary>
        ''' Address1 and Address2 differ only in the trailing digit. Choose between them by the
        ''' property name, because the texts are otherwise the same.
        ''' </summary>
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
        ''' This is the same text as Introduction.Meidcal. The two must change together or the names
        ''' shared with Introduction stop matching.
        ''' </summary>
        Public Shared ReadOnly Property Meidcal() As String
            Get
                Return m_Meidcal
            End Get
        End Property
        ''' <summary>
        ''' The backing text keeps the spelling Meidcal, the same as the property name. Changing one
        ''' without the other would make the property return a string that no longer equals its own
        ''' name.
        ''' </summary>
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

        ''' <summary>
        ''' Seq appears here but not in Introduction.
        ''' </summary>
        Public Shared ReadOnly Property Seq() As String
            Get
                Return m_Seq
            End Get
        End Property
        ''' <summary>
        ''' The text is "Seq". Like every name here it is a plain string, so nothing in this class
        ''' ties it to a numeric type or an ordering.
        ''' </summary>
        Private Shared m_Seq As String = "Seq"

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
        ''' <summary>
        ''' Institution_name sits after Content rather than beside Institution_id. Declaration order
        ''' has no effect on the values, since each getter reads only its own field.
        ''' </summary>
        Private Shared m_Institution_name As String = "Institution_name"

        ''' <summary>
        ''' The audit names from Base_id onward use the same strings as Introduction's.
        ''' </summary>
        Public Shared ReadOnly Property Base_id() As String
            Get
                Return m_Base_id
            End Get
        End Property
        ''' <summary>
        ''' Base_id begins the six audit names: Base_id, Create_date, Create_user_id, Update_date,
        ''' Update_user_id and Data_state. The same six strings appear in Kwdidx_l1, Letter and
        ''' Mail_control.
        ''' </summary>
        Private Shared m_Base_id As String = "Base_id"

        Public Shared ReadOnly Property Create_date() As String
            Get
                Return m_Create_date
            End Get
        End Property
        ''' <summary>
        ''' The text is "Create_date", not "Created_date". The two strings are not interchangeable,
        ''' so a lookup by one will not find the other.
        ''' </summary>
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
        ''' <summary>
        ''' Data_state is the last name in the class. Adding a name takes a new property plus its
        ''' own backing field, with the text spelled to match the property, as every pair in this
        ''' class does.
        ''' </summary>
        Private Shared m_Data_state As String = "Data_state"


    End Class
End Namespace
