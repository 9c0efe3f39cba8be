' Represents one staff account row. It holds full, short and kana names, a login user name and
' password, integer references (Position_id, Power_id, Reservation_layout_id), Madokuno, a mask
' flag, and two patient-form settings typed by separate enums. It also holds Seq and expiry, the
' Img_comp_cols and Img_comp_rows integers, fore and back colour integers, and the Base_id, audit
' and Data_state columns. It is a Serializable FENDAZA.Common.Model whose 25 properties each wrap
' one private field with no validation or derived value. PrimaryID returns Staff_id.
Namespace Models

''' <summary>
''' Staffクラス
''' </summary>
<System.Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Staff
    Inherits FENDAZA.Common.Model

#Region " 変数定義 "
    ''' <summary>
    ''' Staff_id
    ''' </summary>
    Private m_Staff_id As Int32
    ''' <summary>
    ''' Staff_name
    ''' </summary>
    Private m_Staff_name As String
    ''' <summary>
    ''' Short_name
    ''' </summary>
    Private m_Short_name As String
    ''' <summary>
    ''' User_name
    ''' </summary>
    Private m_User_name As String
    ''' <summary>
    ''' Password
    ''' </summary>
    Private m_Password As String
    ''' <summary>
    ''' Position_id
    ''' </summary>
    Private m_Position_id As Int32
    ''' <summary>
    ''' Power_id
    ''' </summary>
    Private m_Power_id As Int32
    ''' <summary>
    ''' Reservation_layout_id
    ''' </summary>
    Private m_Reservation_layout_id As Int32
    ''' <summary>
    ''' Madokuno
    ''' </summary>
    Private m_Madokuno As String
    ''' <summary>
    ''' Mask_flag
    ''' </summary>
    Private m_Mask_flag As Boolean
    ''' <summary>
    ''' Show_patient_form1
    ''' </summary>
    Private m_Show_patient_form1 As FENDAZA.Common.Enums.PatientChildForm1
    ''' <summary>
    ''' Show_patient_form2
    ''' </summary>
    Private m_Show_patient_form2 As FENDAZA.Common.Enums.PatientChildForm2
    ''' <summary>
    ''' Staff_name_kana
    ''' </summary>
    Private m_Staff_name_kana As String
    ''' <summary>
    ''' Seq
    ''' </summary>
    Private m_Seq As Int32
    ''' <summary>
    ''' Expire_date
    ''' </summary>
    Private m_Expire_date As DateTime
    ''' <summary>
    ''' Img_comp_cols
    ''' </summary>
    Private m_Img_comp_cols As Int32
    ''' <summary>
    ''' Img_comp_rows
    ''' </summary>
    Private m_Img_comp_rows As Int32
    ''' <summary>
    ''' Back_color
    ''' </summary>
    Private m_Back_color As Int32
    ''' <summary>
    ''' Fore_color
    ''' </summary>
    Private m_Fore_color As Int32
    ''' <summary>
    ''' Base_id
    ''' </summary>
    Private m_Base_id As Int32
    ''' <summary>
    ''' Create_date
    ''' </summary>
    Private m_Create_date As DateTime
    ''' <summary>
    ''' Create_user_id
    ''' </summary>
    Private m_Create_user_id As Int32
    ''' <summary>
    ''' Update_date
    ''' </summary>
    Private m_Update_date As DateTime
    ''' <summary>
    ''' Update_user_id
    ''' </summary>
    Private m_Update_user_id As Int32
    ''' <summary>
    ''' Data_state
    ''' </summary>
    Private m_Data_state As FENDAZA.Common.Enums.DataState

#End Region

