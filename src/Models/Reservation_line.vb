Imports FENDAZA.Common
Imports FENDAZA.Common.Enums
Imports System.ComponentModel

Namespace Models
    ''' <summary>
    ''' Serializable lets the binary formatter copy the record, which also requires the base class
    ''' and every field type to be serializable. DataObject lets design-time data source tools list
    ''' this class.
    ''' </summary>
    <Serializable(), DataObject()> _
Public Class Reservation_line
        Inherits FENDAZA.Common.Model



#Region " Property "

        ''' <summary>
        ''' The attribute below marks this as primary key and identity, not nullable, so the value
        ''' is meant to come from the store. A record built with the parameterless constructor
        ''' carries 0 until then.
        ''' </summary>
        Private m_Reservation_line_id As Integer
        ''' <summary>
        ''' 項目名:	reservation_line_id
        ''' 型:			serial
        ''' 必須:		○
        ''' PK:			○
        ''' 自動採番:  ○
        ''' 説明:		予約ライン_主キー
        ''' </summary>
        <DataObjectField(True, True, False)> _
        Public Property Reservation_line_id() As Integer
            Get
                Return m_Reservation_line_id
            End Get
            Set(ByVal value As Integer)
                m_Reservation_line_id = value
            End Set
        End Property


        ''' <summary>
        ''' Marked as required in the header, but the Integer type cannot express that. An unset
        ''' value reads as 0.
        ''' </summary>
        Private m_Reservation_id As Integer
        ''' <summary>
        ''' 項目名:	reservation_id
        ''' 型:			integer
        ''' 必須:		○
        ''' PK:			
        ''' 自動採番:  
        ''' 説明:		予約ヘッダID
        ''' </summary>
        Public Property Reservation_id() As Integer
            Get
                Return m_Reservation_id
            End Get
            Set(ByVal value As Integer)
                m_Reservation_id = value
            End Set
        End Property


        Private m_Reservation_date As Date
        ''' <summary>
        ''' 項目名:	reservation_date
        ''' 型:			date
        ''' 必須:		
        ''' PK:			
        ''' 自動採番:  
        ''' 説明:		予約日
        ''' </summary>
        Public Property Reservation_date() As Date
            Get
                Return m_Reservation_date
            End Get
            Set(ByVal value As Date)
                m_Reservation_date = value
            End Set
        End Property


        ''' <summary>
        ''' The setter accepts any value of the enum type, including numbers with no named member,
        ''' because nothing checks against the defined members. The same applies to
        ''' Course_account_kbn and Data_state.
        ''' </summary>
        Private m_Medical_item_kbn As Enums.MedicalItem
        ''' <summary>
        ''' 項目名:	medical_item_kbn
        ''' 型:			integer
        ''' 必須:		
        ''' PK:			
        ''' 自動採番:  
        ''' 説明:		サービス区分
        ''' </summary>
        Public Property Medical_item_kbn() As Enums.MedicalItem
            Get
                Return m_Medical_item_kbn
            End Get
            Set(ByVal value As Enums.MedicalItem)
                m_Medical_item_kbn = value
            End Set
        End Property


        Private m_Treatment_id As Integer
        ''' <summary>
        ''' 項目名:	treatment_id
        ''' 型:			integer
        ''' 必須:		
        ''' PK:			
        ''' 自動採番:  
        ''' 説明:		治療ID
        ''' </summary>
        Public Property Treatment_id() As Integer
            Get
                Return m_Treatment_id
            End Get
            Set(ByVal value As Integer)
                m_Treatment_id = value
            End Set
        End Property


        Private m_Course_id As Integer
        ''' <summary>
        ''' 項目名:	course_id
        ''' 型:			integer
        ''' 必須:		
        ''' PK:			
        ''' 自動採番:  
        ''' 説明:		コースID
        ''' </summary>
        Public Property Course_id() As Integer
            Get
                Return m_Course_id
            End Get
            Set(ByVal value As Integer)
                m_Course_id = value
            End Set
        End Property


        Private m_Actions_id As Integer
        ''' <summary>
        ''' 項目名:	actions_id
        ''' 型:			integer
        ''' 必須:		
        ''' PK:			
        ''' 自動採番:  
        ''' 説明:		処置ID
        ''' </summary>
        Public Property Actions_id() As Integer
            Get
                Return m_Actions_id
            End Get
            Set(ByVal value As Integer)
                m_Actions_id = value
            End Set
        End Property


        Private m_Room_id As Integer
        ''' <summary>
        ''' 項目名:	room_id
        ''' 型:			integer
        ''' 必須:		
        ''' PK:			
        ''' 自動採番:  
        ''' 説明:		治療室
        ''' </summary>
        Public Property Room_id() As Integer
            Get
                Return m_Room_id
            End Get
            Set(ByVal value As Integer)
                m_Room_id = value
            End Set
        End Property


        Private m_Treatment_staff_id As Integer
        ''' <summary>
        ''' 項目名:	treatment_staff_id
        ''' 型:			integer
        ''' 必須:		
        ''' PK:			
        ''' 自動採番:  
        ''' 説明:		施術スタッフID
        ''' </summary>
        Public Property Treatment_staff_id() As Integer
            Get
                Return m_Treatment_staff_id
            End Get
            Set(ByVal value As Integer)
                m_Treatment_staff_id = value
            End Set
        End Property


        ''' <summary>
        ''' Start and end times are kept as text and are neither parsed nor checked here. End_time
        ''' is never compared with Start_time, so any format or ordering rule has to be enforced by
        ''' the callers.
        ''' </summary>
        Private m_Start_time As String
        ''' <summary>
        ''' 項目名:	start_time
        ''' 型:			text
        ''' 必須:		
        ''' PK:			
        ''' 自動採番:  
        ''' 説明:		開始時間
        ''' </summary>
        Public Property Start_time() As String
            Get
                Return m_Start_time
            End Get
            Set(ByVal value As String)
                m_Start_time = value
            End Set
        End Property


        Private m_End_time As String
        ''' <summary>
        ''' 項目名:	end_time
        ''' 型:			text
        ''' 必須:		
        ''' PK:			
        ''' 自動採番:  
        ''' 説明:		終了時間
        ''' </summary>
        Public Property End_time() As String
            Get
                Return m_End_time
            End Get
            Set(ByVal value As String)
                m_End_time = value
            End Set
        End Property


        ''' <summary>
        ''' Nothing in this class keeps Cancel_flag and Cancel_date in step. Setting one leaves the
        ''' other unchanged.
        ''' </summary>
        Private m_Cancel_flag As Boolean
        ''' <summary>
        ''' 項目名:	cancel_flag
        ''' 型:			boolean
        ''' 必須:		
        ''' PK:			
        ''' 自動採番:  
        ''' 説明:		キャンセルフラグ
        ''' </summary>
        Public Property Cancel_flag() As Boolean
            Get
                Return m_Cancel_flag
            End Get
            Set(ByVal value As Boolean)
                m_Cancel_flag = value
            End Set
        End Property


        ''' <summary>
        ''' Date is a value type and cannot hold a null; assigning Nothing gives Date.MinValue. The
        ''' same holds for every Date property in this class, so code reading Cancel_date,
        ''' Accept_time, Account_time and the other times must treat Date.MinValue as not set rather
        ''' than as a real time.
        ''' </summary>
        Private m_Cancel_date As Date
        ''' <summary>
        ''' 項目名:	cancel_date
        ''' 型:			date
        ''' 必須:		
        ''' PK:			
        ''' 自動採番:  
        ''' 説明:		キャンセル時間
        ''' </summary>
        Public Property Cancel_date() As Date
            Get
                Return m_Cancel_date
            End Get
            Set(ByVal value As Date)
                m_Cancel_date = value
            End Set
        End Property


        Private m_Current_status_id As Integer
        ''' <summary>
        ''' 項目名:	current_status_id
        ''' 型:			integer
        ''' 必須:		
        ''' PK:			
        ''' 自動採番:  
        ''' 説明:		現在のステータスID
        ''' </summary>
        Public Property Current_status_id() As Integer
            Get
                Return m_Current_status_id
            End Get
            Set(ByVal value As Integer)
                m_Current_status_id = value
            End Set
        End Property


        Private m_Accept_time As Date
        ''' <summary>
        ''' 項目名:	accept_time
        ''' 型:			date
        ''' 必須:		
        ''' PK:			
        ''' 自動採番:  
        ''' 説明:		受付時間
        ''' </summary>
        Public Property Accept_time() As Date
            Get
                Return m_Accept_time
            End Get
            Set(ByVal value As Date)
                m_Accept_time = value
            End Set
        End Property


        Private m_Accept_seq As Integer
        ''' <summary>
        ''' 項目名:	accept_seq
        ''' 型:			integer
        ''' 必須:		
        ''' PK:			
        ''' 自動採番:  
        ''' 説明:		受付№
        ''' </summary>
        Public Property Accept_seq() As Integer
            Get
                Return m_Accept_seq
            End Get
            Set(ByVal value As Integer)
                m_Accept_seq = value
            End Set
        End Property


        Private m_Course_account_kbn As Enums.CourseAccountKbn
        ''' <summary>
        ''' 項目名:	course_account_kbn
        ''' 型:			integer
        ''' 必須:		
        ''' PK:			
        ''' 自動採番:  
        ''' 説明:		コース会計区分
        ''' </summary>
        Public Property Course_account_kbn() As Enums.CourseAccountKbn
            Get
                Return m_Course_account_kbn
            End Get
            Set(ByVal value As Enums.CourseAccountKbn)
                m_Course_account_kbn = value
            End Set
        End Property


        ''' <summary>
        ''' Plain flag. Nothing in this class sets or clears it.
        ''' </summary>
        Private m_Update_flag As Boolean
        ''' <summary>
        ''' 項目名:	update_flag
        ''' 型:			boolean
        ''' 必須:		
        ''' PK:			
        ''' 自動採番:  
        ''' 説明:		カルテへの反映Flag
        ''' </summary>
        Public Property Update_flag() As Boolean
            Get
                Return m_Update_flag
            End Get
            Set(ByVal value As Boolean)
                m_Update_flag = value
            End Set
        End Property


        Private m_Treatment_start_time As Date
        ''' <summary>
        ''' 項目名:	treatment_start_time
        ''' 型:			date
        ''' 必須:		
        ''' PK:			
        ''' 自動採番:  
        ''' 説明:		治療開始時間
        ''' </summary>
        Public Property Treatment_start_time() As Date
            Get
                Return m_Treatment_start_time
            End Get
            Set(ByVal value As Date)
                m_Treatment_start_time = value
            End Set
        End Property


        Private m_Treatment_end_time As Date
        ''' <summary>
        ''' 項目名:	treatment_end_time
        ''' 型:			date
        ''' 必須:		
        ''' PK:			
        ''' 自動採番:  
        ''' 説明:		治療終了時間
        ''' </summary>
        Public Property Treatment_end_time() As Date
            Get
                Return m_Treatment_end_time
            End Get
            Set(ByVal value As Date)
                m_Treatment_end_time = value
            End Set
        End Property


        Private m_Account_time As Date
        ''' <summary>
        ''' 項目名:	account_time
        ''' 型:			date
        ''' 必須:		
        ''' PK:			
        ''' 自動採番:  
        ''' 説明:		会計時間
        ''' </summary>
        Public Property Account_time() As Date
            Get
                Return m_Account_time
            End Get
            Set(ByVal value As Date)
                m_Account_time = value
            End Set
        End Property


        ''' <summary>
        ''' Reads 0 when unset, as with the other Integer ids. The class has no separate marker for
        ''' a booking that did not come in online.
        ''' </summary>
        Private m_Online_reservation_id As Integer
        ''' <summary>
        ''' 項目名:	online_reservation_id
        ''' 型:			integer
        ''' 必須:		
        ''' PK:			
        ''' 自動採番:  
        ''' 説明:		オンライン予約ID
        ''' </summary>
        Public Property Online_reservation_id() As Integer
            Get
                Return m_Online_reservation_id
            End Get
            Set(ByVal value As Integer)
                m_Online_reservation_id = value
            End Set
        End Property


        Private m_Online_reservation_check_flag As Boolean
        ''' <summary>
        ''' 項目名:	online_reservation_check_flag
        ''' 型:			boolean
        ''' 必須:		
        ''' PK:			
        ''' 自動採番:  
        ''' 説明:		オンライン予約チェックFlag
        ''' </summary>
        Public Property Online_reservation_check_flag() As Boolean
            Get
                Return m_Online_reservation_check_flag
            End Get
            Set(ByVal value As Boolean)
                m_Online_reservation_check_flag = value
            End Set
        End Property


        Private m_Comment As String
        ''' <summary>
        ''' 項目名:	comment
        ''' 型:			text
        ''' 必須:		
        ''' PK:			
        ''' 自動採番:  
        ''' 説明:		備考
        ''' </summary>
        Public Property Comment() As String
            Get
                Return m_Comment
            End Get
            Set(ByVal value As String)
                m_Comment = value
            End Set
        End Property


        ''' <summary>
        ''' Separate from Accept_time. Nothing here relates the two values or copies one into the
        ''' other.
        ''' </summary>
        Private m_Accept_time2 As Date
        ''' <summary>
        ''' 項目名:	accept_time2
        ''' 型:			date
        ''' 必須:		
        ''' PK:			
        ''' 自動採番:  
        ''' 説明:		受付時間2
        ''' </summary>
        Public Property Accept_time2() As Date
            Get
                Return m_Accept_time2
            End Get
            Set(ByVal value As Date)
                m_Accept_time2 = value
            End Set
        End Property


        Private m_Base_id As Integer
        ''' <summary>
        ''' 項目名:	base_id
        ''' 型:			integer
        ''' 必須:		
        ''' PK:			
        ''' 自動採番:  
        ''' 説明:		拠点
        ''' </summary>
        Public Property Base_id() As Integer
            Get
                Return m_Base_id
            End Get
            Set(ByVal value As Integer)
                m_Base_id = value
            End Set
        End Property


        ''' <summary>
        ''' The audit fields are plain setters. This class never stamps them, so callers must set
        ''' the date and user on insert and on update.
        ''' </summary>
        Private m_Create_date As Date
        ''' <summary>
        ''' 項目名:	create_date
        ''' 型:			date
        ''' 必須:		
        ''' PK:			
        ''' 自動採番:  
        ''' 説明:		登録日
        ''' </summary>
        Public Property Create_date() As Date
            Get
                Return m_Create_date
            End Get
            Set(ByVal value As Date)
                m_Create_date = value
            End Set
        End Property


        Private m_Create_user_id As Integer
        ''' <summary>
        ''' 項目名:	create_user_id
        ''' 型:			integer
        ''' 必須:		
        ''' PK:			
        ''' 自動採番:  
        ''' 説明:		登録者
        ''' </summary>
        Public Property Create_user_id() As Integer
            Get
                Return m_Create_user_id
            End Get
            Set(ByVal value As Integer)
                m_Create_user_id = value
            End Set
        End Property


        Private m_Update_date As Date
        ''' <summary>
        ''' 項目名:	update_date
        ''' 型:			date
        ''' 必須:		
        ''' PK:			
        ''' 自動採番:  
        ''' 説明:		更新日
        ''' </summary>
        Public Property Update_date() As Date
            Get
                Return m_Update_date
            End Get
            Set(ByVal value As Date)
                m_Update_date = value
            End Set
        End Property


        Private m_Update_user_id As Integer
        ''' <summary>
        ''' 項目名:	update_user_id
        ''' 型:			integer
        ''' 必須:		
        ''' PK:			
        ''' 自動採番:  
        ''' 説明:		更新者
        ''' </summary>
        Public Property Update_user_id() As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(ByVal value As Integer)
                m_Update_user_id = value
            End Set
        End Property


        Private m_Data_state As Enums.DataState
        ''' <summary>
        ''' 項目名:	data_state
        ''' 型:			text
        ''' 必須:		
        ''' PK:			
        ''' 自動採番:  
        ''' 説明:		データの状態
        ''' </summary>
        Public Property Data_state() As Enums.DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal value As Enums.DataState)
                m_Data_state = value
            End Set
        End Property


#End Region

#Region " Constractor "

        ''' <summary>
        ''' Leaves every field at its type default: 0 for numbers and enums, False for flags,
        ''' Nothing for strings and Date.MinValue for dates.
        ''' </summary>
        Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Takes every column in the same order as the properties. Many neighbouring parameters
        ''' share a type, such as the Integer ids from treatment_id to treatment_staff_id and the
        ''' Date times from treatment_start_time to account_time. Swapping two of them still
        ''' compiles and silently stores values in the wrong columns, so named arguments are the way
        ''' to call this.
        ''' </summary>
        Sub New(ByVal reservation_line_id As Integer, _
                ByVal reservation_id As Integer, _
                ByVal reservation_date As Date, _
                ByVal medical_item_kbn As Enums.MedicalItem, _
                ByVal treatment_id As Integer, _
                ByVal course_id As Integer, _
                ByVal actions_id As Integer, _
                ByVal room_id As Integer, _
                ByVal treatment_staff_id As Integer, _
                ByVal start_time As String, _
                ByVal end_time As String, _
                ByVal cancel_flag As Boolean, _
                ByVal cancel_date As Date, _
                ByVal current_status_id As Integer, _
                ByVal accept_time As Date, _
                ByVal accept_seq As Integer, _
                ByVal course_account_kbn As Enums.CourseAccountKbn, _
                ByVal update_flag As Boolean, _
                ByVal treatment_start_time As Date, _
                ByVal treatment_end_time As Date, _
                ByVal account_time As Date, _
                ByVal online_reservation_id As Integer, _
                ByVal online_reservation_check_flag As Boolean, _
                ByVal comment As String, _
                ByVal accept_time2 As Date, _
                ByVal base_id As Integer, _
                ByVal create_date As Date, _
                ByVal create_user_id As Integer, _
                ByVal update_date As Date, _
                ByVal update_user_id As Integer, _
                ByVal data_state As Enums.DataState)

            MyBase.New()

            ' Values go through the properties, not the backing fields, so any check later added
            ' to a setter also applies to records built here. The setters only store, so the order
            ' of these assignments has no effect.
            Me.Reservation_line_id = reservation_line_id
            Me.Reservation_id = reservation_id
            Me.Reservation_date = reservation_date
            Me.Medical_item_kbn = medical_item_kbn
            Me.Treatment_id = treatment_id
            Me.Course_id = course_id
            Me.Actions_id = actions_id
            Me.Room_id = room_id
            Me.Treatment_staff_id = treatment_staff_id
            Me.Start_time = start_time
            Me.End_time = end_time
            Me.Cancel_flag = cancel_flag
            Me.Cancel_date = cancel_date
            Me.Current_status_id = current_status_id
            Me.Accept_time = accept_time
            Me.Accept_seq = accept_seq
            Me.Course_account_kbn = course_account_kbn
            Me.Update_flag = update_flag
            Me.Treatment_start_time = treatment_start_time
            Me.Treatment_end_time = treatment_end_time
            Me.Account_time = account_time
            Me.Online_reservation_id = online_reservation_id
            Me.Online_reservation_check_flag = online_reservation_check_flag
            Me.Comment = comment
            Me.Accept_time2 = accept_time2
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state

        End Sub


#End Region

        ''' <summary>
        ''' Reads the backing field directly, so it always returns the same value as
        ''' Reservation_line_id, including 0 for a record that has not been saved.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return Me.m_Reservation_line_id
            End Get
        End Property

    End Class
End Namespace
