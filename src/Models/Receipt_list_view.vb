' Carries one row made up of identifiers, an examination date, the treatment user, a master code
' and kind, a Suryo quantity, patient and medical names and a Tensu value. Each public property
' reads or writes exactly one private field, with no checks or derivation. The key can be read
' through Division_receipt_sum_id and through the overridden PrimaryID, which use the same field.
Option Explicit On
Imports System.ComponentModel

Namespace Models
#Region "Receipt_list_viewModel"
    <Serializable(), DataObject()> Public Class Receipt_list_view
        Inherits FENDAZA.Common.Model

        ''' <summary>
        ''' This constructor assigns nothing, so a new instance starts with numbers at 0, strings at
        ''' Nothing, Examination_date at Date.MinValue and Data_state at its enum's zero value.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New(ByVal division_receipt_sum_id As Integer, ByVal patient_id As Integer, ByVal examination_date As Date, ByVal medical_seq As Integer, ByVal treatment_user_id As Integer, ByVal treatment_user_name As String, ByVal master_code As String, ByVal master_kind As String, ByVal suryo As Decimal, ByVal medical_no As String, ByVal first_name As String, ByVal last_name As String, ByVal patient_name As String, ByVal medical_name As String, ByVal tensu As Decimal, ByVal data_state As FENDAZA.Common.Enums.DataState)
        End Sub
#Region "Private variables"
        ''' <summary>
        ''' Shared by Division_receipt_sum_id and PrimaryID, so both always report the same value.
        ''' </summary>
        Private m_Division_receipt_sum_id As Integer
        Private m_Patient_id As Integer
        Private m_Examination_date As Date
        Private m_Medical_seq As Integer
        Private m_Treatment_user_id As Integer
        Private m_Treatment_user_name As String
        Private m_Master_code As String
        Private m_Master_kind As String
        ''' <summary>
        ''' Suryo and Tensu are Decimal, so fractional values such as 1.5 are kept exactly rather
        ''' than rounded to integers.
        ''' </summary>
        Private m_Suryo As Decimal
        Private m_Medical_no As String
        ''' <summary>
        ''' First_name, Last_name and Patient_name are separate fields. Nothing here joins the first
        ''' two into the third, so each of the three holds whatever the caller sets.
        ''' </summary>
        Private m_First_name As String
        Private m_Last_name As String
        Private m_Patient_name As String
        Private m_Medical_name As String
        Private m_Tensu As Decimal
        Private m_Data_state As FENDAZA.Common.Enums.DataState

#End Region

#Region "Properties"
        ''' <summary>
        ''' Marks the key for data-binding tools as primary key, identity and not nullable; the
        ''' setter itself still accepts any Integer.
        ''' </summary>
        <DataObjectField(True, True, False)> _
        Public Property Division_receipt_sum_id() As Integer
            Get
                Return m_Division_receipt_sum_id
            End Get
            Set(value As Integer)
                m_Division_receipt_sum_id = value
            End Set
        End Property
        Public Property Patient_id() As Integer
            Get
                Return m_Patient_id
            End Get
            Set(value As Integer)
                m_Patient_id = value
            End Set
        End Property
        Public Property Examination_date() As Date
            Get
                Return m_Examination_date
            End Get
            Set(value As Date)
                m_Examination_date = value
            End Set
        End Property
        Public Property Medical_seq() As Integer
            Get
                Return m_Medical_seq
            End Get
            Set(value As Integer)
                m_Medical_seq = value
            End Set
        End Property
        Public Property Treatment_user_id() As Integer
            Get
                Return m_Treatment_user_id
            End Get
            Set(value As Integer)
                m_Treatment_user_id = value
            End Set
        End Property
        ''' <summary>
        ''' Treatment_user_name is not looked up from Treatment_user_id here; the two are set
        ''' independently.
        ''' </summary>
        Public Property Treatment_user_name() As String
            Get
                Return m_Treatment_user_name
            End Get
            Set(value As String)
                m_Treatment_user_name = value
            End Set
        End Property
        ''' <summary>
        ''' Master_code and Master_kind are plain strings with no allowed-value list in this class,
        ''' so an empty or Nothing value is returned unchanged.
        ''' </summary>
        Public Property Master_code() As String
            Get
                Return m_Master_code
            End Get
            Set(value As String)
                m_Master_code = value
            End Set
        End Property
        Public Property Master_kind() As String
            Get
                Return m_Master_kind
            End Get
            Set(value As String)
                m_Master_kind = value
            End Set
        End Property
        Public Property Suryo() As Decimal
            Get
                Return m_Suryo
            End Get
            Set(value As Decimal)
                m_Suryo = value
            End Set
        End Property
        Public Property Medical_no() As String
            Get
                Return m_Medical_no
            End Get
            Set(value As String)
                m_Medical_no = value
            End Set
        End Property
        Public Property First_name() As String
            Get
                Return m_First_name
            End Get
            Set(value As String)
                m_First_name = value
            End Set
        End Property
        Public Property Last_name() As String
            Get
                Return m_Last_name
            End Get
            Set(value As String)
                m_Last_name = value
            End Set
        End Property
        Public Property Patient_name() As String
            Get
                Return m_Patient_name
            End Get
            Set(value As String)
                m_Patient_name = value
            End Set
        End Property
        Public Property Medical_name() As String
            Get
                Return m_Medical_name
            End Get
            Set(value As String)
                m_Medical_name = value
            End Set
        End Property
        ''' <summary>
        ''' Tensu is independent of Suryo, and no product or total is computed here. Setting Suryo
        ''' to 2 leaves Tensu unchanged.
        ''' </summary>
        Public Property Tensu() As Decimal
            Get
                Return m_Tensu
            End Get
            Set(value As Decimal)
                m_Tensu = value
            End Set
        End Property
        ''' <summary>
        ''' No other setter changes Data_state, so it reflects only what a caller last assigned.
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
        ''' Read-only; returns the same field as Division_receipt_sum_id, so setting that property
        ''' to 7 makes PrimaryID return 7.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID() As Integer
            Get
                Return m_Division_receipt_sum_id
            End Get
        End Property
#End Region

    End Class
#End Region

End Namespace
