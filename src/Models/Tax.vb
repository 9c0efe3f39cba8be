' Holds one consumption-tax master row as a plain data object. It stores a validity period, a tax
' kind, a rate and a rounding kind, along with the shared audit fields. Each property is a direct
' get/set over its own private field, with no cross-field checks, so a start date later than the
' end date is stored as given. PrimaryID returns Tax_id so code working through
' FENDAZA.Common.Model can key on it. Serializable and DataObject allow runtime serialization and
' designer data-source binding.
Imports System
Imports FENDAZA.Common.Enums

Namespace Models
    ''' <summary>
    ''' 消費税マスタ用モデル
    ''' </summary>
    <Serializable()> _
    <System.ComponentModel.DataObject()> _
    Public Class Tax
        Inherits FENDAZA.Common.Model

#Region " Private Variables "
        ''' <summary>
        ''' Backing field for both Tax_id and PrimaryID. It reads 0 until set.
        ''' </summary>
        Private m_Tax_id As Integer
        ''' <summary>
        ''' Start and End dates have no null form, so an unset bound reads as DateTime.MinValue.
        ''' Nothing here checks that start is on or before end.
        ''' </summary>
        Private m_Start_date As DateTime
        Private m_End_date As DateTime
        Private m_Tax_kbn As TaxKbn
        ''' <summary>
        ''' Decimal keeps the rate exactly in base ten, so a value such as 0.1 does not pick up
        ''' binary floating-point rounding. The scale of the rate is not fixed by this class.
        ''' </summary>
        Private m_Tax_rate As Decimal
        ''' <summary>
        ''' Typed with the DecimalsKbn enum. An unassigned field holds that enum's zero value.
        ''' </summary>
        Private m_Decimals_kbn As DecimalsKbn
        Private m_Base_id As Integer
        Private m_Create_date As DateTime
        Private m_Create_user_id As Integer
        Private m_Update_date As DateTime
        Private m_Update_user_id As Integer
        Private m_Data_state As DataState
#End Region

#Region " Constructors "
        ''' <summary>
        ''' デフォルトコンストラクタ
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' コンストラクタ（項目指定）
        ''' </summary>
        Public Sub New(ByVal tax_id As Integer, ByVal start_date As Date, ByVal end_date As Date, ByVal tax_kbn As TaxKbn, ByVal tax_rate As Decimal, ByVal decimals_kbn As DecimalsKbn, ByVal base_id As Integer, ByVal create_date As DateTime, ByVal create_user_id As Integer, ByVal update_date As DateTime, ByVal update_user_id As Integer, ByVal data_state As DataState)
        End Sub
#End Region

#Region " Public Properties "
        ''' <summary>
        ''' Read-only key accessor that returns m_Tax_id, the same field behind Tax_id.
        ''' </summary>
        Public Overloads Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return m_Tax_id
            End Get
        End Property

        ''' <summary>
        ''' DataObjectField(True, True, False) marks Tax_id as a non-nullable identity primary key
        ''' for data-binding tools.
        ''' </summary>
        <System.ComponentModel.DataObjectField(True, True, False)> _
        Public Property Tax_id() As Integer
            Get
                Return m_Tax_id
            End Get
            Set(ByVal Value As Integer)
                m_Tax_id = Value
            End Set
        End Property

        Public Property Start_date() As DateTime
            Get
                Return m_Start_date
            End Get
            Set(ByVal Value As DateTime)
                m_Start_date = Value
            End Set
        End Property

        Public Property End_date() As DateTime
            Get
                Return m_End_date
            End Get
            Set(ByVal Value As DateTime)
                m_End_date = Value
            End Set
        End Property

        Public Property Tax_kbn() As TaxKbn
            Get
                Return m_Tax_kbn
            End Get
            Set(ByVal Value As TaxKbn)
                m_Tax_kbn = Value
            End Set
        End Property

        Public Property Tax_rate() As Decimal
            Get
                Return m_Tax_rate
            End Get
            Set(ByVal Value As Decimal)
                m_Tax_rate = Value
            End Set
        End Property

        Public Property Decimals_kbn() As DecimalsKbn
            Get
                Return m_Decimals_kbn
            End Get
            Set(ByVal Value As DecimalsKbn)
                m_Decimals_kbn = Value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return m_Base_id
            End Get
            Set(ByVal Value As Integer)
                m_Base_id = Value
            End Set
        End Property

        Public Property Create_date() As DateTime
            Get
                Return m_Create_date
            End Get
            Set(ByVal Value As DateTime)
                m_Create_date = Value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return m_Create_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Create_user_id = Value
            End Set
        End Property

        Public Property Update_date() As DateTime
            Get
                Return m_Update_date
            End Get
            Set(ByVal Value As DateTime)
                m_Update_date = Value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(ByVal Value As Integer)
                m_Update_user_id = Value
            End Set
        End Property

        Public Property Data_state() As DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal Value As DataState)
                m_Data_state = Value
            End Set
        End Property
#End Region
    End Class

End Namespace
