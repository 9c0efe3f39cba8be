' Carries one row that pairs a patient and a reservation with the date of the first visit, plus an
' online reservation id, as a flat serializable object derived from Common.Model. Callers either
' use the empty constructor and set the properties one by one, or pass all four values to the full
' constructor, which routes each through its property setter. No field is validated, and PrimaryID
' is fixed at 0, so it does not identify an instance.
Imports FENDAZA.Common
Imports System.ComponentModel
Namespace Models
    ''' <summary>予約開始日取得Viewモデルクラス</summary>
    <Serializable> <DataObject()> Public Class Reservation_start_view
        Inherits Common.Model

#Region "メンバー変数"

        ''' <summary>患者id</summary>
        Private m_Patient_id As Integer

        ''' <summary>予約id</summary>
        Private m_Reservation_id As Integer

        ''' <summary>オンライン予約ID（Web2フラグで使用）</summary>
        Private m_Online_reservation_id As Integer

        ''' <summary>最初の来院日付</summary>
        Private m_Reservation_start_date As Date

#End Region

#Region "コンストラクタ"

        ''' <summary>コンストラクタ</summary>
        Public Sub New()

        End Sub

        ''' <summary>引数付きコンストラクタ</summary>
        ''' <param name="patient_id">患者id</param>
        ''' <param name="reservation_id">予約id</param>
        ''' <param name="online_reservation_id">オンライン予約ID（Web2フラグで使用）</param>
        ''' <param name="reservation_start_date">最初の来院日付</param>
        Public Sub New(patient_id As Integer, reservation_id As Integer, online_reservation_id As Integer, reservation_start_date As Date)
            ' VB identifiers ignore case, so inside this constructor patient_id and Patient_id
            ' name the same parameter; the Me qualifier is what makes each line reach the property
            ' instead of assigning the parameter to itself.
            Me.Patient_id = patient_id
            Me.Reservation_id = reservation_id
            Me.Online_reservation_id = online_reservation_id
            Me.Reservation_start_date = reservation_start_date
        End Sub

#End Region

#Region "プロパティ定義"

        ''' <summary>患者id</summary>
        Public Property Patient_id As Integer
            Get
                Return m_Patient_id
            End Get
            Set(value As Integer)
                m_Patient_id = value
            End Set
        End Property

        ''' <summary>予約id</summary>
        Public Property Reservation_id As Integer
            Get
                Return m_Reservation_id
            End Get
            Set(value As Integer)
                m_Reservation_id = value
            End Set
        End Property

        ''' <summary>オンライン予約ID（Web2フラグで使用）</summary>
        Public Property Online_reservation_id As Integer
            Get
                Return m_Online_reservation_id
            End Get
            Set(value As Integer)
                m_Online_reservation_id = value
            End Set
        End Property

        ''' <summary>最初の来院日付</summary>
        Public Property Reservation_start_date As Date
            Get
                ' A Date field starts at 1/1/0001 (Date.MinValue) when the empty constructor is
                ' used and nothing is assigned, so that value cannot be told apart from an unset
                ' start date.
                Return m_Reservation_start_date
            End Get
            Set(value As Date)
                m_Reservation_start_date = value
            End Set
        End Property

        ''' <summary>プライマリーID</summary>
        Public Overrides ReadOnly Property PrimaryID As Integer
            Get
                ' The key is the constant 0 for every instance, whatever the ids hold, so
                ' PrimaryID cannot tell two instances apart; Patient_id and Reservation_id carry
                ' the identifying values.
                Return 0
            End Get
        End Property

#End Region

    End Class

End Namespace
