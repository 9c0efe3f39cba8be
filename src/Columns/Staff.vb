' Exposes the twenty-five STAFF name strings, the largest set after Sales_target, as shared
' read-only properties. Each property is backed by a private shared field initialized to text
' identical to its property name. The class holds names only, with no staff values, credentials or
' display logic, so every getter is a plain field read usable in any order. Several literals match
' other classes exactly, such as Staff_id, Short_name, User_name, Password, Back_color,
' Fore_color, Seq and Expire_date.
Namespace Columns
    ''' <summary>
    ''' STAFF
    ''' </summary>
    Public NotInheritable Class Staff
        ''' <summary>
        ''' Holds "Staff_id", the same literal that Schedule_web returns for its first name.
        ''' </summary>
        Private Shared m_Staff_id As String = "Staff_id"
        Private Shared m_Staff_name As String = "Staff_name"
        ''' <summary>
        ''' Staff_name, Short_name and Staff_name_kana are three separate literals. Short_name has
        ''' no Staff_ prefix and equals Shift's Short_name.
        ''' </summary>
        Private Shared m_Short_name As String = "Short_name"
        ''' <summary>
        ''' User_name and Password match the literals in Smtp_settings. Within this class they are
        ''' only name strings, with no credential handling.
        ''' </summary>
        Private Shared m_User_name As String = "User_name"
        Private Shared m_Password As String = "Password"
        ''' <summary>
        ''' Position_id, Power_id and Reservation_layout_id are separate id names, and nothing in
        ''' this class resolves them.
        ''' </summary>
        Private Shared m_Position_id As String = "Position_id"
        Private Shared m_Power_id As String = "Power_id"
        Private Shared m_Reservation_layout_id As String = "Reservation_layout_id"
        ''' <summary>
        ''' The literal is "Madokuno" exactly as written.
        ''' </summary>
        Private Shared m_Madokuno As String = "Madokuno"
        Private Shared m_Mask_flag As String = "Mask_flag"
        ''' <summary>
        ''' Show_patient_form1 and Show_patient_form2 differ only by the trailing digit. Because the
        ''' digit is part of the name, a name built from a number must append 1 or 2 without
        ''' padding.
        ''' </summary>
        Private Shared m_Show_patient_form1 As String = "Show_patient_form1"
        Private Shared m_Show_patient_form2 As String = "Show_patient_form2"
        ''' <summary>
        ''' Field order has no effect on the returned values; each field is read only by its own
        ''' getter.
        ''' </summary>
        Private Shared m_Staff_name_kana As String = "Staff_name_kana"
        Private Shared m_Seq As String = "Seq"
        Private Shared m_Expire_date As String = "Expire_date"
        ''' <summary>
        ''' Img_comp_cols and Img_comp_rows are two names. As strings they hold no counts
        ''' themselves.
        ''' </summary>
        Private Shared m_Img_comp_cols As String = "Img_comp_cols"
        Private Shared m_Img_comp_rows As String = "Img_comp_rows"
        ''' <summary>
        ''' Back_color and Fore_color match the literals in Shift.
        ''' </summary>
        Private Shared m_Back_color As String = "Back_color"
        Private Shared m_Fore_color As String = "Fore_color"
        Private Shared m_Base_id As String = "Base_id"
        Private Shared m_Create_date As String = "Create_date"
        Private Shared m_Create_user_id As String = "Create_user_id"
        Private Shared m_Update_date As String = "Update_date"
        Private Shared m_Update_user_id As String = "Update_user_id"
        Private Shared m_Data_state As String = "Data_state"
        ''' <summary>
        ''' The private constructor blocks instantiation, so the names are reached only as
        ''' Staff.Name.
        ''' </summary>
        Private Sub New()
        End Sub
        ''' <summary>
        ''' スタッフID
        ''' </summary>
        Public Shared ReadOnly Property Staff_id() As String
            Get
                Return m_Staff_id
            End Get
        End Property
        ''' <summary>
        ''' 氏名
        ''' </summary>
        Public Shared ReadOnly Property Staff_name() As String
            Get
                Return m_Staff_name
            End Get
        End Property
        ''' <summary>
        ''' 省略氏名
        ''' </summary>
        Public Shared ReadOnly Property Short_name() As String
            Get
                Return m_Short_name
            End Get
        End Property
        ''' <summary>
        ''' ユーザー名
        ''' </summary>
        Public Shared ReadOnly Property User_name() As String
            Get
                Return m_User_name
            End Get
        End Property
        ''' <summary>
        ''' パスワード
        ''' </summary>
        Public Shared ReadOnly Property Password() As String
            Get
                ' Returns only the name "Password"; no stored password passes through this class.
                Return m_Password
            End Get
        End Property
        ''' <summary>
        ''' 役職ID
        ''' </summary>
        Public Shared ReadOnly Property Position_id() As String
            Get
                Return m_Position_id
            End Get
        End Property
        ''' <summary>
        ''' 権限ID
        ''' </summary>
        Public Shared ReadOnly Property Power_id() As String
            Get
                Return m_Power_id
            End Get
        End Property
        ''' <summary>
        ''' レイアウトID
        ''' </summary>
        Public Shared ReadOnly Property Reservation_layout_id() As String
            Get
                Return m_Reservation_layout_id
            End Get
        End Property
        ''' <summary>
        ''' 窓口番号
        ''' </summary>
        Public Shared ReadOnly Property Madokuno() As String
            Get
                ' Returns "Madokuno" with no conversion applied.
                Return m_Madokuno
            End Get
        End Property
        ''' <summary>
        ''' マスクフラグ
        ''' </summary>
        Public Shared ReadOnly Property Mask_flag() As String
            Get
                Return m_Mask_flag
            End Get
        End Property
        ''' <summary>
        ''' 1番窓口表示フラグ
        ''' </summary>
        Public Shared ReadOnly Property Show_patient_form1() As String
            Get
                Return m_Show_patient_form1
            End Get
        End Property
        ''' <summary>
        ''' 2番窓口表示フラグ
        ''' </summary>
        Public Shared ReadOnly Property Show_patient_form2() As String
            Get
                ' Returns "Show_patient_form2", the second of the two numbered names.
                Return m_Show_patient_form2
            End Get
        End Property
        ''' <summary>
        ''' カナ氏名
        ''' </summary>
        Public Shared ReadOnly Property Staff_name_kana() As String
            Get
                Return m_Staff_name_kana
            End Get
        End Property
        ''' <summary>
        ''' 表示順
        ''' </summary>
        Public Shared ReadOnly Property Seq() As String
            Get
                Return m_Seq
            End Get
        End Property
        ''' <summary>
        ''' 無効日付
        ''' </summary>
        Public Shared ReadOnly Property Expire_date() As String
            Get
                Return m_Expire_date
            End Get
        End Property
        ''' <summary>
        ''' 画像比較列数
        ''' </summary>
        Public Shared ReadOnly Property Img_comp_cols() As String
            Get
                Return m_Img_comp_cols
            End Get
        End Property
        ''' <summary>
        ''' 画像比較行数
        ''' </summary>
        Public Shared ReadOnly Property Img_comp_rows() As String
            Get
                ' Returns "Img_comp_rows", the partner of Img_comp_cols.
                Return m_Img_comp_rows
            End Get
        End Property
        ''' <summary>
        ''' 背景色
        ''' </summary>
        Public Shared ReadOnly Property Back_color() As String
            Get
                Return m_Back_color
            End Get
        End Property
        ''' <summary>
        ''' 前景色
        ''' </summary>
        Public Shared ReadOnly Property Fore_color() As String
            Get
                Return m_Fore_color
            End Get
        End Property
        ''' <summary>
        ''' 拡張情報
        ''' </summary>
        Public Shared ReadOnly Property Base_id() As String
            Get
                Return m_Base_id
            End Get
        End Property
        ''' <summary>
        ''' 作成日時
        ''' </summary>
        Public Shared ReadOnly Property Create_date() As String
            Get
                Return m_Create_date
            End Get
        End Property
        ''' <summary>
        ''' 作成者ID
        ''' </summary>
        Public Shared ReadOnly Property Create_user_id() As String
            Get
                Return m_Create_user_id
            End Get
        End Property
        ''' <summary>
        ''' 更新日時
        ''' </summary>
        Public Shared ReadOnly Property Update_date() As String
            Get
                Return m_Update_date
            End Get
        End Property
        ''' <summary>
        ''' 更新者ID
        ''' </summary>
        Public Shared ReadOnly Property Update_user_id() As String
            Get
                Return m_Update_user_id
            End Get
        End Property
        ''' <summary>
        ''' データ状態
        ''' </summary>
        Public Shared ReadOnly Property Data_state() As String
            Get
                ' Returns "Data_state", the last of the twenty-five names. Like every getter here,
                ' it reads a field that is set once at type initialization.
                Return m_Data_state
            End Get
        End Property
    End Class
End Namespace
