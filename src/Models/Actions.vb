' Holds one action record as a property bag: each public property maps one-to-one to a private
' backing field, and reads and writes pass values through untouched. Values enter through the
' property setters, and the key is kept in m_Actions_id, which both Actions_id and the overridden
' PrimaryID return. Estimation_control sits after PrimaryID and is the only property with no
' matching constructor parameter. The class inherits Common.Model and is marked Serializable and
' DataObject for serialization and data-bound use.
Imports FENDAZA.Common.Enums
Imports FENDAZA.Common

Namespace Models
    ''' <summary>
    ''' アクションのデータモデルとDBモデルを提供します
    ''' </summary>
    <Serializable()> _
    <System.ComponentModel.DataObject()> _
    Public Class Actions
        Inherits Common.Model

        ''' <summary>
        ''' Needed because Visual Basic drops the implicit parameterless constructor once the
        ''' parameterized one below is declared, and New Actions() depends on it.
        ''' </summary>
        Public Sub New()

        End Sub


        ''' <summary>
        ''' Parameters follow the property order from Actions_id through Data_state;
        ''' Estimation_control has no parameter here.
        ''' </summary>
        Public Sub New(ByVal actions_id As Integer, _
                       ByVal actions_name As String, _
                       ByVal priority_flag As Boolean, _
                       ByVal price As Decimal, _
                       ByVal time As String, _
                       ByVal course_treatment_flag As Boolean, _
                       ByVal seq As Integer, _
                       ByVal expire_date As Date, _
                       ByVal contract_state As ContractState, _
                       ByVal reserve_remark As String, _
                       ByVal reserve_remark_priority_flag As Boolean, _
                       ByVal video_chat_flag As Boolean, _
                       ByVal base_id As Integer, _
                       ByVal create_date As Date, _
                       ByVal create_user_id As Integer, _
                       ByVal update_date As Date, _
                       ByVal update_user_id As Integer, _
                       ByVal data_state As DataState)

        End Sub

        ''' <summary>
        ''' Key field; it starts at 0, which is also what PrimaryID returns until a value is
        ''' assigned.
        ''' </summary>
        Private m_Actions_id As Integer
        ''' <summary>
        ''' Marks the key as primary key, identity and not nullable in the component metadata;
        ''' nothing here assigns or checks the value.
        ''' </summary>
        <System.ComponentModel.DataObjectField(True, True, False)> _
        Public Property Actions_id() As Integer
            Get
                Return m_Actions_id
            End Get
            Set(ByVal value As Integer)
                m_Actions_id = value
            End Set
        End Property

        Private m_Actions_name As String
        Public Property Actions_name() As String
            Get
                Return m_Actions_name
            End Get
            Set(ByVal value As String)
                m_Actions_name = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean flags in this class start as False on a new instance and accept either value
        ''' without affecting any other property.
        ''' </summary>
        Private m_Priority_flag As Boolean
        Public Property Priority_flag() As Boolean
            Get
                Return m_Priority_flag
            End Get
            Set(ByVal value As Boolean)
                m_Priority_flag = value
            End Set
        End Property

        ''' <summary>
        ''' Decimal keeps the price exact, for example 1000.50 stays 1000.50; no sign or range check
        ''' is made.
        ''' </summary>
        Private m_Price As Decimal
        Public Property Price() As Decimal
            Get
                Return m_Price
            End Get
            Set(ByVal value As Decimal)
                m_Price = value
            End Set
        End Property

        ''' <summary>
        ''' Kept as free text; no parsing, format or range check happens here, so any string
        ''' including Nothing is stored as given.
        ''' </summary>
        Private m_Time As String
        Public Property Time() As String
            Get
                Return m_Time
            End Get
            Set(ByVal value As String)
                m_Time = value
            End Set
        End Property

        Private m_Course_treatment_flag As Boolean
        Public Property Course_treatment_flag() As Boolean
            Get
                Return m_Course_treatment_flag
            End Get
            Set(ByVal value As Boolean)
                m_Course_treatment_flag = value
            End Set
        End Property

        Private m_Seq As Integer
        Public Property Seq() As Integer
            Get
                Return m_Seq
            End Get
            Set(ByVal value As Integer)
                m_Seq = value
            End Set
        End Property

        Private m_Expire_date As Date
        Public Property Expire_date() As Date
            Get
                Return m_Expire_date
            End Get
            Set(ByVal value As Date)
                m_Expire_date = value
            End Set
        End Property

        ''' <summary>
        ''' Stores the enum value as given; a new instance starts at the enum's underlying zero
        ''' value, and undefined numeric values are not rejected.
        ''' </summary>
        Private m_Contract_state As ContractState
        Public Property Contract_state() As ContractState
            Get
                Return m_Contract_state
            End Get
            Set(ByVal value As ContractState)
                m_Contract_state = value
            End Set
        End Property

        ''' <summary>
        ''' Text field with no length limit in this class; a new instance holds Nothing here until
        ''' assigned.
        ''' </summary>
        Private m_Reserve_remark As String
        Public Property Reserve_remark() As String
            Get
                Return m_Reserve_remark
            End Get
            Set(ByVal value As String)
                m_Reserve_remark = value
            End Set
        End Property

        Private m_Reserve_remark_priority_flag As Boolean
        Public Property Reserve_remark_priority_flag() As Boolean
            Get
                Return m_Reserve_remark_priority_flag
            End Get
            Set(ByVal value As Boolean)
                m_Reserve_remark_priority_flag = value
            End Set
        End Property

        Private m_Video_chat_flag As Boolean
        Public Property Video_chat_flag() As Boolean
            Get
                Return m_Video_chat_flag
            End Get
            Set(ByVal value As Boolean)
                m_Video_chat_flag = value
            End Set
        End Property

        Private m_Base_id As Integer
        Public Property Base_id() As Integer
            Get
                Return m_Base_id
            End Get
            Set(ByVal value As Integer)
                m_Base_id = value
            End Set
        End Property

        Private m_Create_date As Date
        Public Property Create_date() As Date
            Get
                Return m_Create_date
            End Get
            Set(ByVal value As Date)
                m_Create_date = value
            End Set
        End Property

        Private m_Create_user_id As Integer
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

        ''' <summary>
        ''' Changing Data_state updates nothing else, and no setter sets it on its own, so it only
        ''' reflects what callers assign.
        ''' </summary>
        Private m_Data_state As DataState
        Public Property Data_state() As DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal value As DataState)
                m_Data_state = value
            End Set
        End Property


        ''' <summary>
        ''' Overrides the Common.Model member so code holding a Model can read the key generically;
        ''' it reads m_Actions_id directly, e.g. after Actions_id = 7 it returns 7.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return m_Actions_id
            End Get
        End Property


        ''' <summary>
        ''' Starts at 0 on a new instance and, unlike the other properties, can only be filled
        ''' through its setter because no constructor parameter exists for it.
        ''' </summary>
        Private m_Estimation_control As Integer
        Public Property Estimation_control() As Integer
            Get
                Return m_Estimation_control
            End Get
            Set(ByVal value As Integer)
                m_Estimation_control = value
            End Set
        End Property
    End Class
End Namespace
