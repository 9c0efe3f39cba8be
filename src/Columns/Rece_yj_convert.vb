' Defines the names of a conversion record as shared, read-only strings, each equal to its
' property name, so callers can refer to any of its thirty-three names through a checked member.
' The class holds no state beyond these constants: the private constructor stops instantiation,
' NotInheritable stops subclassing, and no setter exists. Drug_code, Rece_name, Packing_form,
' Packing_num, Packing_unit, Record_kbn, Master_update_date, Start_date, End_date and the trailing
' six carry the same text as in Rece_yj_kikaku, so code reading either class gets identical keys
' for them.
Option Strict On

Namespace Columns
Public NotInheritable Class Rece_yj_convert
    Private Shared m_Rece_yj_convert_id As String = "Rece_yj_convert_id"
    ''' <summary>
    ''' Hot9_code and Hot7_code are distinct strings, and neither equals Rece_yj_kikaku.Hot13_code;
    ''' the digits are part of the name and must be kept exactly.
    ''' </summary>
    Private Shared m_Hot9_code As String = "Hot9_code"
    Private Shared m_Hot7_code As String = "Hot7_code"
    Private Shared m_Company_no As String = "Company_no"
    Private Shared m_Prepare_no As String = "Prepare_no"
    Private Shared m_Logistical_no As String = "Logistical_no"
    ''' <summary>
    ''' Jan_code, Yakkakizyun_code and Yj_code are spelled as they stand; a caller comparing against
    ''' another spelling of these names gets no match.
    ''' </summary>
    Private Shared m_Jan_code As String = "Jan_code"
    Private Shared m_Yakkakizyun_code As String = "Yakkakizyun_code"
    Private Shared m_Yj_code As String = "Yj_code"
    Private Shared m_Drug_code As String = "Drug_code"
    ''' <summary>
    ''' Drug_code_2 has an underscore before its digit, unlike Patient_public_money_id1 in the
    ''' receipt classes, so a name built as "Drug_code" &amp; 2 gives "Drug_code2" and does not
    ''' equal this value.
    ''' </summary>
    Private Shared m_Drug_code_2 As String = "Drug_code_2"
    ''' <summary>
    ''' Notice_name, Sales_name and Rece_name are three separate names; only Rece_name also appears
    ''' in Rece_yj_kikaku.
    ''' </summary>
    Private Shared m_Notice_name As String = "Notice_name"
    Private Shared m_Sales_name As String = "Sales_name"
    Private Shared m_Rece_name As String = "Rece_name"
    Private Shared m_Unit As String = "Unit"
    ''' <summary>
    ''' Five Packing_ names follow; Packing_quantity and Packing_volume_unit exist only in this
    ''' class, while the other three match Rece_yj_kikaku.
    ''' </summary>
    Private Shared m_Packing_form As String = "Packing_form"
    Private Shared m_Packing_num As String = "Packing_num"
    Private Shared m_Packing_unit As String = "Packing_unit"
    Private Shared m_Packing_quantity As String = "Packing_quantity"
    Private Shared m_Packing_volume_unit As String = "Packing_volume_unit"
    Private Shared m_Zaikei As String = "Zaikei"
    Private Shared m_Manufacturer As String = "Manufacturer"
    Private Shared m_Sales_company As String = "Sales_company"
    ''' <summary>
    ''' Record_kbn, Master_update_date, Start_date and End_date return the same text as the fields
    ''' of those names in Rece_yj_kikaku, and Record_kbn, Start_date and End_date also match
    ''' Receipt_returning.
    ''' </summary>
    Private Shared m_Record_kbn As String = "Record_kbn"
    Private Shared m_Master_update_date As String = "Master_update_date"
    Private Shared m_Start_date As String = "Start_date"
    Private Shared m_End_date As String = "End_date"
    ''' <summary>
    ''' The trailing six names are the common set found in most classes of this namespace, each
    ''' returning its own name.
    ''' </summary>
    Private Shared m_Base_id As String = "Base_id"
    Private Shared m_Create_date As String = "Create_date"
    Private Shared m_Create_user_id As String = "Create_user_id"
    Private Shared m_Update_date As String = "Update_date"
    Private Shared m_Update_user_id As String = "Update_user_id"
    Private Shared m_Data_state As String = "Data_state"

    ''' <summary>
    ''' Private constructor: with only Shared members, the type is used through its name and never
    ''' as an object.
    ''' </summary>
    Private Sub New()
    End Sub

    Public Shared ReadOnly Property Rece_yj_convert_id() As String
        Get
            Return m_Rece_yj_convert_id
        End Get
    End Property

    Public Shared ReadOnly Property Hot9_code() As String
        Get
            Return m_Hot9_code
        End Get
    End Property

    Public Shared ReadOnly Property Hot7_code() As String
        Get
            Return m_Hot7_code
        End Get
    End Property

    Public Shared ReadOnly Property Company_no() As String
        Get
            Return m_Company_no
        End Get
    End Property

    Public Shared ReadOnly Property Prepare_no() As String
        Get
            Return m_Prepare_no
        End Get
    End Property

    Public Shared ReadOnly Property Logistical_no() As String
        Get
            Return m_Logistical_no
        End Get
    End Property

    Public Shared ReadOnly Property Jan_code() As String
        Get
            Return m_Jan_code
        End Get
    End Property

    Public Shared ReadOnly Property Yakkakizyun_code() As String
        Get
            Return m_Yakkakizyun_code
        End Get
    End Property

    ''' <summary>
    ''' Returns the shared field rather than a literal, so each call hands back the same string the
    ''' initializer assigned.
    ''' </summary>
    Public Shared ReadOnly Property Yj_code() As String
        Get
            Return m_Yj_code
        End Get
    End Property

    Public Shared ReadOnly Property Drug_code() As String
        Get
            Return m_Drug_code
        End Get
    End Property

    Public Shared ReadOnly Property Drug_code_2() As String
        Get
            Return m_Drug_code_2
        End Get
    End Property

    Public Shared ReadOnly Property Notice_name() As String
        Get
            Return m_Notice_name
        End Get
    End Property

    Public Shared ReadOnly Property Sales_name() As String
        Get
            Return m_Sales_name
        End Get
    End Property

    Public Shared ReadOnly Property Rece_name() As String
        Get
            Return m_Rece_name
        End Get
    End Property

    Public Shared ReadOnly Property Unit() As String
        Get
            Return m_Unit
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

    Public Shared ReadOnly Property Packing_quantity() As String
        Get
            Return m_Packing_quantity
        End Get
    End Property

    Public Shared ReadOnly Property Packing_volume_unit() As String
        Get
            Return m_Packing_volume_unit
        End Get
    End Property

    Public Shared ReadOnly Property Zaikei() As String
        Get
            Return m_Zaikei
        End Get
    End Property

    Public Shared ReadOnly Property Manufacturer() As String
        Get
            Return m_Manufacturer
        End Get
    End Property

    Public Shared ReadOnly Property Sales_company() As String
        Get
            Return m_Sales_company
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
