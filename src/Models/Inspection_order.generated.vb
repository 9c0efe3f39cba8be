' Represents one inspection order record: patient, doctor, extract and order dates, order state,
' base and audit columns, each a plain get/set property over a private field. Inspection_order_id
' is flagged through DataObjectField as primary key, identity and non-nullable, and the PrimaryID
' override returns it so Common.Model sees it as the record identity. The setters perform no
' checks, so consistency between Extract_date, Order_date and Order_state is up to the code that
' fills the object.
Option Strict On
Option Explicit On

Imports FENDAZA.Common
Imports System.ComponentModel
Namespace Models
''' <summary>
''' Inspection_order の概要の説明です。
''' </summary>
<System.Serializable()>
<System.ComponentModel.DataObject()>
Public Class Inspection_order
    Inherits Common.Model
#Region "Fields"
    ''' <summary>
    ''' Key behind Inspection_order_id and PrimaryID; 0 until assigned.
    ''' </summary>
    Private m_Inspection_order_id As Integer
    Private m_Patient_id As Integer
    ''' <summary>
    ''' Date fields here hold Date.MinValue, not Nothing, while unassigned.
    ''' </summary>
    Private m_Extract_date As Date
    ''' <summary>
    ''' Doctor is an Integer key in this type, whereas Inspection_data_search_view carries a Doctor
    ''' string.
    ''' </summary>
    Private m_Doctor_id As Integer
    ''' <summary>
    ''' Starts at underlying value 0, which need not be a declared member of InspectionOrderState.
    ''' </summary>
    Private m_Order_state As Common.Enums.InspectionOrderState
    Private m_Order_date As Date
    Private m_Base_id As Integer
    ''' <summary>
    ''' Audit columns are plain fields; no setter stamps them automatically.
    ''' </summary>
    Private m_Create_date As Date
    Private m_Create_user_id As Integer
    Private m_Update_date As Date
    Private m_Update_user_id As Integer
    Private m_Data_state As Common.Enums.DataState
#End Region

#Region "Property"
    ''' <summary>
    ''' Marks this property as primary key, identity and non-nullable for data-binding tools reading
    ''' System.ComponentModel metadata; no other property in the class carries it.
    ''' </summary>
    <System.ComponentModel.DataObjectField(True, True, False)>
    Public Property Inspection_order_id() As Integer
        Get
            Return Me.m_Inspection_order_id
        End Get
        Set(ByVal value As Integer)
            Me.m_Inspection_order_id = value
        End Set
    End Property

    Public Property Patient_id() As Integer
        Get
            Return Me.m_Patient_id
        End Get
        Set(ByVal value As Integer)
            Me.m_Patient_id = value
        End Set
    End Property

    Public Property Extract_date() As Date
        Get
            Return Me.m_Extract_date
        End Get
        Set(ByVal value As Date)
            Me.m_Extract_date = value
        End Set
    End Property

    Public Property Doctor_id() As Integer
        Get
            Return Me.m_Doctor_id
        End Get
        Set(ByVal value As Integer)
            Me.m_Doctor_id = value
        End Set
    End Property

    Public Property Order_state() As Common.Enums.InspectionOrderState
        Get
            Return Me.m_Order_state
        End Get
        Set(ByVal value As Common.Enums.InspectionOrderState)
            ' Stores any state value without comparing it to the previous one, so any transition
            ' is accepted.
            Me.m_Order_state = value
        End Set
    End Property

    Public Property Order_date() As Date
        Get
            Return Me.m_Order_date
        End Get
        Set(ByVal value As Date)
            ' Order_date and Extract_date are set independently; no ordering between them is
            ' enforced.
            Me.m_Order_date = value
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

    Public Property Create_date() As Date
        Get
            Return Me.m_Create_date
        End Get
        Set(ByVal value As Date)
            Me.m_Create_date = value
        End Set
    End Property

    Public Property Create_user_id() As Integer
        Get
            Return Me.m_Create_user_id
        End Get
        Set(ByVal value As Integer)
            Me.m_Create_user_id = value
        End Set
    End Property

    Public Property Update_date() As Date
        Get
            Return Me.m_Update_date
        End Get
        Set(ByVal value As Date)
            Me.m_Update_date = value
        End Set
    End Property

    Public Property Update_user_id() As Integer
        Get
            Return Me.m_Update_user_id
        End Get
        Set(ByVal value As Integer)
            Me.m_Update_user_id = value
        End Set
    End Property

    Public Property Data_state() As Common.Enums.DataState
        Get
            Return Me.m_Data_state
        End Get
        Set(ByVal value As Common.Enums.DataState)
            Me.m_Data_state = value
        End Set
    End Property
#End Region

#Region "Public Method"

    ''' <summary>
    ''' Inspection_order クラスのインスタンスを初期化します。
    ''' </summary>
    Public Sub New()
        ' Runs only Common.Model's constructor; fields start at their type defaults.
        MyBase.New()

    End Sub

    ''' <summary>
    ''' Inspection_order クラスのインスタンスを初期化します。
    ''' </summary>
    Public Sub New(ByVal inspection_order_id As Integer, ByVal patient_id As Integer, ByVal extract_date As Date, ByVal doctor_id As Integer, ByVal order_state As Common.Enums.InspectionOrderState, ByVal order_date As Date, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As Common.Enums.DataState)

        ' Parameters mirror the fields in order and type.
        MyBase.New()

    End Sub

    Public Overrides ReadOnly Property PrimaryID As Integer
        Get
            ' Goes through the Inspection_order_id property rather than the field, unlike
            ' Inspection_data_search_view, so anything placed in that getter also affects
            ' PrimaryID.
            Return Me.Inspection_order_id
        End Get
    End Property
#End Region

End Class
End Namespace
