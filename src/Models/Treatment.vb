' Models a treatment entry with the widest set of columns in this folder. It has an ID and a
' parent ID that let entries point at one another, plus Level for the hierarchy. It also carries
' display names, a price, course settings, online reservation texts, two base IDs and the audit
' columns. Every property reads and writes its m_ field directly, and no setter checks one field
' against another, so a pair such as Course_flag False with a non-zero Course_count is accepted.
' Treatment_id is both the DataObjectField key and the value PrimaryID returns. Treatment_course
' and Treatment_room carry a property of the same name and type.
Imports System.ComponentModel

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Models

    ''' <summary>
    ''' Serializable writes out every m_ field listed here, including the long mail texts.
    ''' </summary>
    <Serializable()> _
    <DataObject()> _
    Public Class Treatment
        Inherits FENDAZA.Common.Model

        ''' <summary>
        ''' Level is the only property that has no matching parameter in the longer constructor, so
        ''' it can be set only through its setter. Level has no range check, so any integer is
        ''' stored.
        ''' </summary>
        Private m_Level As Integer
        ''' <summary>
        ''' 階層
        ''' </summary>
        Public Property Level() As Integer
            Get
                Return m_Level
            End Get
            Set(ByVal value As Integer)
                m_Level = value
            End Set
        End Property

        ''' <summary>
        ''' DataObjectField(True, True) on the property below marks Treatment_id as primary key and
        ''' identity for binding tools. A new instance reports 0 until an ID is assigned.
        ''' </summary>
        Private m_Treatment_id As Integer
        ''' <summary>
        ''' 診療説明ID
        ''' </summary>
        <DataObjectField(True, True)> _
        Public Property Treatment_id() As Integer
            Get
                Return m_Treatment_id
            End Get
            Set(ByVal value As Integer)
                m_Treatment_id = value
            End Set
        End Property
        ''' <summary>
        ''' An unset Parent_treatment_id is 0, the same as the default Treatment_id, so an entry
        ''' with no parent looks the same as one whose parent ID is 0. Nothing here checks that the
        ''' parent exists or that the links do not form a loop.
        ''' </summary>
        Private m_Parent_treatment_id As Integer
        ''' <summary>
        ''' 親診療説明ID
        ''' </summary>
        Public Property Parent_treatment_id() As Integer
            Get
                Return m_Parent_treatment_id
            End Get
            Set(ByVal value As Integer)
                m_Parent_treatment_id = value
            End Set
        End Property
        ''' <summary>
        ''' The full name and the short name are separate fields, and neither is filled in from the
        ''' other.
        ''' </summary>
        Private m_Treatment_name As String
        ''' <summary>
        ''' 診療説明名
        ''' </summary>
        Public Property Treatment_name() As String
            Get
                Return m_Treatment_name
            End Get
            Set(ByVal value As String)
                m_Treatment_name = value
            End Set
        End Property
        Private m_Short_name As String
        ''' <summary>
        ''' 短縮名
        ''' </summary>
        Public Property Short_name() As String
            Get
                Return m_Short_name
            End Get
            Set(ByVal value As String)
                m_Short_name = value
            End Set
        End Property
        ''' <summary>
        ''' Boolean flags start as False when they are not set.
        ''' </summary>
        Private m_Insurance_flag As Boolean
        ''' <summary>
        ''' 保険適用対象フラグ
        ''' </summary>
        Public Property Insurance_flag() As Boolean
            Get
                Return m_Insurance_flag
            End Get
            Set(ByVal value As Boolean)
                m_Insurance_flag = value
            End Set
        End Property
        ''' <summary>
        ''' Document_id is a bare integer, and no document is loaded or checked here.
        ''' </summary>
        Private m_Document_id As Integer
        ''' <summary>
        ''' 文書ID
        ''' </summary>
        Public Property Document_id() As Integer
            Get
                Return m_Document_id
            End Get
            Set(ByVal value As Integer)
                m_Document_id = value
            End Set
        End Property
        ''' <summary>
        ''' Price is a Decimal, so decimal fractions stay exact: 0.1D + 0.2D gives exactly 0.3,
        ''' which Double does not. No rounding or sign check is applied.
        ''' </summary>
        Private m_Price As Decimal
        ''' <summary>
        ''' 価格
        ''' </summary>
        Public Property Price() As Decimal
            Get
                Return m_Price
            End Get
            Set(ByVal value As Decimal)
                m_Price = value
            End Set
        End Property
        ''' <summary>
        ''' Time is kept as text, not as a TimeSpan or a number, so any duration arithmetic must
        ''' parse it first. An unset value is Nothing.
        ''' </summary>
        Private m_Time As String
        ''' <summary>
        ''' 時間
        ''' </summary>
        Public Property Time() As String
            Get
                Return m_Time
            End Get
            Set(ByVal value As String)
                m_Time = value
            End Set
        End Property
        Private m_Course_flag As Boolean
        ''' <summary>
        ''' コースフラグ
        ''' </summary>
        Public Property Course_flag() As Boolean
            Get
                Return m_Course_flag
            End Get
            Set(ByVal value As Boolean)
                m_Course_flag = value
            End Set
        End Property
        ''' <summary>
        ''' Course_count is a Decimal, while Treatment_course.Count is an Integer. Converting 2.5
        ''' with CInt gives 2, because Visual Basic rounds halves to the even number.
        ''' </summary>
        Private m_Course_count As Decimal
        ''' <summary>
        ''' コース回数
        ''' </summary>
        Public Property Course_count() As Decimal
            Get
                Return m_Course_count
            End Get
            Set(ByVal value As Decimal)
                m_Course_count = value
            End Set
        End Property
        ''' <summary>
        ''' An unset Course_expire_kbn holds the CourseExpireKbn member whose value is zero.
        ''' </summary>
        Private m_Course_expire_kbn As CourseExpireKbn
        ''' <summary>
        ''' コース有効期限区分 
        ''' </summary>
        Public Property Course_expire_kbn() As CourseExpireKbn
            Get
                Return m_Course_expire_kbn
            End Get
            Set(ByVal value As CourseExpireKbn)
                m_Course_expire_kbn = value
            End Set
        End Property
        ''' <summary>
        ''' 0 is both the default and a value that can be stored, so an unset month count looks the
        ''' same as an explicit 0.
        ''' </summary>
        Private m_Course_expire_months As Integer
        ''' <summary>
        ''' コース有効期限月数
        ''' </summary>
        Public Property Course_expire_months() As Integer
            Get
                Return m_Course_expire_months
            End Get
            Set(ByVal value As Integer)
                m_Course_expire_months = value
            End Set
        End Property
        ''' <summary>
        ''' Remarks and Remarks_text are two independent strings, and setting one does not copy to
        ''' the other.
        ''' </summary>
        Private m_Remarks As String
        ''' <summary>
        ''' 備考
        ''' </summary>
        Public Property Remarks() As String
            Get
                Return m_Remarks
            End Get
            Set(ByVal value As String)
                m_Remarks = value
            End Set
        End Property
        Private m_Remarks_text As String
        ''' <summary>
        ''' 注意事項
        ''' </summary>
        Public Property Remarks_text() As String
            Get
                Return m_Remarks_text
            End Get
            Set(ByVal value As String)
                m_Remarks_text = value
            End Set
        End Property
        ''' <summary>
        ''' Seq has no range or uniqueness check.
        ''' </summary>
        Private m_Seq As Integer
        ''' <summary>
        ''' 並び順
        ''' </summary>
        Public Property Seq() As Integer
            Get
                Return m_Seq
            End Get
            Set(ByVal value As Integer)
                m_Seq = value
            End Set
        End Property
        ''' <summary>
        ''' An Expire_date that is never set stays DateTime.MinValue, which is earlier than any
        ''' current date.
        ''' </summary>
        Private m_Expire_date As DateTime
        ''' <summary>
        ''' 有効期限
        ''' </summary>
        Public Property Expire_date() As DateTime
            Get
                Return m_Expire_date
            End Get
            Set(ByVal value As DateTime)
                m_Expire_date = value
            End Set
        End Property
        ''' <summary>
        ''' This property has the same name and type as Treatment_category's key property. The
        ''' category row it names is neither checked nor loaded here.
        ''' </summary>
        Private m_Treatment_category_id As Integer
        ''' <summary>
        ''' 診療説明カテゴリーID
        ''' </summary>
        Public Property Treatment_category_id() As Integer
            Get
                Return m_Treatment_category_id
            End Get
            Set(ByVal value As Integer)
                m_Treatment_category_id = value
            End Set
        End Property
        ''' <summary>
        ''' The online flag, the online name and the three mail texts are independent, so a text can
        ''' be set while the flag is False.
        ''' </summary>
        Private m_Online_reservation_flag As Boolean
        ''' <summary>
        ''' オンライン予約メニューフラグ
        ''' </summary>
        Public Property Online_reservation_flag() As Boolean
            Get
                Return m_Online_reservation_flag
            End Get
            Set(ByVal value As Boolean)
                m_Online_reservation_flag = value
            End Set
        End Property
        Private m_Online_reservation_name As String
        ''' <summary>
        ''' オンライン名称
        ''' </summary>
        Public Property Online_reservation_name() As String
            Get
                Return m_Online_reservation_name
            End Get
            Set(ByVal value As String)
                m_Online_reservation_name = value
            End Set
        End Property
        ''' <summary>
        ''' The mail texts are stored exactly as given, with no length limit or template processing
        ''' in this class.
        ''' </summary>
        Private m_Reservation_mail_text As String
        ''' <summary>
        ''' 予約時送信メール文
        ''' </summary>
        Public Property Reservation_mail_text() As String
            Get
                Return m_Reservation_mail_text
            End Get
            Set(ByVal value As String)
                m_Reservation_mail_text = value
            End Set
        End Property
        Private m_Cancel_mail_text As String
        ''' <summary>
        ''' キャンセル時送信メール文
        ''' </summary>
        Public Property Cancel_mail_text() As String
            Get
                Return m_Cancel_mail_text
            End Get
            Set(ByVal value As String)
                m_Cancel_mail_text = value
            End Set
        End Property
        Private m_Announce_mail_text As String
        ''' <summary>
        ''' お知らせメール文
        ''' </summary>
        Public Property Announce_mail_text() As String
            Get
                Return m_Announce_mail_text
            End Get
            Set(ByVal value As String)
                m_Announce_mail_text = value
            End Set
        End Property
        Private m_Reserve_remark As String
        ''' <summary>
        ''' 予約時備考
        ''' </summary>
        Public Property Reserve_remark() As String
            Get
                Return m_Reserve_remark
            End Get
            Set(ByVal value As String)
                m_Reserve_remark = value
            End Set
        End Property
        ''' <summary>
        ''' Ex_base_id is a second base ID kept apart from Base_id, and this class never makes the
        ''' two agree.
        ''' </summary>
        Private m_Ex_base_id As Integer
        ''' <summary>
        ''' 診療説明メンテナンス時の拠点ID
        ''' </summary>
        Public Property Ex_base_id() As Integer
            Get
                Return m_Ex_base_id
            End Get
            Set(ByVal value As Integer)
                m_Ex_base_id = value
            End Set
        End Property
        ''' <summary>
        ''' Accounting_unit_id defaults to 0 when it is not assigned.
        ''' </summary>
        Private m_Accounting_unit_id As Integer
        ''' <summary>
        ''' 計上単位ID(病院)
        ''' </summary>
        Public Property Accounting_unit_id() As Integer
            Get
                Return m_Accounting_unit_id
            End Get
            Set(ByVal value As Integer)
                m_Accounting_unit_id = value
            End Set
        End Property
        ''' <summary>
        ''' Treatment_type's type comes from FENDAZA.Common, while the other enum-typed properties
        ''' in this folder use FENDAZA.Common.Enums.
        ''' </summary>
        Private m_Treatment_type As FENDAZA.Common.TreatmentType
        ''' <summary>
        ''' 診療区分
        ''' </summary>
        Public Property Treatment_type() As FENDAZA.Common.TreatmentType
            Get
                Return m_Treatment_type
            End Get
            Set(ByVal value As FENDAZA.Common.TreatmentType)
                m_Treatment_type = value
            End Set
        End Property
        Private m_Base_id As Integer
        ''' <summary>
        ''' 拠点ID
        ''' </summary>
        Public Property Base_id() As Integer
            Get
                Return m_Base_id
            End Get
            Set(ByVal value As Integer)
                m_Base_id = value
            End Set
        End Property
        Private m_Create_date As DateTime
        ''' <summary>
        ''' 作成日時
        ''' </summary>
        Public Property Create_date() As DateTime
            Get
                Return m_Create_date
            End Get
            Set(ByVal value As DateTime)
                m_Create_date = value
            End Set
        End Property
        Private m_Create_user_id As Integer
        ''' <summary>
        ''' 作成者ID
        ''' </summary>
        Public Property Create_user_id() As Integer
            Get
                Return m_Create_user_id
            End Get
            Set(ByVal value As Integer)
                m_Create_user_id = value
            End Set
        End Property
        Private m_Update_date As DateTime
        ''' <summary>
        ''' 更新日時
        ''' </summary>
        Public Property Update_date() As DateTime
            Get
                Return m_Update_date
            End Get
            Set(ByVal value As DateTime)
                m_Update_date = value
            End Set
        End Property
        Private m_Update_user_id As Integer
        ''' <summary>
        ''' 更新者ID
        ''' </summary>
        Public Property Update_user_id() As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(ByVal value As Integer)
                m_Update_user_id = value
            End Set
        End Property
        ''' <summary>
        ''' An unset Data_state holds the zero-valued DataState member.
        ''' </summary>
        Private m_Data_state As DataState
        ''' <summary>
        ''' データ状態区分
        ''' </summary>
        Public Property Data_state() As DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal value As DataState)
                m_Data_state = value
            End Set
        End Property
        ''' <summary>
        ''' All fields keep their type defaults here, and callers assign them afterwards through the
        ''' setters.
        ''' </summary>
        Public Sub New()
        End Sub
        Public Sub New(ByVal treatment_id As Integer,
                      ByVal parent_treatment_id As Integer,
                      ByVal treatment_name As String,
                      ByVal short_name As String,
                      ByVal insurance_flag As Boolean,
                      ByVal document_id As Integer,
                      ByVal price As Decimal,
                      ByVal time As String,
                      ByVal course_flag As Boolean,
                      ByVal course_count As Decimal,
                      ByVal course_expire_kbn As CourseExpireKbn,
                      ByVal course_expire_months As Integer,
                      ByVal remarks As String,
                      ByVal remarks_text As String,
                      ByVal seq As Integer,
                      ByVal expire_date As DateTime,
                      ByVal treatment_category_id As Integer,
                      ByVal online_reservation_flag As Boolean,
                      ByVal online_reservation_name As String,
                      ByVal reservation_mail_text As String,
                      ByVal cancel_mail_text As String,
                      ByVal announce_mail_text As String,
                      ByVal reserve_remark As String,
                      ByVal ex_base_id As Integer,
                      ByVal accounting_unit_id As Integer,
                      ByVal treatment_type As FENDAZA.Common.TreatmentType,
                      ByVal base_id As Integer,
                      ByVal create_date As DateTime,
                      ByVal create_user_id As Integer,
                      ByVal update_date As DateTime,
                      ByVal update_user_id As Integer,
                      ByVal data_state As DataState)
        End Sub
        ''' <summary>
        ''' プライマリキーを取得する(クラス内で単一のキーの場合)
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                ' The getter reads Treatment_id each time it runs, so the key follows any later
                ' change made through that setter.
                Return Me.Treatment_id
            End Get
        End Property
    End Class

End Namespace