#Region " プロパティ定義 "
    ''' <summary>
    ''' Staff_id プロパティ
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True, False)> _
    Public Property Staff_id As Int32
        Get
            ' DataObjectField(True, True, False) marks Staff_id as key, identity and non-nullable
            ' for data-binding tools; PrimaryID returns the same value.
            Return m_Staff_id
        End Get
        Set(ByVal Value As Int32)
            m_Staff_id = Value
        End Set
    End Property
    ''' <summary>
    ''' Staff_name プロパティ
    ''' </summary>
    Public Property Staff_name As String
        Get
            ' Staff_name, Short_name and Staff_name_kana are independent strings. None is derived
            ' from another, so changing one leaves the others as they were.
            Return m_Staff_name
        End Get
        Set(ByVal Value As String)
            m_Staff_name = Value
        End Set
    End Property
    ''' <summary>
    ''' Short_name プロパティ
    ''' </summary>
    Public Property Short_name As String
        Get
            Return m_Short_name
        End Get
        Set(ByVal Value As String)
            m_Short_name = Value
        End Set
    End Property
    ''' <summary>
    ''' User_name プロパティ
    ''' </summary>
    Public Property User_name As String
        Get
            ' No uniqueness check: two Staff objects may carry the same User_name, and the value
            ' is compared with nothing here.
            Return m_User_name
        End Get
        Set(ByVal Value As String)
            m_User_name = Value
        End Set
    End Property
    ''' <summary>
    ''' Password プロパティ
    ''' </summary>
    Public Property Password As String
        Get
            ' Returned exactly as stored. This class does no hashing, encoding or comparison, so
            ' what the caller put in is what comes back.
            Return m_Password
        End Get
        Set(ByVal Value As String)
            m_Password = Value
        End Set
    End Property
    ''' <summary>
    ''' Position_id プロパティ
    ''' </summary>
    Public Property Position_id As Int32
        Get
            ' Position_id, Power_id and Reservation_layout_id are bare Int32 references. No lookup
            ' against other records happens here, and 0 is their unset value.
            Return m_Position_id
        End Get
        Set(ByVal Value As Int32)
            m_Position_id = Value
        End Set
    End Property
    ''' <summary>
    ''' Power_id プロパティ
    ''' </summary>
    Public Property Power_id As Int32
        Get
            Return m_Power_id
        End Get
        Set(ByVal Value As Int32)
            m_Power_id = Value
        End Set
    End Property
    ''' <summary>
    ''' Reservation_layout_id プロパティ
    ''' </summary>
    Public Property Reservation_layout_id As Int32
        Get
            Return m_Reservation_layout_id
        End Get
        Set(ByVal Value As Int32)
            m_Reservation_layout_id = Value
        End Set
    End Property
    ''' <summary>
    ''' Madokuno プロパティ
    ''' </summary>
    Public Property Madokuno As String
        Get
            ' Madokuno is kept as a String, so leading zeros or non-digit characters survive
            ' unchanged.
            Return m_Madokuno
        End Get
        Set(ByVal Value As String)
            m_Madokuno = Value
        End Set
    End Property
    ''' <summary>
    ''' Mask_flag プロパティ
    ''' </summary>
    Public Property Mask_flag As Boolean
        Get
            ' False by default, like every Boolean field, and not linked to any other property.
            Return m_Mask_flag
        End Get
        Set(ByVal Value As Boolean)
            m_Mask_flag = Value
        End Set
    End Property
    ''' <summary>
    ''' Show_patient_form1 プロパティ
    ''' </summary>
    Public Property Show_patient_form1 As FENDAZA.Common.Enums.PatientChildForm1
        Get
            ' Show_patient_form1 uses the PatientChildForm1 enum and Show_patient_form2 the
            ' PatientChildForm2 enum. Because they are different types, a value of one cannot be
            ' assigned to the other without an explicit conversion.
            Return m_Show_patient_form1
        End Get
        Set(ByVal Value As FENDAZA.Common.Enums.PatientChildForm1)
            m_Show_patient_form1 = Value
        End Set
    End Property
    ''' <summary>
    ''' Show_patient_form2 プロパティ
    ''' </summary>
    Public Property Show_patient_form2 As FENDAZA.Common.Enums.PatientChildForm2
        Get
            Return m_Show_patient_form2
        End Get
        Set(ByVal Value As FENDAZA.Common.Enums.PatientChildForm2)
            m_Show_patient_form2 = Value
        End Set
    End Property
    ''' <summary>
    ''' Staff_name_kana プロパティ
    ''' </summary>
    Public Property Staff_name_kana As String
        Get
            Return m_Staff_name_kana
        End Get
        Set(ByVal Value As String)
            m_Staff_name_kana = Value
        End Set
    End Property
    ''' <summary>
    ''' Seq プロパティ
    ''' </summary>
    Public Property Seq As Int32
        Get
            ' Seq is stored only; this class does not sort staff or keep the values unique.
            Return m_Seq
        End Get
        Set(ByVal Value As Int32)
            m_Seq = Value
        End Set
    End Property
    ''' <summary>
    ''' Expire_date プロパティ
    ''' </summary>
    Public Property Expire_date As DateTime
        Get
            ' Unset means DateTime.MinValue; whether a staff record counts as expired is not
            ' decided in this class.
            Return m_Expire_date
        End Get
        Set(ByVal Value As DateTime)
            m_Expire_date = Value
        End Set
    End Property
    ''' <summary>
    ''' Img_comp_cols プロパティ
    ''' </summary>
    Public Property Img_comp_cols As Int32
        Get
            ' Img_comp_cols and Img_comp_rows are two separate integers with no bounds. The class
            ' computes nothing from them: for values 3 and 2 it simply holds 3 and 2, and 0 or
            ' negative values are accepted as well.
            Return m_Img_comp_cols
        End Get
        Set(ByVal Value As Int32)
            m_Img_comp_cols = Value
        End Set
    End Property
    ''' <summary>
    ''' Img_comp_rows プロパティ
    ''' </summary>
    Public Property Img_comp_rows As Int32
        Get
            Return m_Img_comp_rows
        End Get
        Set(ByVal Value As Int32)
            m_Img_comp_rows = Value
        End Set
    End Property
    ''' <summary>
    ''' Back_color プロパティ
    ''' </summary>
    Public Property Back_color As Int32
        Get
            ' Back_color and Fore_color are Int32 values defaulting to 0. Conversion to a colour
            ' type is not done here, and the two are not checked against each other.
            Return m_Back_color
        End Get
        Set(ByVal Value As Int32)
            m_Back_color = Value
        End Set
    End Property
    ''' <summary>
    ''' Fore_color プロパティ
    ''' </summary>
    Public Property Fore_color As Int32
        Get
            Return m_Fore_color
        End Get
        Set(ByVal Value As Int32)
            m_Fore_color = Value
        End Set
    End Property
    ''' <summary>
    ''' Base_id プロパティ
    ''' </summary>
    Public Property Base_id As Int32
        Get
            Return m_Base_id
        End Get
        Set(ByVal Value As Int32)
            m_Base_id = Value
        End Set
    End Property
    ''' <summary>
    ''' Create_date プロパティ
    ''' </summary>
    Public Property Create_date As DateTime
        Get
            ' Audit dates and user ids are not stamped automatically; they hold only what a caller
            ' assigns.
            Return m_Create_date
        End Get
        Set(ByVal Value As DateTime)
            m_Create_date = Value
        End Set
    End Property
    ''' <summary>
    ''' Create_user_id プロパティ
    ''' </summary>
    Public Property Create_user_id As Int32
        Get
            Return m_Create_user_id
        End Get
        Set(ByVal Value As Int32)
            m_Create_user_id = Value
        End Set
    End Property
    ''' <summary>
    ''' Update_date プロパティ
    ''' </summary>
    Public Property Update_date As DateTime
        Get
            Return m_Update_date
        End Get
        Set(ByVal Value As DateTime)
            m_Update_date = Value
        End Set
    End Property
    ''' <summary>
    ''' Update_user_id プロパティ
    ''' </summary>
    Public Property Update_user_id As Int32
        Get
            Return m_Update_user_id
        End Get
        Set(ByVal Value As Int32)
            m_Update_user_id = Value
        End Set
    End Property
    ''' <summary>
    ''' Data_state プロパティ
    ''' </summary>
    Public Property Data_state As FENDAZA.Common.Enums.DataState
        Get
            Return m_Data_state
        End Get
        Set(ByVal Value As FENDAZA.Common.Enums.DataState)
            m_Data_state = Value
        End Set
    End Property
    ''' <summary>
    ''' プライマリーキーインデックス値
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID As Integer
        Get
            ' Returns Staff_id as is, so an object built empty reports 0 until the id is set.
            Return m_Staff_id
        End Get
    End Property
