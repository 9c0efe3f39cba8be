' Carries one record made up of a numeric ID, Hot13_code and Drug_code, a name, a packing form,
' count and unit, a record kind, a master update value, start and end dates, Base_id and audit
' fields. Each public property reads or writes one private field, with no checks, conversion or
' derivation. The ID can be read both through Rece_yj_kikaku_id and through the overridden
' PrimaryID.
Option Explicit On
Imports System.ComponentModel

Namespace Models
#Region "MasterRece_yj_kikakuModel"
    ''' <summary>
    ''' Serializable lets runtime serializers store the private fields, and DataObject exposes the
    ''' type to design-time data source tools. The common Model base class supplies the overridable
    ''' PrimaryID.
    ''' </summary>
    <Serializable(), DataObject()> Public Class Rece_yj_kikaku
        Inherits FENDAZA.Common.Model

        ''' <summary>
        ''' This constructor assigns nothing, so a new instance has Rece_yj_kikaku_id at 0, its
        ''' strings at Nothing, and both Start_date and End_date at Date.MinValue.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New(ByVal rece_yj_kikaku_id As Integer, ByVal hot13_code As String, ByVal drug_code As String, ByVal rece_name As String, ByVal packing_form As String, ByVal packing_num As String, ByVal packing_unit As String, ByVal record_kbn As String, ByVal master_update_date As String, ByVal start_date As Date, ByVal end_date As Date, ByVal base_id As Integer, ByVal create_date As Date, ByVal create_user_id As Integer, ByVal update_date As Date, ByVal update_user_id As Integer, ByVal data_state As FENDAZA.Common.Enums.DataState)
        End Sub
#Region "Private variables"
        ''' <summary>
        ''' Backing field read by both Rece_yj_kikaku_id and PrimaryID.
        ''' </summary>
        Private m_Rece_yj_kikaku_id As Integer
        Private m_Hot13_code As String
        Private m_Drug_code As String
        Private m_Rece_name As String
        Private m_Packing_form As String
        ''' <summary>
        ''' Packing_num is a String, so no arithmetic or numeric check is applied to it, and a value
        ''' such as "100" is kept as text.
        ''' </summary>
        Private m_Packing_num As String
        Private m_Packing_unit As String
        Private m_Record_kbn As String
        ''' <summary>
        ''' Master_update_date is a String while Start_date, End_date and the audit dates are Date,
        ''' so it is neither parsed nor checked here.
        ''' </summary>
        Private m_Master_update_date As String
        Private m_Start_date As Date
        Private m_End_date As Date
        Private m_Base_id As Integer
        Private m_Create_date As Date
        Private m_Create_user_id As Integer
        Private m_Update_date As Date
        Private m_Update_user_id As Integer
        Private m_Data_state As FENDAZA.Common.Enums.DataState

#End Region

#Region "Properties"
        ''' <summary>
        ''' Flags the ID for data-binding tools as primary key, identity and not nullable; the
        ''' setter still accepts any Integer, including 0.
        ''' </summary>
        <DataObjectField(True, True, False)> _
        Public Property Rece_yj_kikaku_id() As Integer
            Get
                Return m_Rece_yj_kikaku_id
            End Get
            Set(value As Integer)
                m_Rece_yj_kikaku_id = value
            End Set
        End Property
        ''' <summary>
        ''' Hot13_code and Drug_code are independent strings; setting one does not look up or change
        ''' the other.
        ''' </summary>
        Public Property Hot13_code() As String
            Get
                Return m_Hot13_code
            End Get
            Set(value As String)
                m_Hot13_code = value
            End Set
        End Property
        Public Property Drug_code() As String
            Get
                Return m_Drug_code
            End Get
            Set(value As String)
                m_Drug_code = value
            End Set
        End Property
        Public Property Rece_name() As String
            Get
                Return m_Rece_name
            End Get
            Set(value As String)
                m_Rece_name = value
            End Set
        End Property
        Public Property Packing_form() As String
            Get
                Return m_Packing_form
            End Get
            Set(value As String)
                m_Packing_form = value
            End Set
        End Property
        Public Property Packing_num() As String
            Get
                Return m_Packing_num
            End Get
            Set(value As String)
                m_Packing_num = value
            End Set
        End Property
        Public Property Packing_unit() As String
            Get
                Return m_Packing_unit
            End Get
            Set(value As String)
                m_Packing_unit = value
            End Set
        End Property
        ''' <summary>
        ''' Record_kbn is free text with no allowed-value list in this class.
        ''' </summary>
        Public Property Record_kbn() As String
            Get
                Return m_Record_kbn
            End Get
            Set(value As String)
                m_Record_kbn = value
            End Set
        End Property
        Public Property Master_update_date() As String
            Get
                Return m_Master_update_date
            End Get
            Set(value As String)
                m_Master_update_date = value
            End Set
        End Property
        ''' <summary>
        ''' Start_date and End_date are stored independently, so this class does not require
        ''' Start_date to fall on or before End_date.
        ''' </summary>
        Public Property Start_date() As Date
            Get
                Return m_Start_date
            End Get
            Set(value As Date)
                m_Start_date = value
            End Set
        End Property
        Public Property End_date() As Date
            Get
                Return m_End_date
            End Get
            Set(value As Date)
                m_End_date = value
            End Set
        End Property
        Public Property Base_id() As Integer
            Get
                Return m_Base_id
            End Get
            Set(value As Integer)
                m_Base_id = value
            End Set
        End Property
        ''' <summary>
        ''' Audit values are not stamped automatically, so Create_date stays at Date.MinValue until
        ''' a caller sets it.
        ''' </summary>
        Public Property Create_date() As Date
            Get
                Return m_Create_date
            End Get
            Set(value As Date)
                m_Create_date = value
            End Set
        End Property
        Public Property Create_user_id() As Integer
            Get
                Return m_Create_user_id
            End Get
            Set(value As Integer)
                m_Create_user_id = value
            End Set
        End Property
        Public Property Update_date() As Date
            Get
                Return m_Update_date
            End Get
            Set(value As Date)
                m_Update_date = value
            End Set
        End Property
        Public Property Update_user_id() As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(value As Integer)
                m_Update_user_id = value
            End Set
        End Property
        ''' <summary>
        ''' Data_state stays at its enum's zero value until assigned, and no other setter changes
        ''' it.
        ''' </summary>
        Public Property Data_state() As FENDAZA.Common.Enums.DataState
            Get
                Return m_Data_state
            End Get
            Set(value As FENDAZA.Common.Enums.DataState)
                m_Data_state = value
            End Set
        End Property
#End Region

#Region "Interface implementation"
        ''' <summary>
        ''' Read-only; returns the same field as Rece_yj_kikaku_id, so after Rece_yj_kikaku_id is
        ''' set to 5, PrimaryID returns 5.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return m_Rece_yj_kikaku_id
            End Get
        End Property
#End Region

    End Class
#End Region
End Namespace
