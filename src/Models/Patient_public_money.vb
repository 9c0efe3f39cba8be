' Holds one public-expense entry for a patient. It covers a main or sub division, a display order,
' several identifying numbers, a validity window and check date, a rate, upper amounts, a
' low-income code, a monthly burden cap, a delete division, a base-info ID, creation and update
' stamps, and a data state. Patient_public_money_id is tagged as the primary key, identity and not
' nullable, and PrimaryID returns the same field. Every setter stores its value as given, so no
' field is checked against another: dates, amounts and codes keep whatever a caller assigns. Unset
' fields keep the language defaults: 0, Nothing, Date.MinValue or 0D.
Imports FENDAZA.Common
Imports System.ComponentModel

Namespace Models
    <Serializable(), DataObject()> _
    Public Class Patient_public_money : Inherits Model
        '患者公費ID
        Private m_Patient_public_money_id As Integer
        ''' <summary>
        ''' The attribute tells binding tools this is the key. The setter still accepts any Integer,
        ''' and 0 is the value before assignment.
        ''' </summary>
        <DataObjectField(True, True, False)> _
        Public Property Patient_public_money_id() As Integer
            Get
                Return Me.m_Patient_public_money_id
            End Get
            Set(ByVal value As Integer)
                Me.m_Patient_public_money_id = value
            End Set
        End Property
        '患者ID
        Private m_Patient_id As Integer
        Public Property Patient_id() As Integer
            Get
                Return Me.m_Patient_id
            End Get
            Set(ByVal value As Integer)
                Me.m_Patient_id = value
            End Set
        End Property
        '公費主従区分
        Private m_Public_seq As Integer
        ''' <summary>
        ''' Public_seq and Public_disp_no are separate Integers. Nothing here keeps them consistent
        ''' with each other or unique across several records for one patient.
        ''' </summary>
        Public Property Public_seq() As Integer
            Get
                Return Me.m_Public_seq
            End Get
            Set(ByVal value As Integer)
                Me.m_Public_seq = value
            End Set
        End Property
        '公費受給者番号
        Private m_Public_no As String
        ''' <summary>
        ''' Public_no, Payment, Burden_no and Recipient_no are all Strings, so their text, including
        ''' leading zeros, is kept exactly as assigned. Each reads as Nothing when unset.
        ''' </summary>
        Public Property Public_no() As String
            Get
                Return Me.m_Public_no
            End Get
            Set(ByVal value As String)
                Me.m_Public_no = value
            End Set
        End Property
        '自己（公害）負担認定番号
        Private m_Payment As String
        Public Property Payment() As String
            Get
                Return Me.m_Payment
            End Get
            Set(ByVal value As String)
                Me.m_Payment = value
            End Set
        End Property
        '負担者番号
        Private m_Burden_no As String
        Public Property Burden_no() As String
            Get
                Return Me.m_Burden_no
            End Get
            Set(ByVal value As String)
                Me.m_Burden_no = value
            End Set
        End Property
        '給付率請求上の負担者番号
        Private m_Recipient_no As String
        Public Property Recipient_no() As String
            Get
                Return Me.m_Recipient_no
            End Get
            Set(ByVal value As String)
                Me.m_Recipient_no = value
            End Set
        End Property
        '公費有効開始日
        Private m_Application_start_date As Date
        ''' <summary>
        ''' The validity window is two non-nullable Dates, so an open start or end cannot be Nothing
        ''' and reads as Date.MinValue when unset. The setters also accept an end date earlier than
        ''' the start date.
        ''' </summary>
        Public Property Application_start_date() As Date
            Get
                Return Me.m_Application_start_date
            End Get
            Set(ByVal value As Date)
                Me.m_Application_start_date = value
            End Set
        End Property
        '公費有効終了日
        Private m_Application_end_date As Date
        Public Property Application_end_date() As Date
            Get
                Return Me.m_Application_end_date
            End Get
            Set(ByVal value As Date)
                Me.m_Application_end_date = value
            End Set
        End Property
        '確認日
        Private m_Check_date As Date
        ''' <summary>
        ''' Check_date follows the same rule: an unset check date reads as Date.MinValue.
        ''' </summary>
        Public Property Check_date() As Date
            Get
                Return Me.m_Check_date
            End Get
            Set(ByVal value As Date)
                Me.m_Check_date = value
            End Set
        End Property
        '状況起始
        Private m_Time_limit As String
        ''' <summary>
        ''' Time_limit is stored as free text rather than a Date, so no parsing or range check
        ''' happens here.
        ''' </summary>
        Public Property Time_limit() As String
            Get
                Return Me.m_Time_limit
            End Get
            Set(ByVal value As String)
                Me.m_Time_limit = value
            End Set
        End Property
        '公費表示順
        Private m_Public_disp_no As Integer
        Public Property Public_disp_no() As Integer
            Get
                Return Me.m_Public_disp_no
            End Get
            Set(ByVal value As Integer)
                Me.m_Public_disp_no = value
            End Set
        End Property
        '給付率
        Private m_Rate As Integer
        ''' <summary>
        ''' Rate and Upper_amount are Integers and cannot hold fractions. Upper_burden_amount is a
        ''' Decimal and keeps a value such as 12345.5 exactly.
        ''' </summary>
        Public Property Rate() As Integer
            Get
                Return Me.m_Rate
            End Get
            Set(ByVal value As Integer)
                Me.m_Rate = value
            End Set
        End Property
        '公費上限金額
        Private m_Upper_amount As Integer
        Public Property Upper_amount() As Integer
            Get
                Return Me.m_Upper_amount
            End Get
            Set(ByVal value As Integer)
                Me.m_Upper_amount = value
            End Set
        End Property
        '*低所得者*
        Private m_Low_income As Integer
        ''' <summary>
        ''' Low_income is an Integer code, not a Boolean. Because 0 is both the unset value and a
        ''' value a caller may assign, the two cases cannot be told apart here.
        ''' </summary>
        Public Property Low_income() As Integer
            Get
                Return Me.m_Low_income
            End Get
            Set(ByVal value As Integer)
                Me.m_Low_income = value
            End Set
        End Property
        '自己負担月額上限（外来＋入院）
        Private m_Upper_burden_amount As Decimal
        ''' <summary>
        ''' As a Decimal, Upper_burden_amount defaults to 0, so an unset cap and a cap of 0 look the
        ''' same.
        ''' </summary>
        Public Property Upper_burden_amount() As Decimal
            Get
                Return Me.m_Upper_burden_amount
            End Get
            Set(ByVal value As Decimal)
                Me.m_Upper_burden_amount = value
            End Set
        End Property
        '削除区分
        Private m_Delete_kbn As String
        ''' <summary>
        ''' Delete_kbn is a String kept alongside Data_state, and nothing in this class links the
        ''' two. Setting one leaves the other unchanged.
        ''' </summary>
        Public Property Delete_kbn() As String
            Get
                Return Me.m_Delete_kbn
            End Get
            Set(ByVal value As String)
                Me.m_Delete_kbn = value
            End Set
        End Property
        '基本情報ID
        Private m_Base_id As Integer
        Public Property Base_id() As Integer
            Get
                Return Me.m_Base_id
            End Get
            Set(ByVal value As Integer)
                Me.m_Base_id = value
            End Set
        End Property
        '新規
        Private m_Create_date As Date
        Public Property Create_date() As Date
            Get
                Return Me.m_Create_date
            End Get
            Set(ByVal value As Date)
                Me.m_Create_date = value
            End Set
        End Property
        '新規ユーザーID
        Private m_Create_user_id As Integer
        Public Property Create_user_id() As Integer
            Get
                Return Me.m_Create_user_id
            End Get
            Set(ByVal value As Integer)
                Me.m_Create_user_id = value
            End Set
        End Property
        '更新
        Private m_Update_date As Date
        Public Property Update_date() As Date
            Get
                Return Me.m_Update_date
            End Get
            Set(ByVal value As Date)
                Me.m_Update_date = value
            End Set
        End Property
        '更新ユーザーID
        Private m_Update_user_id As Integer
        Public Property Update_user_id() As Integer
            Get
                Return Me.m_Update_user_id
            End Get
            Set(ByVal value As Integer)
                Me.m_Update_user_id = value
            End Set
        End Property
        'データステータス
        Private m_Data_state As Enums.DataState
        ''' <summary>
        ''' Before assignment Data_state holds the underlying enum value 0.
        ''' </summary>
        Public Property Data_state() As Enums.DataState
            Get
                Return Me.m_Data_state
            End Get
            Set(ByVal value As Enums.DataState)
                Me.m_Data_state = value
            End Set
        End Property

        Public Sub New()

        End Sub

        Public Sub New(ByVal patient_public_money_id As Integer, _
        ByVal patient_id As Integer, _
        ByVal public_seq As Integer, _
        ByVal public_no As String, _
        ByVal payment As String, _
        ByVal burden_no As String, _
        ByVal recipient_no As String, _
        ByVal application_start_date As Date, _
        ByVal application_end_date As Date, _
        ByVal check_date As Date, _
        ByVal time_limit As String, _
        ByVal public_disp_no As Integer, _
        ByVal rate As Integer, _
        ByVal upper_amount As Integer, _
        ByVal low_income As Integer, _
        ByVal upper_burden_amount As Decimal, _
        ByVal delete_kbn As String, _
        ByVal base_id As Integer, _
        ByVal create_date As Date, _
        ByVal create_user_id As Integer, _
        ByVal update_date As Date, _
        ByVal update_user_id As Integer, _
        ByVal data_state As Enums.DataState)

        End Sub

        ''' <summary>
        ''' Overrides the PrimaryID member of Model with m_Patient_public_money_id, the same field
        ''' as Patient_public_money_id, so the two always read alike.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return Me.m_Patient_public_money_id
            End Get
        End Property

    End Class
End Namespace
