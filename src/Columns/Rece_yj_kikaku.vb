' Holds the names of a record shape as shared string constants, each read-only property returning
' text identical to its own name. It is a narrower companion to Rece_yj_convert: apart from its
' own key and Hot13_code, every name here is also declared there with the same text, so code
' switching between the two can use either class's member for those fields.
Option Strict On

Namespace Columns
Public NotInheritable Class Rece_yj_kikaku
    Private Shared m_Rece_yj_kikaku_id As String = "Rece_yj_kikaku_id"
    ''' <summary>
    ''' Hot13_code is a different string from Rece_yj_convert's Hot9_code and Hot7_code, so a caller
    ''' cannot substitute one name for another.
    ''' </summary>
    Private Shared m_Hot13_code As String = "Hot13_code"
    ''' <summary>
    ''' Drug_code here has no _2 variant; only Rece_yj_convert adds Drug_code_2.
    ''' </summary>
    Private Shared m_Drug_code As String = "Drug_code"
    Private Shared m_Rece_name As String = "Rece_name"
    Private Shared m_Packing_form As String = "Packing_form"
    Private Shared m_Packing_num As String = "Packing_num"
    Private Shared m_Packing_unit As String = "Packing_unit"
    Private Shared m_Record_kbn As String = "Record_kbn"
    ''' <summary>
    ''' Master_update_date is separate from Update_date below: the first returns
    ''' "Master_update_date", the second "Update_date", and mixing them reads a different field.
    ''' </summary>
    Private Shared m_Master_update_date As String = "Master_update_date"
    Private Shared m_Start_date As String = "Start_date"
    Private Shared m_End_date As String = "End_date"
    Private Shared m_Base_id As String = "Base_id"
    Private Shared m_Create_date As String = "Create_date"
    Private Shared m_Create_user_id As String = "Create_user_id"
    Private Shared m_Update_date As String = "Update_date"
    Private Shared m_Update_user_id As String = "Update_user_id"
    Private Shared m_Data_state As String = "Data_state"

    ''' <summary>
    ''' Private so no instance is ever created; the strings are reached only through the type name,
    ''' as in Rece_yj_kikaku.Drug_code.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Each property has only a getter, so callers can read the name but cannot replace it.
    ''' </summary>
    Public Shared ReadOnly Property Rece_yj_kikaku_id() As String
        Get
            Return m_Rece_yj_kikaku_id
        End Get
    End Property

    Public Shared ReadOnly Property Hot13_code() As String
        Get
            Return m_Hot13_code
        End Get
    End Property

    Public Shared ReadOnly Property Drug_code() As String
        Get
            Return m_Drug_code
        End Get
    End Property

    Public Shared ReadOnly Property Rece_name() As String
        Get
            Return m_Rece_name
        End Get
    End Property

    Public Shared ReadOnly Property Packing_form() As String
        Get
            Return m_Packing_form
        End Get
    End Property

    Public Shared ReadOnly Property Packing_num() As String
        Get
            Return m_Packing_num
        End Get
    End Property

    Public Shared ReadOnly Property Packing_unit() As String
        Get
            Return m_Packing_unit
        End Get
    End Property

    Public Shared ReadOnly Property Record_kbn() As String
        Get
            Return m_Record_kbn
        End Get
    End Property

    Public Shared ReadOnly Property Master_update_date() As String
        Get
            Return m_Master_update_date
        End Get
    End Property

    Public Shared ReadOnly Property Start_date() As String
        Get
            Return m_Start_date
        End Get
    End Property

    Public Shared ReadOnly Property End_date() As String
        Get
            Return m_End_date
        End Get
    End Property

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
