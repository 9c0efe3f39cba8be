' Holds one Datsumo_karte record as a plain data object derived from FENDAZA.Common.Model, with no
' behaviour beyond storing values. Each public property reads or writes one private field
' directly, with no validation, trimming or change tracking, so callers must fill and check every
' value. The base class receives the record's key through the overridden PrimaryID, which returns
' Datsumo_karte_id. Serializable and DataObject let the .NET serialization formatters copy the
' object and let design-time data binding tools pick it up as a data source.
Namespace Models
<Serializable()> _
<System.ComponentModel.DataObject()> _
Public Class Datsumo_karte
    Inherits FENDAZA.Common.Model

    ''' <summary>
    ''' Key of the record; it stays 0 until a caller assigns it, and PrimaryID then reports 0.
    ''' </summary>
    Private m_Datsumo_karte_id As Integer
    ''' <summary>
    ''' Shares its name and Integer type with the key of Datsumo_karte_sum; nothing in this class
    ''' checks that a matching summary exists.
    ''' </summary>
    Private m_Datsumo_karte_sum_id As Integer
    Private m_Patient_no As Integer
    Private m_Bui As Integer
    Private m_Seq As Integer
    Private m_Plan As String
    Private m_Color As Integer
    ''' <summary>
    ''' DateTime is a value type, so an unset date reads as DateTime.MinValue rather than Nothing;
    ''' test for that value when deciding whether a date was entered.
    ''' </summary>
    Private m_Examination_date As DateTime
    ''' <summary>
    ''' Kept as a String, not a number, so any arithmetic on it needs a parse that can fail on empty
    ''' or non-numeric text.
    ''' </summary>
    Private m_Count As String
    Private m_Spot_size As String
    Private m_Honshosya As String
    Private m_Shimispot_shosya As String
    Private m_Hosseki As String
    Private m_Totsu As String
    Private m_Cooling As String
    Private m_Nankou_tofu As String
    Private m_Hokuroshosya As String
    ''' <summary>
    ''' Nurse1 is an Integer, so an unassigned value is 0 and cannot be told apart from an assigned
    ''' 0.
    ''' </summary>
    Private m_Nurse1 As Integer
    Private m_Biko As String
    Private m_Base_id As Integer
    Private m_Create_date As DateTime
    Private m_Create_user_id As Integer
    Private m_Update_date As DateTime
    Private m_Update_user_id As Integer
    Private m_Data_state As FENDAZA.Common.Enums.DataState

    ''' <summary>
    ''' Leaves every field at its type default: 0 for the Integer fields, Nothing for the String
    ''' fields, DateTime.MinValue for the dates and the zero value of DataState.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Sub New( _
        ByVal datsumo_karte_id As Integer, _
        ByVal datsumo_karte_sum_id As Integer, _
        ByVal patient_no As Integer, _
        ByVal bui As Integer, _
        ByVal seq As Integer, _
        ByVal plan As String, _
        ByVal color As Integer, _
        ByVal examination_date As DateTime, _
        ByVal count As String, _
        ByVal spot_size As String, _
        ByVal honshosya As String, _
        ByVal shimispot_shosya As String, _
        ByVal hosseki As String, _
        ByVal totsu As String, _
        ByVal cooling As String, _
        ByVal nankou_tofu As String, _
        ByVal hokuroshosya As String, _
        ByVal nurse1 As Integer, _
        ByVal biko As String, _
        ByVal base_id As Integer, _
        ByVal create_date As DateTime, _
        ByVal create_user_id As Integer, _
        ByVal update_date As DateTime, _
        ByVal update_user_id As Integer, _
        ByVal data_state As FENDAZA.Common.Enums.DataState)

    End Sub

    ''' <summary>
    ''' 通常ID:キー、自動採番
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True, False)> _
    Public Property Datsumo_karte_id() As Integer
        Get
            ' DataObjectField(True, True, False) on this property marks it for data-binding tools
            ' as the primary key, an identity column and not nullable; the attribute describes the
            ' property and does not assign or enforce anything.
            Return Me.m_Datsumo_karte_id
        End Get
        Set(ByVal value As Integer)
            Me.m_Datsumo_karte_id = value
        End Set
    End Property

    ''' <summary>
    ''' 脱毛カルテ概要ID
    ''' </summary>
    Public Property Datsumo_karte_sum_id() As Integer
        Get
            Return Me.m_Datsumo_karte_sum_id
        End Get
        Set(ByVal value As Integer)
            Me.m_Datsumo_karte_sum_id = value
        End Set
    End Property

    ''' <summary>
    ''' 患者ナンバー
    ''' </summary>
    Public Property Patient_no() As Integer
        Get
            Return Me.m_Patient_no
        End Get
        Set(ByVal value As Integer)
            Me.m_Patient_no = value
        End Set
    End Property

    ''' <summary>
    ''' 部位
    ''' </summary>
    Public Property Bui() As Integer
        Get
            Return Me.m_Bui
        End Get
        Set(ByVal value As Integer)
            Me.m_Bui = value
        End Set
    End Property

    ''' <summary>
    ''' シーケンス
    ''' </summary>
    Public Property Seq() As Integer
        Get
            ' Seq is a plain Integer with no key attribute here, so this class does not reject
            ' duplicate sequence numbers for the same Patient_no and Bui.
            Return Me.m_Seq
        End Get
        Set(ByVal value As Integer)
            Me.m_Seq = value
        End Set
    End Property

    ''' <summary>
    ''' Plan, Color and the other unannotated properties follow the same pass-through pattern with
    ''' no range checks; Color is an Integer with no enum behind it in this class.
    ''' </summary>
    Public Property Plan() As String
        Get
            Return Me.m_Plan
        End Get
        Set(ByVal value As String)
            Me.m_Plan = value
        End Set
    End Property

    Public Property Color() As Integer
        Get
            Return Me.m_Color
        End Get
        Set(ByVal value As Integer)
            Me.m_Color = value
        End Set
    End Property

    ''' <summary>
    ''' 施術日
    ''' </summary>
    Public Property Examination_date() As DateTime
        Get
            Return Me.m_Examination_date
        End Get
        Set(ByVal value As DateTime)
            Me.m_Examination_date = value
        End Set
    End Property

    ''' <summary>
    ''' ショット数
    ''' </summary>
    Public Property Count() As String
        Get
            Return Me.m_Count
        End Get
        Set(ByVal value As String)
            Me.m_Count = value
        End Set
    End Property

    ''' <summary>
    ''' 施術スポットサイズ
    ''' </summary>
    Public Property Spot_size() As String
        Get
            Return Me.m_Spot_size
        End Get
        Set(ByVal value As String)
            Me.m_Spot_size = value
        End Set
    End Property

    Public Property Honshosya() As String
        Get
            Return Me.m_Honshosya
        End Get
        Set(ByVal value As String)
            Me.m_Honshosya = value
        End Set
    End Property

    Public Property Shimispot_shosya() As String
        Get
            Return Me.m_Shimispot_shosya
        End Get
        Set(ByVal value As String)
            Me.m_Shimispot_shosya = value
        End Set
    End Property

    Public Property Hosseki() As String
        Get
            Return Me.m_Hosseki
        End Get
        Set(ByVal value As String)
            Me.m_Hosseki = value
        End Set
    End Property

    Public Property Totsu() As String
        Get
            Return Me.m_Totsu
        End Get
        Set(ByVal value As String)
            Me.m_Totsu = value
        End Set
    End Property

    ''' <summary>
    ''' クーリング
    ''' </summary>
    Public Property Cooling() As String
        Get
            Return Me.m_Cooling
        End Get
        Set(ByVal value As String)
            Me.m_Cooling = value
        End Set
    End Property

    ''' <summary>
    ''' 軟膏塗布
    ''' </summary>
    Public Property Nankou_tofu() As String
        Get
            Return Me.m_Nankou_tofu
        End Get
        Set(ByVal value As String)
            Me.m_Nankou_tofu = value
        End Set
    End Property

    Public Property Hokuroshosya() As String
        Get
            Return Me.m_Hokuroshosya
        End Get
        Set(ByVal value As String)
            Me.m_Hokuroshosya = value
        End Set
    End Property

    ''' <summary>
    ''' 看護師１
    ''' </summary>
    Public Property Nurse1() As Integer
        Get
            Return Me.m_Nurse1
        End Get
        Set(ByVal value As Integer)
            Me.m_Nurse1 = value
        End Set
    End Property

    ''' <summary>
    ''' 備考
    ''' </summary>
    Public Property Biko() As String
        Get
            Return Me.m_Biko
        End Get
        Set(ByVal value As String)
            Me.m_Biko = value
        End Set
    End Property

    Public Property Base_id() As Integer
        Get
            Return Me.m_Base_id
        End Get
        Set(ByVal value As Integer)
            Me.m_Base_id = value
        End Set
    End Property

    ''' <summary>
    ''' 作成日時
    ''' </summary>
    Public Property Create_date() As DateTime
        Get
            ' Create_date, Create_user_id, Update_date and Update_user_id are not stamped
            ' automatically by this class; they hold whatever was last assigned.
            Return Me.m_Create_date
        End Get
        Set(ByVal value As DateTime)
            Me.m_Create_date = value
        End Set
    End Property

    ''' <summary>
    ''' 作成者コード
    ''' </summary>
    Public Property Create_user_id() As Integer
        Get
            Return Me.m_Create_user_id
        End Get
        Set(ByVal value As Integer)
            Me.m_Create_user_id = value
        End Set
    End Property

    ''' <summary>
    ''' 更新日時
    ''' </summary>
    Public Property Update_date() As DateTime
        Get
            Return Me.m_Update_date
        End Get
        Set(ByVal value As DateTime)
            Me.m_Update_date = value
        End Set
    End Property

    ''' <summary>
    ''' 更新者コード
    ''' </summary>
    Public Property Update_user_id() As Integer
        Get
            Return Me.m_Update_user_id
        End Get
        Set(ByVal value As Integer)
            Me.m_Update_user_id = value
        End Set
    End Property

    ''' <summary>
    ''' データ状態
    ''' </summary>
    Public Property Data_state() As FENDAZA.Common.Enums.DataState
        Get
            ' Data_state is stored as given, and no property setter here changes it, so marking
            ' the object as modified is up to the caller.
            Return Me.m_Data_state
        End Get
        Set(ByVal value As FENDAZA.Common.Enums.DataState)
            Me.m_Data_state = value
        End Set
    End Property

    ''' <summary>
    ''' Reports Datsumo_karte_id to the base Model. For example, an object with Datsumo_karte_id =
    ''' 42 returns 42 whatever its Patient_no or Bui.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return Me.m_Datsumo_karte_id
        End Get
    End Property

End Class
End Namespace
