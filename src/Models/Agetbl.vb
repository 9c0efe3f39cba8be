Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Models
#Region "門番の年齢制限管理"
    ''' <summary>
    ''' 門番の年齢制限のデータモデルとDBモデルを提供します
    ''' </summary>
    <Serializable()> _
    <System.ComponentModel.DataObject()> _
    Public Class Agetbl : Inherits Common.Model

        ''' <summary>
        ''' Keeps New Agetbl() available after the parameterized constructor is declared.
        ''' </summary>
        Public Sub New()

        End Sub


        ''' <summary>
        ''' The parameters follow the property order below. The age bounds and unit are passed as
        ''' strings, and data_state comes last.
        ''' </summary>
        Public Sub New(ByVal wrd_code As String, _
                   ByVal kwd_code As String, _
                   ByVal wrd_name As String, _
                   ByVal age_min As String, _
                   ByVal age_max As String, _
                   ByVal age_tani As String, _
                   ByVal sex_distinction As String, _
                   ByVal base_id As Integer, _
                   ByVal create_date As Date, _
                   ByVal create_user_id As Integer, _
                   ByVal update_date As Date, _
                   ByVal update_user_id As Integer, _
                   ByVal data_state As Common.Enums.DataState)

        End Sub

        ''' <summary>
        ''' No property in this class carries a DataObjectField key attribute, and PrimaryID is
        ''' fixed at 0.
        ''' </summary>
        Private m_Wrd_code As String
        ''' <summary>
        ''' Wrd_code has no length or format check, and like the other String fields here it
        ''' defaults to Nothing.
        ''' </summary>
        Public Property Wrd_code() As String
            Get
                Return m_Wrd_code
            End Get
            Set(ByVal value As String)
                m_Wrd_code = value
            End Set
        End Property

        Private m_Kwd_code As String
        ''' <summary>
        ''' Kwd_code is a separate field from Wrd_code. Setting one never changes the other.
        ''' </summary>
        Public Property Kwd_code() As String
            Get
                Return m_Kwd_code
            End Get
            Set(ByVal value As String)
                m_Kwd_code = value
            End Set
        End Property

        Private m_Wrd_name As String
        Public Property Wrd_name() As String
            Get
                Return m_Wrd_name
            End Get
            Set(ByVal value As String)
                m_Wrd_name = value
            End Set
        End Property

        ''' <summary>
        ''' Age_min and Age_max are strings, and string comparison orders them as text: "10" sorts
        ''' before "9". Convert both to numbers before any range check, and handle Nothing or empty
        ''' values first.
        ''' </summary>
        Private m_Age_min As String
        Public Property Age_min() As String
            Get
                Return m_Age_min
            End Get
            Set(ByVal value As String)
                ' For example, with Age_min "5" and Age_max "12", the string test Age_max <
                ' Age_min is True because "12" sorts before "5". Integer.TryParse gives 5 and 12,
                ' and the numeric check passes.
                m_Age_min = value
            End Set
        End Property

        Private m_Age_max As String
        ''' <summary>
        ''' Age_max accepts a value lower than Age_min. No member of this class compares the two
        ''' bounds.
        ''' </summary>
        Public Property Age_max() As String
            Get
                Return m_Age_max
            End Get
            Set(ByVal value As String)
                m_Age_max = value
            End Set
        End Property

        Private m_Age_tani As String
        ''' <summary>
        ''' Age_tani is stored alongside the bounds. This class never reads it to interpret Age_min
        ''' or Age_max.
        ''' </summary>
        Public Property Age_tani() As String
            Get
                Return m_Age_tani
            End Get
            Set(ByVal value As String)
                m_Age_tani = value
            End Set
        End Property

        ''' <summary>
        ''' Sex_distinction is free text, not an enum. Any string is accepted here.
        ''' </summary>
        Private m_Sex_distinction As String
        Public Property Sex_distinction() As String
            Get
                Return m_Sex_distinction
            End Get
            Set(ByVal value As String)
                m_Sex_distinction = value
            End Set
        End Property


        Private m_Base_id As Integer
        ''' <summary>
        ''' Base_id is an Integer, so 0 serves as its unset value and cannot be told apart from an
        ''' explicit 0.
        ''' </summary>
        Public Property Base_id() As Integer
            Get
                Return m_Base_id
            End Get
            Set(ByVal value As Integer)
                m_Base_id = value
            End Set
        End Property

        Private m_Create_date As Date
        ''' <summary>
        ''' Create_date and Update_date read as Date.MinValue until assigned. Nothing in this class
        ''' sets either one automatically.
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
        ''' Create_user_id and Update_user_id are not filled from any current user. The caller
        ''' assigns both.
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
        Public Property Update_date() As Date
            Get
                Return m_Update_date
            End Get
            Set(ByVal value As Date)
                m_Update_date = value
            End Set
        End Property

        Private m_Update_user_id As Integer
        Public Property Update_user_id() As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(ByVal value As Integer)
                m_Update_user_id = value
            End Set
        End Property

        Private m_Data_state As Common.Enums.DataState
        ''' <summary>
        ''' Data_state starts at the DataState enum's zero value. The class does not change it when
        ''' another property is set.
        ''' </summary>
        Public Property Data_state() As Common.Enums.DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal value As Common.Enums.DataState)
                m_Data_state = value
            End Set
        End Property

        ''' <summary>
        ''' Always 0, so PrimaryID cannot tell two Agetbl rows apart.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return 0
            End Get
        End Property

    End Class
#End Region

End Namespace
