' Records one stored answer to a reservation-remark item for a patient and a reservation: the item
' id, an option id, an Integer check value and a text value, plus base id, audit fields and
' DataState. A row may carry an Option_id, a Text_value or both, and nothing here enforces which.
' The thirteen-argument constructor copies every value through its setter, and PrimaryID returns
' Value_id, the key marked by DataObjectField. Because the class is Serializable, its private
' fields form the serialized shape, so renaming or retyping one changes that shape.
Imports FENDAZA.Common
Imports System.ComponentModel

Namespace Models
    ''' <summary>予約時重要注意事項値Modelクラス</summary>
    <Serializable> <DataObject()> Public Class Reserve_remark_value
        Inherits Common.Model

#Region "メンバー変数"

        ''' <summary>予約時重要注意事項値id</summary>
        Private m_Value_id As Integer

        ''' <summary>予約時重要注意事項項目id</summary>
        Private m_Item_id As Integer

        ''' <summary>予約時重要注意事項項目選択肢id</summary>
        Private m_Option_id As Integer

        ''' <summary>チェックフラグ</summary>
        Private m_Checked As Integer

        ''' <summary>テキスト値</summary>
        Private m_Text_value As String

        ''' <summary>患者id</summary>
        Private m_Patient_id As Integer

        ''' <summary>予約id</summary>
        Private m_Reservation_id As Integer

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

        ''' <summary>予約時重要注意事項値Modelクラス定義</summary>
        ''' <param name="value_id">予約時重要注意事項値id</param>
        ''' <param name="item_id">予約時重要注意事項項目id</param>
        ''' <param name="option_id">予約時重要注意事項項目選択肢id</param>
        ''' <param name="checked">チェックフラグ</param>
        ''' <param name="text_value">テキスト値</param>
        ''' <param name="patient_id">患者id</param>
        ''' <param name="reservation_id">予約id</param>
        ''' <param name="base_id">展開ベースid</param>
        ''' <param name="create_date">作成日時</param>
        ''' <param name="create_user_id">作成者id</param>
        ''' <param name="update_date">更新日時</param>
        ''' <param name="update_user_id">更新者id</param>
        ''' <param name="data_state">データの状態</param>
        Public Sub New(ByVal value_id As Integer, _
                       ByVal item_id As Integer, _
                       ByVal option_id As Integer, _
                       ByVal checked As Integer, _
                       ByVal text_value As String, _
                       ByVal patient_id As Integer, _
                       ByVal reservation_id As Integer, _
                       ByVal base_id As Integer, _
                       ByVal create_date As Date, _
                       ByVal create_user_id As Integer, _
                       ByVal update_date As Date, _
                       ByVal update_user_id As Integer, _
                       ByVal data_state As Common.Enums.DataState)

            ' VB ignores case, so each parameter shadows its property; Me is what makes these
            ' lines write the properties rather than the parameters.
            Me.Value_id = value_id
            Me.Item_id = item_id
            ' Option_id is not checked against Item_id, so an option from a different item is
            ' stored as readily as a matching one.
            Me.Option_id = option_id
            ' Checked is an Integer, not a Boolean, so any integer passes through without
            ' conversion or a range check.
            Me.Checked = checked
            ' Text_value may be Nothing, empty or any length, and it is stored alongside Checked
            ' without either overriding the other.
            Me.Text_value = text_value
            Me.Patient_id = patient_id
            Me.Reservation_id = reservation_id
            Me.Base_id = base_id
            Me.Create_date = create_date
            Me.Create_user_id = create_user_id
            Me.Update_date = update_date
            Me.Update_user_id = update_user_id
            Me.Data_state = data_state
        End Sub

#End Region

#Region "プロパティ定義"

        ''' <summary>予約時重要注意事項値id</summary>
        <DataObjectField(True, True, False)>
        Public Property Value_id As Integer
            Get
                ' DataObjectField(True, True, False) marks Value_id as primary key, identity and
                ' not nullable for System.ComponentModel consumers.
                Return m_Value_id
            End Get
            Set(ByVal value As Integer)
                m_Value_id = value
            End Set
        End Property

        ''' <summary>予約時重要注意事項項目id</summary>
        Public Property Item_id As Integer
            Get
                Return m_Item_id
            End Get
            Set(ByVal value As Integer)
                m_Item_id = value
            End Set
        End Property

        ''' <summary>予約時重要注意事項項目選択肢id</summary>
        Public Property Option_id As Integer
            Get
                Return m_Option_id
            End Get
            Set(ByVal value As Integer)
                m_Option_id = value
            End Set
        End Property

        ''' <summary>チェックフラグ</summary>
        Public Property Checked As Integer
            Get
                ' Returns the raw Integer, so code that treats it as a flag must decide how each
                ' integer value is read.
                Return m_Checked
            End Get
            Set(ByVal value As Integer)
                m_Checked = value
            End Set
        End Property

        ''' <summary>テキスト値</summary>
        Public Property Text_value As String
            Get
                Return m_Text_value
            End Get
            Set(ByVal value As String)
                m_Text_value = value
            End Set
        End Property

        ''' <summary>患者id</summary>
        Public Property Patient_id As Integer
            Get
                ' Patient_id and Reservation_id are independent, and either may be 0.
                Return m_Patient_id
            End Get
            Set(ByVal value As Integer)
                m_Patient_id = value
            End Set
        End Property

        ''' <summary>予約id</summary>
        Public Property Reservation_id As Integer
            Get
                Return m_Reservation_id
            End Get
            Set(ByVal value As Integer)
                m_Reservation_id = value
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
                Return m_Create_date
            End Get
            Set(ByVal value As Date)
                ' The audit fields are not stamped here; an empty instance holds Date.MinValue and
                ' 0 until they are set.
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
                ' Data_state is only recorded; no setter in this class changes it.
                m_Data_state = value
            End Set
        End Property

        ''' <summary>プライマリーID</summary>
        Public Overrides ReadOnly Property PrimaryID As Integer
            Get
                ' Two answers to the same item for the same reservation get different keys as long
                ' as their Value_id differs; nothing here prevents such duplicates.
                Return Me.Value_id
            End Get
        End Property

#End Region

    End Class

End Namespace
