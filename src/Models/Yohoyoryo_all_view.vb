' Holds one 用法用量マスタview row as a serializable, data-bindable model of twenty-one String values.
' Each value lives in a private m_ field behind a read/write property. Some names also appear on
' Yohoyoryo_all, such as Yoho_taiju_keisu and Yoho_toyosaidaiyoryo_sz, while others such as
' Drug_name, Nenrei_kubun_mei and Tani_mei exist only here. The class carries no Base_id, audit
' dates or DataState. Like the other model, it passes values through unchanged and its PrimaryID
' reports 0.
Imports FENDAZA.Common
Imports FENDAZA.Common.Util
Imports FENDAZA.Common.Enums

Namespace Models

    ''' <summary>
    ''' 用法用量マスタviewのモデルクラス
    ''' </summary>
    <Serializable()> _
    <System.ComponentModel.DataObject()> _
    Public Class Yohoyoryo_all_view
        Inherits Common.Model

#Region "プロパティー"

        ''' <summary>
        ''' All fields are String and start as Nothing. Because the class is Serializable, its
        ''' serialized form is these private fields, so renaming one changes which previously
        ''' serialized data maps onto it.
        ''' </summary>
        Private m_Drug_code As String
        Private m_Drug_name As String
        ''' <summary>
        ''' This field and the other Yoho_ fields share names with fields of Yohoyoryo_all, but each
        ''' class has its own storage. Setting a value on one object never changes the other.
        ''' </summary>
        Private m_Yoho_nenrei_taiju_menseki_kubun As String
        Private m_Yoho_nenrei_kubun_code As String
        Private m_Nenrei_kubun_mei As String
        Private m_Nenrei_kubun_nenrei_kansan_saisho As String
        Private m_Nenrei_kubun_nenrei_kansan_saidai As String
        Private m_Nenrei_kubun_nissu_kansan_saisho As String
        Private m_Nenrei_kubun_nissu_kansa_saidai As String
        Private m_Yoho_taiju_keisu As String
        Private m_Yoho_taihyomenseki_keisu As String
        Private m_Yoho_toyoryo_kubun As String
        Private m_Yoho_toyokaisu_kubun_jogen As String
        Private m_Toyokaisu_mei As String
        Private m_Toyokaisu_keisu As String
        Private m_Yoho_toyakunisu_jogen As String
        Private m_Tani_mei As String
        ''' <summary>
        ''' Tani_mei and Tani_mei_sz are kept independently. Neither setter reads or fills the
        ''' other.
        ''' </summary>
        Private m_Tani_mei_sz As String
        Private m_Yoho_toyosaidaiyoryo_sz As String
        Private m_Yoho_mujokentoyoryo_jogen_kubun As String
        Private m_Yoho_mujokentoyoryo_jogen_sz As String

        ''' <summary>
        ''' Each property in this region returns or stores its m_ field unchanged, with no
        ''' validation, trimming or change notification, so Nothing and an empty string stay
        ''' distinct.
        ''' </summary>
        Public Property Drug_code() As String
            Get
                Return m_Drug_code
            End Get
            Set(ByVal value As String)
                m_Drug_code = value
            End Set
        End Property

        Public Property Drug_name() As String
            Get
                Return m_Drug_name
            End Get
            Set(ByVal value As String)
                m_Drug_name = value
            End Set
        End Property

        Public Property Yoho_nenrei_taiju_menseki_kubun() As String
            Get
                Return m_Yoho_nenrei_taiju_menseki_kubun
            End Get
            Set(ByVal value As String)
                m_Yoho_nenrei_taiju_menseki_kubun = value
            End Set
        End Property

        Public Property Yoho_nenrei_kubun_code() As String
            Get
                Return m_Yoho_nenrei_kubun_code
            End Get
            Set(ByVal value As String)
                m_Yoho_nenrei_kubun_code = value
            End Set
        End Property

        Public Property Nenrei_kubun_mei() As String
            Get
                Return m_Nenrei_kubun_mei
            End Get
            Set(ByVal value As String)
                m_Nenrei_kubun_mei = value
            End Set
        End Property

        Public Property Nenrei_kubun_nenrei_kansan_saisho() As String
            Get
                Return m_Nenrei_kubun_nenrei_kansan_saisho
            End Get
            Set(ByVal value As String)
                m_Nenrei_kubun_nenrei_kansan_saisho = value
            End Set
        End Property

        Public Property Nenrei_kubun_nenrei_kansan_saidai() As String
            Get
                Return m_Nenrei_kubun_nenrei_kansan_saidai
            End Get
            Set(ByVal value As String)
                m_Nenrei_kubun_nenrei_kansan_saidai = value
            End Set
        End Property

        Public Property Nenrei_kubun_nissu_kansan_saisho() As String
            Get
                Return m_Nenrei_kubun_nissu_kansan_saisho
            End Get
            Set(ByVal value As String)
                m_Nenrei_kubun_nissu_kansan_saisho = value
            End Set
        End Property

        Public Property Nenrei_kubun_nissu_kansa_saidai() As String
            Get
                Return m_Nenrei_kubun_nissu_kansa_saidai
            End Get
            Set(ByVal value As String)
                m_Nenrei_kubun_nissu_kansa_saidai = value
            End Set
        End Property

        Public Property Yoho_taiju_keisu() As String
            Get
                Return m_Yoho_taiju_keisu
            End Get
            Set(ByVal value As String)
                m_Yoho_taiju_keisu = value
            End Set
        End Property

        Public Property Yoho_taihyomenseki_keisu() As String
            Get
                Return m_Yoho_taihyomenseki_keisu
            End Get
            Set(ByVal value As String)
                m_Yoho_taihyomenseki_keisu = value
            End Set
        End Property

        Public Property Yoho_toyoryo_kubun() As String
            Get
                Return m_Yoho_toyoryo_kubun
            End Get
            Set(ByVal value As String)
                m_Yoho_toyoryo_kubun = value
            End Set
        End Property

        Public Property Yoho_toyokaisu_kubun_jogen() As String
            Get
                Return m_Yoho_toyokaisu_kubun_jogen
            End Get
            Set(ByVal value As String)
                m_Yoho_toyokaisu_kubun_jogen = value
            End Set
        End Property

        Public Property Toyokaisu_mei() As String
            Get
                Return m_Toyokaisu_mei
            End Get
            Set(ByVal value As String)
                m_Toyokaisu_mei = value
            End Set
        End Property

        Public Property Toyokaisu_keisu() As String
            Get
                Return m_Toyokaisu_keisu
            End Get
            Set(ByVal value As String)
                m_Toyokaisu_keisu = value
            End Set
        End Property

        Public Property Yoho_toyakunisu_jogen() As String
            Get
                Return m_Yoho_toyakunisu_jogen
            End Get
            Set(ByVal value As String)
                m_Yoho_toyakunisu_jogen = value
            End Set
        End Property

        Public Property Tani_mei() As String
            Get
                Return m_Tani_mei
            End Get
            Set(ByVal value As String)
                m_Tani_mei = value
            End Set
        End Property

        Public Property Tani_mei_sz() As String
            Get
                Return m_Tani_mei_sz
            End Get
            Set(ByVal value As String)
                m_Tani_mei_sz = value
            End Set
        End Property

        Public Property Yoho_toyosaidaiyoryo_sz() As String
            Get
                Return m_Yoho_toyosaidaiyoryo_sz
            End Get
            Set(ByVal value As String)
                m_Yoho_toyosaidaiyoryo_sz = value
            End Set
        End Property

        Public Property Yoho_mujokentoyoryo_jogen_kubun() As String
            Get
                Return m_Yoho_mujokentoyoryo_jogen_kubun
            End Get
            Set(ByVal value As String)
                m_Yoho_mujokentoyoryo_jogen_kubun = value
            End Set
        End Property

        Public Property Yoho_mujokentoyoryo_jogen_sz() As String
            Get
                Return m_Yoho_mujokentoyoryo_jogen_sz
            End Get
            Set(ByVal value As String)
                m_Yoho_mujokentoyoryo_jogen_sz = value
            End Set
        End Property

#End Region

#Region "コンストラクタ"

        ''' <summary>
        ''' Runs Common.Model's parameterless constructor, and every field stays Nothing until a
        ''' setter is called.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' The twenty-one parameters follow the field declarations in the same order. Because names
        ''' are case-insensitive, parameters such as drug_code hide the properties of the same
        ''' spelling in this body, so those properties can be reached here only through Me.
        ''' </summary>
        Public Sub New(ByVal drug_code As String, ByVal drug_name As String, ByVal yoho_nenrei_taiju_menseki_kubun As String, ByVal yoho_nenrei_kubun_code As String, ByVal nenrei_kubun_mei As String, ByVal nenrei_kubun_nenrei_kansan_saisho As String, ByVal nenrei_kubun_nenrei_kansan_saidai As String, ByVal nenrei_kubun_nissu_kansan_saisho As String, ByVal nenrei_kubun_nissu_kansa_saidai As String, ByVal yoho_taiju_keisu As String, ByVal yoho_taihyomenseki_keisu As String, ByVal yoho_toyoryo_kubun As String, ByVal yoho_toyokaisu_kubun_jogen As String, ByVal toyokaisu_mei As String, ByVal toyokaisu_keisu As String, ByVal yoho_toyakunisu_jogen As String, ByVal tani_mei As String, ByVal tani_mei_sz As String, ByVal yoho_toyosaidaiyoryo_sz As String, ByVal yoho_mujokentoyoryo_jogen_kubun As String, ByVal yoho_mujokentoyoryo_jogen_sz As String)
            MyBase.New()
        End Sub

#End Region

#Region "オーバーライドプロパティー"

        ''' <summary>
        ''' This overrides Common.Model's read-only PrimaryID. Nothing converted to Integer is 0, so
        ''' every view row reports 0 regardless of Drug_code or any other field.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return Nothing
            End Get
        End Property

#End Region

    End Class

End Namespace
