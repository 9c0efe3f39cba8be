' Holds one stock-movement record as a plain data object. Each property reads and writes its own
' private field, with no validation, conversion or side effects, so any assigned value is read
' back unchanged. The class derives from FENDAZA.Common.Model and overrides PrimaryID to return
' Stock_history_id, so shared code can identify a record without knowing its key property.
' Serializable lets the runtime's serializers copy the private fields. DataObject lets
' designer-driven data-source controls offer the class as a bindable type. No call order is
' required: an instance is filled one property at a time.
Imports System
Imports FENDAZA.Common.Enums

Namespace Models
    ''' <summary>
    ''' 在庫変動履歴用モデル
    ''' </summary>
    <Serializable()> _
    <System.ComponentModel.DataObject()> _
    Public Class Stock_history
        Inherits FENDAZA.Common.Model

#Region " Private Variables "
        ''' <summary>
        ''' Backing field for both Stock_history_id and PrimaryID, so assigning the id property also
        ''' changes what PrimaryID returns. It reads 0 until it is set.
        ''' </summary>
        Private m_Stock_history_id As Integer
        Private m_Goods_id As Integer
        ''' <summary>
        ''' A DateTime has no null form, so an unset movement date reads back as DateTime.MinValue,
        ''' not as an empty value.
        ''' </summary>
        Private m_Inout_date As DateTime
        ''' <summary>
        ''' Typed with the InoutKbn enum from FENDAZA.Common.Enums. An unassigned field holds that
        ''' enum's zero value, whichever member that is.
        ''' </summary>
        Private m_Inout_kbn As InoutKbn
        ''' <summary>
        ''' Kept as Decimal, so fractional quantities survive without binary rounding. No sign or
        ''' range check is made anywhere in this class.
        ''' </summary>
        Private m_Order_count As Decimal
        ''' <summary>
        ''' Stays Nothing until it is assigned, so code that reads Reason must allow for a null
        ''' string.
        ''' </summary>
        Private m_Reason As String
        Private m_Account_line_id As Integer
        Private m_Base_id As Integer
        Private m_Create_date As DateTime
        Private m_Create_user_id As Integer
        Private m_Update_date As DateTime
        Private m_Update_user_id As Integer
        ''' <summary>
        ''' Typed with the DataState enum, like Tax and TekioReceLinkLevel. Symptoms stores the same
        ''' concept as a plain Integer.
        ''' </summary>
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
        Public Sub New(ByVal stock_history_id As Integer, ByVal goods_id As Integer, ByVal inout_date As Date, ByVal inout_kbn As InoutKbn, ByVal order_count As Decimal, ByVal reason As String, ByVal account_line_id As Integer, ByVal base_id As Integer, ByVal create_date As DateTime, ByVal create_user_id As Integer, ByVal update_date As DateTime, ByVal update_user_id As Integer, ByVal data_state As DataState)
        End Sub
#End Region

#Region " Public Properties "
        ''' <summary>
        ''' Read-only override of the base key accessor. The key can only change through the
        ''' Stock_history_id setter, since both share m_Stock_history_id.
        ''' </summary>
        Public Overloads Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return m_Stock_history_id
            End Get
        End Property

        ''' <summary>
        ''' DataObjectField(True, True, False) tells data-binding tools that this property is the
        ''' primary key, is an identity column and is not nullable.
        ''' </summary>
        <System.ComponentModel.DataObjectField(True, True, False)> _
        Public Property Stock_history_id() As Integer
            Get
                Return m_Stock_history_id
            End Get
            Set(ByVal Value As Integer)
                m_Stock_history_id = Value
            End Set
        End Property

        Public Property Goods_id() As Integer
            Get
                Return m_Goods_id
            End Get
            Set(ByVal Value As Integer)
                m_Goods_id = Value
            End Set
        End Property

        Public Property Inout_date() As DateTime
            Get
                Return m_Inout_date
            End Get
            Set(ByVal Value As DateTime)
                m_Inout_date = Value
            End Set
        End Property

        Public Property Inout_kbn() As InoutKbn
            Get
                Return m_Inout_kbn
            End Get
            Set(ByVal Value As InoutKbn)
                m_Inout_kbn = Value
            End Set
        End Property

        Public Property Order_count() As Decimal
            Get
                Return m_Order_count
            End Get
            Set(ByVal Value As Decimal)
                m_Order_count = Value
            End Set
        End Property

        Public Property Reason() As String
            Get
                Return m_Reason
            End Get
            Set(ByVal Value As String)
                m_Reason = Value
            End Set
        End Property

        Public Property Account_line_id() As Integer
            Get
                Return m_Account_line_id
            End Get
            Set(ByVal Value As Integer)
                m_Account_line_id = Value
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
