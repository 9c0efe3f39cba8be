' Supplies the field-name strings for a code-list record through read-only shared properties, each
' returning its own name verbatim from a private shared field. The class cannot be created or
' inherited, and no field is reassigned after its initializer. The entries fall into an
' identifying part (Henkou_kbn, Master_kind, Modifier_code), paired name/length entries, spare
' Yobi slots, date entries and flags. The list ends with the audit names without Base_id.
Namespace Columns
Public NotInheritable Class Modifier

    Private Sub New()

    End Sub

    ''' <summary>
    ''' Henkou_kbn comes first and is returned as its plain name. No value set for it is declared in
    ''' this class.
    ''' </summary>
    Public Shared ReadOnly Property Henkou_kbn() As String
        Get
            Return m_Henkou_kbn
        End Get
    End Property

    Private Shared m_Henkou_kbn As String = "Henkou_kbn"

    Public Shared ReadOnly Property Master_kind() As String
        Get
            Return m_Master_kind
        End Get
    End Property

    Private Shared m_Master_kind As String = "Master_kind"

    Public Shared ReadOnly Property Modifier_code() As String
        Get
            Return m_Modifier_code
        End Get
    End Property

    Private Shared m_Modifier_code As String = "Modifier_code"

    ''' <summary>
    ''' Yobi1 through Yobi4 are four numbered names spread between the other entries rather than
    ''' grouped together, so their positions in the list are not sequential.
    ''' </summary>
    Public Shared ReadOnly Property Yobi1() As String
        Get
            Return m_Yobi1
        End Get
    End Property

    Private Shared m_Yobi1 As String = "Yobi1"

    Public Shared ReadOnly Property Yobi2() As String
        Get
            Return m_Yobi2
        End Get
    End Property

    Private Shared m_Yobi2 As String = "Yobi2"

    ''' <summary>
    ''' Each name entry is preceded by a matching _keta entry: Modifier_name_keta before
    ''' Modifier_name, and Modifier_kananame_keta before Modifier_kananame. The class does not tie a
    ''' length value to its name; it only names both fields.
    ''' </summary>
    Public Shared ReadOnly Property Modifier_name_keta() As String
        Get
            Return m_Modifier_name_keta
        End Get
    End Property

    Private Shared m_Modifier_name_keta As String = "Modifier_name_keta"

    Public Shared ReadOnly Property Modifier_name() As String
        Get
            Return m_Modifier_name
        End Get
    End Property

    Private Shared m_Modifier_name As String = "Modifier_name"

    Public Shared ReadOnly Property Yobi3() As String
        Get
            Return m_Yobi3
        End Get
    End Property

    Private Shared m_Yobi3 As String = "Yobi3"

    Public Shared ReadOnly Property Modifier_kananame_keta() As String
        Get
            Return m_Modifier_kananame_keta
        End Get
    End Property

    Private Shared m_Modifier_kananame_keta As String = "Modifier_kananame_keta"

    Public Shared ReadOnly Property Modifier_kananame() As String
        Get
            Return m_Modifier_kananame
        End Get
    End Property

    Private Shared m_Modifier_kananame As String = "Modifier_kananame"

    Public Shared ReadOnly Property Yobi4() As String
        Get
            Return m_Yobi4
        End Get
    End Property

    Private Shared m_Yobi4 As String = "Yobi4"

    ''' <summary>
    ''' The _henkou variants are separate entries from Modifier_name and Modifier_kananame. Their
    ''' strings add the _henkou suffix to the base name.
    ''' </summary>
    Public Shared ReadOnly Property Modifier_name_henkou() As String
        Get
            Return m_Modifier_name_henkou
        End Get
    End Property

    Private Shared m_Modifier_name_henkou As String = "Modifier_name_henkou"

    Public Shared ReadOnly Property Modifier_kananame_henkou() As String
        Get
            Return m_Modifier_kananame_henkou
        End Get
    End Property

    Private Shared m_Modifier_kananame_henkou As String = "Modifier_kananame_henkou"

    ''' <summary>
    ''' Syusai_date, Henkou_date and Haishi_date are three independent date names. No ordering
    ''' between them is enforced here.
    ''' </summary>
    Public Shared ReadOnly Property Syusai_date() As String
        Get
            Return m_Syusai_date
        End Get
    End Property

    Private Shared m_Syusai_date As String = "Syusai_date"

    Public Shared ReadOnly Property Henkou_date() As String
        Get
            Return m_Henkou_date
        End Get
    End Property

    Private Shared m_Henkou_date As String = "Henkou_date"

    Public Shared ReadOnly Property Haishi_date() As String
        Get
            Return m_Haishi_date
        End Get
    End Property

    Private Shared m_Haishi_date As String = "Haishi_date"

    ''' <summary>
    ''' Modifier_kanribango and Modifier_koukancode are used as they stand and follow the Modifier_
    ''' prefix of the entries above.
    ''' </summary>
    Public Shared ReadOnly Property Modifier_kanribango() As String
        Get
            Return m_Modifier_kanribango
        End Get
    End Property

    Private Shared m_Modifier_kanribango As String = "Modifier_kanribango"

    Public Shared ReadOnly Property Modifier_koukancode() As String
        Get
            Return m_Modifier_koukancode
        End Get
    End Property

    Private Shared m_Modifier_koukancode As String = "Modifier_koukancode"

    Public Shared ReadOnly Property Modifier_kbn() As String
        Get
            Return m_Modifier_kbn
        End Get
    End Property

    Private Shared m_Modifier_kbn As String = "Modifier_kbn"

    ''' <summary>
    ''' User_flg is spelled with flg, not flag as in Hidden_flag below. Callers must use the string
    ''' exactly as returned.
    ''' </summary>
    Public Shared ReadOnly Property User_flg() As String
        Get
            Return m_User_flg
        End Get
    End Property

    Private Shared m_User_flg As String = "User_flg"

    ''' <summary>
    ''' Start_date and End_date are separate names. Nothing here checks that one precedes the other.
    ''' </summary>
    Public Shared ReadOnly Property Start_date() As String
        Get
            Return m_Start_date
        End Get
    End Property

    Private Shared m_Start_date As String = "Start_date"

    Public Shared ReadOnly Property End_date() As String
        Get
            Return m_End_date
        End Get
    End Property

    Private Shared m_End_date As String = "End_date"

    Public Shared ReadOnly Property Hidden_flag() As String
        Get
            Return m_Hidden_flag
        End Get
    End Property

    Private Shared m_Hidden_flag As String = "Hidden_flag"

    ''' <summary>
    ''' The audit block from Create_date to Data_state matches Mhlw_list string for string, and like
    ''' that class it has no Base_id entry.
    ''' </summary>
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