#End Region

#Region "コンストラク処理"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Takes 25 positional arguments in field order and assigns them through the setters. Runs of
    ''' equal types make mistakes silent: position_id, power_id and reservation_layout_id are
    ''' consecutive Int32 values, as are img_comp_cols through fore_color. Swapping two of them
    ''' compiles and stores the numbers in the wrong properties.
    ''' </summary>
    Public Sub New(ByVal staff_id As Int32, ByVal staff_name As String, ByVal short_name As String, ByVal user_name As String, ByVal password As String, ByVal position_id As Int32, ByVal power_id As Int32, ByVal reservation_layout_id As Int32, ByVal madokuno As String, ByVal mask_flag As Boolean, ByVal show_patient_form1 As FENDAZA.Common.Enums.PatientChildForm1, ByVal show_patient_form2 As FENDAZA.Common.Enums.PatientChildForm2, ByVal staff_name_kana As String, ByVal seq As Int32, ByVal expire_date As DateTime, ByVal img_comp_cols As Int32, ByVal img_comp_rows As Int32, ByVal back_color As Int32, ByVal fore_color As Int32, ByVal base_id As Int32, ByVal create_date As DateTime, ByVal create_user_id As Int32, ByVal update_date As DateTime, ByVal update_user_id As Int32, ByVal data_state As FENDAZA.Common.Enums.DataState)
        Me.Staff_id = staff_id
        Me.Staff_name = staff_name
        Me.Short_name = short_name
        Me.User_name = user_name
        ' password is assigned like any other string; no transformation is applied on the way in.
        Me.Password = password
        Me.Position_id = position_id
        Me.Power_id = power_id
        Me.Reservation_layout_id = reservation_layout_id
        Me.Madokuno = madokuno
        Me.Mask_flag = mask_flag
        Me.Show_patient_form1 = show_patient_form1
        Me.Show_patient_form2 = show_patient_form2
        Me.Staff_name_kana = staff_name_kana
        Me.Seq = seq
        Me.Expire_date = expire_date
        Me.Img_comp_cols = img_comp_cols
        Me.Img_comp_rows = img_comp_rows
        Me.Back_color = back_color
        Me.Fore_color = fore_color
        Me.Base_id = base_id
        Me.Create_date = create_date
        Me.Create_user_id = create_user_id
        Me.Update_date = update_date
        Me.Update_user_id = update_user_id
        Me.Data_state = data_state
    End Sub

#End Region

End Class
End Namespace
