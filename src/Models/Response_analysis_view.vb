' Holds one response record for the response-count analysis list: response kind enum, patient id,
' response date, advertising medium id, the response data id used as the key, a treatment menu id
' and its parent menu id, a home postal code, an age, and a second postal code with prefecture and
' city names. Unlike the other models here, it has no audit fields or DataState. The constructor
' takes twelve arguments and copies them through the setters. PrimaryID returns Response_data_id,
' the same property DataObjectField marks as the key.
Imports FENDAZA.Common
Imports System.ComponentModel

Namespace Models
    ''' <summary>反響数分析一覧画面(前画面)Viewモデルクラス</summary>
    <Serializable> <DataObject()> Public Class Response_analysis_view
        Inherits Common.Model

#Region "プロパティ"

        ''' <summary>反響区分</summary>
        Private m_Response_kbn As Common.Enums.ResponseKbn

        ''' <summary>患者id</summary>
        Private m_Patient_id As Integer

        ''' <summary>反響日付</summary>
        Private m_Response_date As Date

        ''' <summary>広告媒体id</summary>
        Private m_Advertise_id As Integer

        ''' <summary>反響データid</summary>
        Private m_Response_data_id As Integer

        ''' <summary>診療メニューid</summary>
        Private m_Treatment_id As Integer

        ''' <summary>親診療メニューid</summary>
        Private m_Parent_treatment_id As Integer

        ''' <summary>自宅郵便番号</summary>
        Private m_Zip_code_home As String

        ''' <summary>年齢情報</summary>
        Private m_Age As Integer

        ''' <summary>郵便番号</summary>
        Private m_Code As String

        ''' <summary>都道府県州名</summary>
        Private m_Pref As String

        ''' <summary>市区町村名</summary>
        Private m_City As String

#End Region

#Region "コンストラクタ"

        ''' <summary>コンストラクタ</summary>
        Public Sub New()

        End Sub

        ''' <summary>反響数分析一覧画面(前画面)Viewモデルクラス定義</summary>
        ''' <param name="response_kbn">反響区分</param>
        ''' <param name="patient_id">患者id</param>
        ''' <param name="response_date">反響日付</param>
        ''' <param name="advertise_id">広告媒体id</param>
        ''' <param name="response_data_id">反響データid</param>
        ''' <param name="treatment_id">診療メニューid</param>
        ''' <param name="parent_treatment_id">親診療メニュー</param>
        ''' <param name="zip_code_home">自宅郵便番号</param>
        ''' <param name="age">年齢情報</param>
        ''' <param name="code">郵便番号</param>
        ''' <param name="pref">都道府県州名</param>
        ''' <param name="city">市区町村名</param>
        Public Sub New(ByVal response_kbn As Common.Enums.ResponseKbn, _
                       ByVal patient_id As Integer, _
                       ByVal response_date As Date, _
                       ByVal advertise_id As Integer, _
                       ByVal response_data_id As Integer, _
                       ByVal treatment_id As Integer, _
                       ByVal parent_treatment_id As Integer, _
                       ByVal zip_code_home As String, _
                       ByVal age As Integer, _
                       ByVal code As String, _
                       ByVal pref As String, _
                       ByVal city As String)

            ' VB ignores case, so each parameter shadows the property of the same name; Me is what
            ' routes the value to the property.
            Me.Response_kbn = response_kbn
            Me.Patient_id = patient_id
            Me.Response_date = response_date
            Me.Advertise_id = advertise_id
            Me.Response_data_id = response_data_id
            Me.Treatment_id = treatment_id
            ' Parent_treatment_id is stored next to Treatment_id without checking that the parent
            ' relation holds, and both may be 0.
            Me.Parent_treatment_id = parent_treatment_id
            ' Zip_code_home and Code are separate strings that are not compared, so a row can
            ' carry a Code unrelated to the home postal code.
            Me.Zip_code_home = zip_code_home
            ' Age is a plain Integer supplied by the caller and is not computed from any date in
            ' this class.
            Me.Age = age
            Me.Code = code
            Me.Pref = pref
            Me.City = city
        End Sub

#End Region

#Region "プロパティー定義"

        ''' <summary>反響区分</summary>
        Public Property Response_kbn As Common.Enums.ResponseKbn
            Get
                ' Returns the ResponseKbn value as stored; with the empty constructor it is the
                ' enum's zero value.
                Return m_Response_kbn
            End Get
            Set(ByVal value As Common.Enums.ResponseKbn)
                m_Response_kbn = value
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

        ''' <summary>反響日付</summary>
        Public Property Response_date As Date
            Get
                ' Response_date is Date.MinValue on an empty instance until it is assigned, and
                ' any time part is kept.
                Return m_Response_date
            End Get
            Set(ByVal value As Date)
                m_Response_date = value
            End Set
        End Property

        ''' <summary>広告媒体id</summary>
        Public Property Advertise_id As Integer
            Get
                Return m_Advertise_id
            End Get
            Set(ByVal value As Integer)
                m_Advertise_id = value
            End Set
        End Property

        ''' <summary>反響データid</summary>
        <DataObjectField(True, True, False)>
        Public Property Response_data_id As Integer
            Get
                ' DataObjectField(True, True, False) marks Response_data_id as primary key,
                ' identity and not nullable for System.ComponentModel consumers.
                Return m_Response_data_id
            End Get
            Set(ByVal value As Integer)
                m_Response_data_id = value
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

        ''' <summary>親診療メニューid</summary>
        Public Property Parent_treatment_id As Integer
            Get
                Return m_Parent_treatment_id
            End Get
            Set(ByVal value As Integer)
                m_Parent_treatment_id = value
            End Set
        End Property

        ''' <summary>自宅郵便番号</summary>
        Public Property Zip_code_home As String
            Get
                Return m_Zip_code_home
            End Get
            Set(ByVal value As String)
                m_Zip_code_home = value
            End Set
        End Property

        ''' <summary>年齢情報</summary>
        Public Property Age As Integer
            Get
                ' Any Integer is accepted, including 0 and negative values; the empty constructor
                ' leaves it at 0.
                Return m_Age
            End Get
            Set(ByVal value As Integer)
                m_Age = value
            End Set
        End Property

        ''' <summary>郵便番号</summary>
        Public Property Code As String
            Get
                Return m_Code
            End Get
            Set(ByVal value As String)
                m_Code = value
            End Set
        End Property

        ''' <summary>都道府県州名</summary>
        Public Property Pref As String
            Get
                ' Pref and City are only text; no lookup from Code fills them in.
                Return m_Pref
            End Get
            Set(ByVal value As String)
                m_Pref = value
            End Set
        End Property

        ''' <summary>市区町村名</summary>
        Public Property City As String
            Get
                Return m_City
            End Get
            Set(ByVal value As String)
                m_City = value
            End Set
        End Property

        ''' <summary>プライマリーID</summary>
        Public Overrides ReadOnly Property PrimaryID As Integer
            Get
                ' PrimaryID reads Response_data_id on every call, so it is 0 on an empty instance
                ' and follows later changes.
                Return Me.Response_data_id
            End Get
        End Property

#End Region

    End Class

End Namespace
