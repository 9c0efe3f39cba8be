' Holds one flattened reservation row: reservation and patient ids, the date, advertising medium
' id and name, cancel data, remarks and online memo, slot, menu, course, action, room and staff
' ids with their names, start and end time text, current status, reception, accounting and
' treatment timing, online reservation data, a video chat flag, base id and audit fields. Each id
' is stored alongside a display name, but the class never checks that the two agree. The
' forty-two-argument constructor copies each value through its property setter, and PrimaryID
' reports the reservation slot id rather than the reservation id. Because the class is marked
' Serializable, every private field forms the serialized shape, so renaming or retyping a field
' changes that shape.
Imports FENDAZA.Common
Imports System.ComponentModel

Namespace Models
    ''' <summary>予約時重要注意事項Viewモデルクラス</summary>
    <Serializable> <DataObject()> Public Class Reservation_view
        Inherits Common.Model

#Region "メンバー変数"

        ''' <summary>予約id</summary>
        Private m_Reservation_id As Integer

        ''' <summary>患者id</summary>
        Private m_Patient_id As Integer

        ''' <summary>予約日付</summary>
        Private m_Reservation_date As Date

        ''' <summary>広告媒体id</summary>
        Private m_Advertise_id As Integer

        ''' <summary>広告媒体名称</summary>
        Private m_Advertise_name As String

        ''' <summary>キャンセル理由メモ</summary>
        Private m_Cancel_reason As String

        ''' <summary>備考</summary>
        Private m_Remarks As String

        ''' <summary>オンライン予約メモ</summary>
        Private m_Online_reservation_memo As String

        ''' <summary>予約枠id</summary>
        Private m_Reservation_line_id As Integer

        ''' <summary>診療項目区分</summary>
        Private m_Medical_item_kbn As Common.Enums.MedicalItem

        ''' <summary>診療メニューid</summary>
        Private m_Treatment_id As Integer

        ''' <summary>診療メニュー名</summary>
        Private m_Treatment_name As String

        ''' <summary>コースid</summary>
        Private m_Course_id As Integer

        ''' <summary>処置id</summary>
        Private m_Actions_id As Integer

        ''' <summary>処置名</summary>
        Private m_Actions_name As String

        ''' <summary>診療室id</summary>
        Private m_Room_id As Integer

        ''' <summary>診療室名</summary>
        Private m_Room_name As String

        ''' <summary>施術者id</summary>
        Private m_Treatment_staff_id As Integer

        ''' <summary>施術者名称</summary>
        Private m_Treatment_staff_name As String

        ''' <summary>開始時間</summary>
        Private m_Start_time As String

        ''' <summary>終了時間</summary>
        Private m_End_time As String

        ''' <summary>キャンセルフラグ</summary>
        Private m_Cancel_flag As Boolean

        ''' <summary>キャンセル日</summary>
        Private m_Cancel_date As Date

        ''' <summary>現在の予約処理状態id</summary>
        Private m_Current_status_id As Integer

        ''' <summary>現在の予約処理状態名</summary>
        Private m_Current_status_name As String

        ''' <summary>受付時刻</summary>
        Private m_Accept_time As Date

        ''' <summary>受付順</summary>
        Private m_Accept_seq As Integer

        ''' <summary>コース会計区分</summary>
        Private m_Course_account_kbn As Common.Enums.CourseAccountKbn

        ''' <summary>会計済みフラグ</summary>
        Private m_Account_flag As Boolean

        ''' <summary>治療開始時間</summary>
        Private m_Treatment_start_time As Date

        ''' <summary>治療終了時間</summary>
        Private m_Treatment_end_time As Date

        ''' <summary>会計時間</summary>
        Private m_Account_time As Date

        ''' <summary>オンライン予約ID</summary>
        Private m_Online_reservation_id As Integer

        ''' <summary>オンライン受付時間</summary>
        Private m_Reception_date As Date

        ''' <summary>オンライン予約一覧チェックフラグ</summary>
        Private m_Online_reservation_check_flag As Boolean

        ''' <summary>ビデオチャット予約済フラグ</summary>
        Private m_Video_chat_flag As Boolean

        ''' <summary>展開ベースid</summary>
        Private m_Base_id As Integer

        ''' <summary>作成日時</summary>
        Private m_Create_date As Date

        ''' <summary>作成者id</summary>
        Private m_Create_user_id As Integer

        ''' <summary>更新日時</summary>
        Private m_Update_date As Date

        ''' <summary>更新者id</summary>
        Private m_Update_user_id As Integer

        ''' <summary>データの状態</summary>
        Private m_Data_state As Common.Enums.DataState

#End Region

#Region "コンストラクタ"

        ''' <summary>コンストラクタ</summary>
        Public Sub New()

        End Sub

        ''' <summary>予約時重要注意事項Modelクラス定義</summary>
        ''' <param name="reservation_id">予約id</param>
        ''' <param name="patient_id">患者id</param>
        ''' <param name="reservation_date">予約日付</param>
        ''' <param name="advertise_id">広告媒体id</param>
        ''' <param name="advertise_name">広告媒体名称</param>
        ''' <param name="cancel_reason">キャンセル理由メモ</param>
        ''' <param name="remarks">備考</param>
        ''' <param name="online_reservation_memo">オンライン予約メモ</param>
        ''' <param name="reservation_line_id">予約枠id</param>
        ''' <param name="medical_item_kbn">診療項目区分</param>
        ''' <param name="treatment_id">診療メニューid</param>
        ''' <param name="treatment_name">診療メニュー名</param>
        ''' <param name="course_id">コースid</param>
        ''' <param name="actions_id">処置id</param>
        ''' <param name="actions_name">処置名</param>
        ''' <param name="room_id">診療室id</param>
        ''' <param name="room_name">診療室名</param>
        ''' <param name="treatment_staff_id">施術者id</param>
        ''' <param name="treatment_staff_name">施術者名称</param>
        ''' <param name="start_time">開始時間</param>
        ''' <param name="end_time">終了時間</param>
        ''' <param name="cancel_flag">キャンセルフラグ</param>
        ''' <param name="cancel_date">キャンセル日</param>
        ''' <param name="current_status_id">現在の予約処理状態id</param>
        ''' <param name="current_status_name">現在の予約処理状態名</param>
        ''' <param name="accept_time">受付時刻</param>
        ''' <param name="accept_seq">受付順</param>
        ''' <param name="course_account_kbn">コース会計区分</param>
        ''' <param name="account_flag">会計済みフラグ</param>
        ''' <param name="treatment_start_time">治療開始時間</param>
        ''' <param name="treatment_end_time">治療終了時間</param>
        ''' <param name="account_time">会計時間</param>
        ''' <param name="online_reservation_id">オンライン予約ID</param>
        ''' <param name="reception_date">オンライン受付時間</param>
        ''' <param name="online_reservation_check_flag">オンライン予約一覧チェックフラグ</param>
        ''' <param name="video_chat_flag">ビデオチャット予約済フラグ</param>
        ''' <param name="base_id">展開ベースid</param>
        ''' <param name="create_date">作成日時</param>
        ''' <param name="create_user_id">作成者id</param>
        ''' <param name="update_date">更新日時</param>
        ''' <param name="update_user_id">更新者id</param>
        ''' <param name="data_state">データの状態</param>
        Public Sub New(ByVal reservation_id As Integer, _
                       ByVal patient_id As Integer, _
                       ByVal reservation_date As Date, _
                       ByVal advertise_id As Integer, _
                       ByVal advertise_name As String, _
                       ByVal cancel_reason As String, _
                       ByVal remarks As String, _
                       ByVal online_reservation_memo As String, _
                       ByVal reservation_line_id As Integer, _
                       ByVal medical_item_kbn As Common.Enums.MedicalItem, _
                       ByVal treatment_id As Integer, _
                       ByVal treatment_name As String, _
                       ByVal course_id As Integer, _
                       ByVal actions_id As Integer, _
                       ByVal actions_name As String, _
                       ByVal room_id As Integer, _
                       ByVal room_name As String, _
                       ByVal treatment_staff_id As Integer, _
                       ByVal treatment_staff_name As String, _
                       ByVal start_time As String, _
                       ByVal end_time As String, _
                       ByVal cancel_flag As Boolean, _
                       ByVal cancel_date As Date, _
                       ByVal current_status_id As Integer, _
                       ByVal current_status_name As String, _
                       ByVal accept_time As Date, _
                       ByVal accept_seq As Integer, _
                       ByVal course_account_kbn As Common.Enums.CourseAccountKbn, _
                       ByVal account_flag As Boolean, _
                       ByVal treatment_start_time As Date, _
                       ByVal treatment_end_time As Date, _
                       ByVal account_time As Date, _
                       ByVal online_reservation_id As Integer, _
                       ByVal reception_date As Date, _
                       ByVal online_reservation_check_flag As Boolean, _
                       ByVal video_chat_flag As Boolean, _
                       ByVal base_id As Integer, _
                       ByVal create_date As Date, _
                       ByVal create_user_id As Integer, _
                       ByVal update_date As Date, _
                       ByVal update_user_id As Integer, _
                       ByVal data_state As Common.Enums.DataState)

            ' VB ignores case, so each parameter shadows its property and Me is what makes these
            ' lines reach the properties. The arguments are positional, and many share a type,
            ' such as several Integer ids in a row, so two values swapped at a call site still
            ' compile; named arguments make the mapping explicit.
            Me.Reservation_id = reservation_id
            Me.Patient_id = patient_id
            ' Reservation_date is a Date, while Start_time and End_time below are Strings, so this
            ' class never combines them into a single appointment moment.
            Me.Reservation_date = reservation_date
            Me.Advertise_id = advertise_id
            ' Advertise_name is copied as passed and is not derived from Advertise_id; the same
            ' holds for every id and name pair in this constructor.
            Me.Advertise_name = advertise_name
            ' Nothing links Cancel_reason to Cancel_flag or Cancel_date, so a reason may be stored
            ' while Cancel_flag is False.
            Me.Cancel_reason = cancel_reason
            Me.Remarks = remarks
            Me.Online_reservation_memo = online_reservation_memo
            ' Reservation_line_id is the value PrimaryID returns, so the key follows whatever is
            ' passed here; the empty constructor leaves it at 0.
            Me.Reservation_line_id = reservation_line_id
            ' Medical_item_kbn and Course_account_kbn are enums from Common.Enums; an Integer cast
            ' into them outside the named members is still stored, because the setters do not call
            ' Enum.IsDefined.
            Me.Medical_item_kbn = medical_item_kbn
            Me.Treatment_id = treatment_id
            Me.Treatment_name = treatment_name
            Me.Course_id = course_id
            Me.Actions_id = actions_id
            Me.Actions_name = actions_name
            Me.Room_id = room_id
            Me.Room_name = room_name
            Me.Treatment_staff_id = treatment_staff_id
            Me.Treatment_staff_name = treatment_staff_name
            ' Start_time and End_time are free text, so no ordering or format check applies; an
            ' end earlier than the start is stored as is.
            Me.Start_time = start_time
            Me.End_time = end_time
            ' Cancel_flag and Cancel_date are independent: with the flag False the date still
            ' holds whatever was passed, and with the empty constructor it is Date.MinValue.
            Me.Cancel_flag = cancel_flag
            Me.Cancel_date = cancel_date
            ' Current_status_id and Current_status_name hold the values passed at construction;
            ' changing the id later does not refresh the name.
            Me.Current_status_id = current_status_id
            Me.Current_status_name = current_status_name
            ' Accept_time, Treatment_start_time, Treatment_end_time and Account_time are full Date
            ' values, unlike the string Start_time and End_time, and the class does not require
            ' them to be in sequence.
            Me.Accept_time = accept_time
            ' Accept_seq is stored as given, and its uniqueness across rows is not checked here.
            Me.Accept_seq = accept_seq
            Me.Course_account_kbn = course_account_kbn
            ' Account_flag and Account_time are independent, so a True flag with Account_time left
            ' at Date.MinValue is accepted.
            Me.Account_flag = account_flag
            Me.Treatment_start_time = treatment_start_time
            Me.Treatment_end_time = treatment_end_time
            Me.Account_time = account_time
            ' Online_reservation_id, Reception_date and Online_reservation_check_flag only hold
            ' what the caller passes; a 0 id with the other online fields set is accepted.
            Me.Online_reservation_id = online_reservation_id
            Me.Reception_date = reception_date
            Me.Online_reservation_check_flag = online_reservation_check_flag
            Me.Video_chat_flag = video_chat_flag
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            ' Each setter writes only its own field, so the order of these assignments has no
            ' effect on the resulting object.
            Me.Data_state = data_state
        End Sub

#End Region

#Region "プロパティ定義"

        ''' <summary>予約id</summary>
        Public Property Reservation_id As Integer
            Get
                ' Reservation_id is not the value PrimaryID returns: two instances with the same
                ' Reservation_id but different Reservation_line_id report different PrimaryID
                ' values, and the reverse also holds.
                Return m_Reservation_id
            End Get
            Set(ByVal value As Integer)
                m_Reservation_id = value
            End Set
        End Property

        ''' <summary>患者id</summary>
        Public Property Patient_id As Integer
            Get
                Return m_Patient_id
            End Get
            Set(ByVal value As Integer)
                m_Patient_id = value
            End Set
        End Property

        ''' <summary>予約日付</summary>
        Public Property Reservation_date As Date
            Get
                ' Returns the stored Date, time part included; nothing here truncates it to the
                ' day.
                Return m_Reservation_date
            End Get
            Set(ByVal value As Date)
                m_Reservation_date = value
            End Set
        End Property

        ''' <summary>広告媒体id</summary>
        Public Property Advertise_id As Integer
            Get
                ' 0 is both the default and a value a caller may assign, so this class cannot tell
                ' an unset id from an explicit 0; the same applies to every Integer id here.
                Return m_Advertise_id
            End Get
            Set(ByVal value As Integer)
                m_Advertise_id = value
            End Set
        End Property

        ''' <summary>広告媒体名称</summary>
        Public Property Advertise_name As String
            Get
                ' This can return Nothing when the empty constructor was used and no name was
                ' assigned; the same applies to every String property in this class.
                Return m_Advertise_name
            End Get
            Set(ByVal value As String)
                m_Advertise_name = value
            End Set
        End Property

        ''' <summary>キャンセル理由メモ</summary>
        Public Property Cancel_reason As String
            Get
                Return m_Cancel_reason
            End Get
            Set(ByVal value As String)
                m_Cancel_reason = value
            End Set
        End Property

        ''' <summary>備考</summary>
        Public Property Remarks As String
            Get
                Return m_Remarks
            End Get
            Set(ByVal value As String)
                m_Remarks = value
            End Set
        End Property

        ''' <summary>オンライン予約メモ</summary>
        Public Property Online_reservation_memo As String
            Get
                ' Text of any length is stored; this setter applies no trimming and no limit.
                Return m_Online_reservation_memo
            End Get
            Set(ByVal value As String)
                m_Online_reservation_memo = value
            End Set
        End Property

        ''' <summary>予約枠id</summary>
        Public Property Reservation_line_id As Integer
            Get
                Return m_Reservation_line_id
            End Get
            Set(ByVal value As Integer)
                ' Changing Reservation_line_id also changes PrimaryID, because PrimaryID reads
                ' this property on every call.
                m_Reservation_line_id = value
            End Set
        End Property

        ''' <summary>診療項目区分</summary>
        Public Property Medical_item_kbn As Common.Enums.MedicalItem
            Get
                Return m_Medical_item_kbn
            End Get
            Set(ByVal value As Common.Enums.MedicalItem)
                m_Medical_item_kbn = value
            End Set
        End Property

        ''' <summary>診療メニューid</summary>
        Public Property Treatment_id As Integer
            Get
                Return m_Treatment_id
            End Get
            Set(ByVal value As Integer)
                m_Treatment_id = value
            End Set
        End Property

        ''' <summary>診療メニュー名</summary>
        Public Property Treatment_name As String
            Get
                Return m_Treatment_name
            End Get
            Set(ByVal value As String)
                m_Treatment_name = value
            End Set
        End Property

        ''' <summary>コースid</summary>
        Public Property Course_id As Integer
            Get
                ' Course_id has no paired name property, so only the id is carried.
                Return m_Course_id
            End Get
            Set(ByVal value As Integer)
                m_Course_id = value
            End Set
        End Property

        ''' <summary>処置id</summary>
        Public Property Actions_id As Integer
            Get
                Return m_Actions_id
            End Get
            Set(ByVal value As Integer)
                m_Actions_id = value
            End Set
        End Property

        ''' <summary>処置名</summary>
        Public Property Actions_name As String
            Get
                Return m_Actions_name
            End Get
            Set(ByVal value As String)
                m_Actions_name = value
            End Set
        End Property

        ''' <summary>診療室id</summary>
        Public Property Room_id As Integer
            Get
                Return m_Room_id
            End Get
            Set(ByVal value As Integer)
                m_Room_id = value
            End Set
        End Property

        ''' <summary>診療室名</summary>
        Public Property Room_name As String
            Get
                Return m_Room_name
            End Get
            Set(ByVal value As String)
                m_Room_name = value
            End Set
        End Property

        ''' <summary>施術者id</summary>
        Public Property Treatment_staff_id As Integer
            Get
                ' Treatment_staff_id is an Integer id only; the display name lives in
                ' Treatment_staff_name and is not refreshed when this id changes.
                Return m_Treatment_staff_id
            End Get
            Set(ByVal value As Integer)
                m_Treatment_staff_id = value
            End Set
        End Property

        ''' <summary>施術者名称</summary>
        Public Property Treatment_staff_name As String
            Get
                Return m_Treatment_staff_name
            End Get
            Set(ByVal value As String)
                m_Treatment_staff_name = value
            End Set
        End Property

        ''' <summary>開始時間</summary>
        Public Property Start_time As String
            Get
                ' Returned exactly as stored, so callers comparing times must parse the text
                ' themselves.
                Return m_Start_time
            End Get
            Set(ByVal value As String)
                m_Start_time = value
            End Set
        End Property

        ''' <summary>終了時間</summary>
        Public Property End_time As String
            Get
                Return m_End_time
            End Get
            Set(ByVal value As String)
                m_End_time = value
            End Set
        End Property

        ''' <summary>キャンセルフラグ</summary>
        Public Property Cancel_flag As Boolean
            Get
                Return m_Cancel_flag
            End Get
            Set(ByVal value As Boolean)
                ' Setting Cancel_flag does not clear or stamp Cancel_date; the caller must keep
                ' the two in step.
                m_Cancel_flag = value
            End Set
        End Property

        ''' <summary>キャンセル日</summary>
        Public Property Cancel_date As Date
            Get
                Return m_Cancel_date
            End Get
            Set(ByVal value As Date)
                m_Cancel_date = value
            End Set
        End Property

        ''' <summary>現在の予約処理状態id</summary>
        Public Property Current_status_id As Integer
            Get
                Return m_Current_status_id
            End Get
            Set(ByVal value As Integer)
                m_Current_status_id = value
            End Set
        End Property

        ''' <summary>現在の予約処理状態名</summary>
        Public Property Current_status_name As String
            Get
                Return m_Current_status_name
            End Get
            Set(ByVal value As String)
                m_Current_status_name = value
            End Set
        End Property

        ''' <summary>受付時刻</summary>
        Public Property Accept_time As Date
            Get
                Return m_Accept_time
            End Get
            Set(ByVal value As Date)
                m_Accept_time = value
            End Set
        End Property

        ''' <summary>受付順</summary>
        Public Property Accept_seq As Integer
            Get
                ' Accept_seq is an Integer with no ordering logic here, so sorting by reception
                ' order is left to whoever consumes the list.
                Return m_Accept_seq
            End Get
            Set(ByVal value As Integer)
                m_Accept_seq = value
            End Set
        End Property

        ''' <summary>コース会計区分</summary>
        Public Property Course_account_kbn As Common.Enums.CourseAccountKbn
            Get
                ' Returns the enum value as stored; with the empty constructor this is the enum's
                ' zero value, whichever member that is, and the same holds for Medical_item_kbn.
                Return m_Course_account_kbn
            End Get
            Set(ByVal value As Common.Enums.CourseAccountKbn)
                m_Course_account_kbn = value
            End Set
        End Property

        ''' <summary>会計済みフラグ</summary>
        Public Property Account_flag As Boolean
            Get
                Return m_Account_flag
            End Get
            Set(ByVal value As Boolean)
                m_Account_flag = value
            End Set
        End Property

        ''' <summary>治療開始時間</summary>
        Public Property Treatment_start_time As Date
            Get
                Return m_Treatment_start_time
            End Get
            Set(ByVal value As Date)
                m_Treatment_start_time = value
            End Set
        End Property

        ''' <summary>治療終了時間</summary>
        Public Property Treatment_end_time As Date
            Get
                ' Treatment_end_time may be earlier than Treatment_start_time or still at
                ' Date.MinValue, because no comparison is done.
                Return m_Treatment_end_time
            End Get
            Set(ByVal value As Date)
                m_Treatment_end_time = value
            End Set
        End Property

        ''' <summary>会計時間</summary>
        Public Property Account_time As Date
            Get
                Return m_Account_time
            End Get
            Set(ByVal value As Date)
                m_Account_time = value
            End Set
        End Property

        ''' <summary>オンライン予約ID</summary>
        Public Property Online_reservation_id As Integer
            Get
                Return m_Online_reservation_id
            End Get
            Set(ByVal value As Integer)
                m_Online_reservation_id = value
            End Set
        End Property

        ''' <summary>オンライン受付時間</summary>
        Public Property Reception_date As Date
            Get
                ' Reception_date stores a complete Date value, time of day included, exactly as
                ' assigned.
                Return m_Reception_date
            End Get
            Set(ByVal value As Date)
                m_Reception_date = value
            End Set
        End Property

        ''' <summary>オンライン予約一覧チェックフラグ</summary>
        Public Property Online_reservation_check_flag As Boolean
            Get
                Return m_Online_reservation_check_flag
            End Get
            Set(ByVal value As Boolean)
                ' The setter accepts either Boolean and does not consult any related field such as
                ' Online_reservation_id.
                m_Online_reservation_check_flag = value
            End Set
        End Property

        ''' <summary>ビデオチャット予約済フラグ</summary>
        Public Property Video_chat_flag As Boolean
            Get
                Return m_Video_chat_flag
            End Get
            Set(ByVal value As Boolean)
                ' Video_chat_flag is a plain Boolean that is False on an empty instance until it
                ' is set.
                m_Video_chat_flag = value
            End Set
        End Property

        ''' <summary>展開ベースid</summary>
        Public Property Base_id As Integer
            Get
                Return m_Base_id
            End Get
            Set(ByVal value As Integer)
                m_Base_id = value
            End Set
        End Property

        ''' <summary>データ登録日時</summary>
        Public Property Create_date As Date
            Get
                ' Create_date, Create_user_id, Update_date and Update_user_id are not stamped
                ' automatically; they keep the constructor arguments, or Date.MinValue and 0,
                ' until they are set.
                Return m_Create_date
            End Get
            Set(ByVal value As Date)
                m_Create_date = value
            End Set
        End Property

        ''' <summary>データ登録者id</summary>
        Public Property Create_user_id As Integer
            Get
                Return m_Create_user_id
            End Get
            Set(ByVal value As Integer)
                m_Create_user_id = value
            End Set
        End Property

        ''' <summary>データ更新日時</summary>
        Public Property Update_date As Date
            Get
                Return m_Update_date
            End Get
            Set(ByVal value As Date)
                m_Update_date = value
            End Set
        End Property

        ''' <summary>データ更新者id</summary>
        Public Property Update_user_id As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(ByVal value As Integer)
                m_Update_user_id = value
            End Set
        End Property

        ''' <summary>データの状態</summary>
        Public Property Data_state As Common.Enums.DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal value As Common.Enums.DataState)
                ' Assigning Data_state does not save or roll back anything; it only records the
                ' value for whoever reads it.
                m_Data_state = value
            End Set
        End Property

        ''' <summary>プライマリーID</summary>
        Public Overrides ReadOnly Property PrimaryID As Integer
            Get
                ' The key returned is Reservation_line_id, so it is 0 on a fresh empty instance
                ' and follows any later change to that property.
                Return Me.Reservation_line_id
            End Get
        End Property

#End Region

    End Class

End Namespace
