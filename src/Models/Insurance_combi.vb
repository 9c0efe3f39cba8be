' Holds one patient's insurance combination: a patient id, an order number, one primary insurance
' id, four public-money id slots, a validity period, display and deletion strings, an insurance
' kind, and the shared audit and state values. The related insurance and public-money records are
' referenced only by integer ids, not by objects, so this class cannot check that they exist or
' belong to the same patient. Every property is a direct read/write of its field.
' Insurance_combi_id is marked as the identity primary key and is returned by PrimaryID for code
' working through Model.
Imports System.ComponentModel

Imports FENDAZA.Common
Imports FENDAZA.Common.Enums

Namespace Models
    ''' <summary>
    ''' Serializable requires every field, including the InsuranceKind enum, to be serializable.
    ''' DataObject lets design-time data-source tools list the class.
    ''' </summary>
    <Serializable(), DataObject()> _
Public Class Insurance_combi
        Inherits Model

#Region " Declares "
        ''' <summary>
        ''' The record's own key; 0 until assigned.
        ''' </summary>
        Private m_Insurance_combi_id As Integer
        ''' <summary>
        ''' Links the combination to a patient only by number, and nothing here checks that number.
        ''' </summary>
        Private m_Patient_id As Integer
        ''' <summary>
        ''' The ordering number within a patient's combinations. No rule here keeps it unique or
        ''' gap-free.
        ''' </summary>
        Private m_Insurance_combi_seq As Integer
        ''' <summary>
        ''' Holds the id of the primary insurance record by number only. The default is 0.
        ''' </summary>
        Private m_Primary_patient_insurance_id As Integer
        ''' <summary>
        ''' Four separate slots, each a plain integer defaulting to 0. For example, assigning only
        ''' id1 = 7 and id2 = 9 leaves id3 and id4 reading 0. Nothing compacts the slots or rejects
        ''' the same id in two of them.
        ''' </summary>
        Private m_Patient_public_money_id1 As Integer
        Private m_Patient_public_money_id2 As Integer
        Private m_Patient_public_money_id3 As Integer
        Private m_Patient_public_money_id4 As Integer
        ''' <summary>
        ''' Not nullable, so an unset start reads DateTime.MinValue.
        ''' </summary>
        Private m_Application_start_date As DateTime
        ''' <summary>
        ''' Nothing here requires the end to fall on or after the start. An unset end reads
        ''' DateTime.MinValue, which compares earlier than any real start date.
        ''' </summary>
        Private m_Application_end_date As DateTime
        ''' <summary>
        ''' Stored exactly as given; no text is built from the other fields.
        ''' </summary>
        Private m_Display As String
        ''' <summary>
        ''' Kept as a String rather than a Boolean, so callers compare its text. It reads Nothing
        ''' until set.
        ''' </summary>
        Private m_Delete_kbn As String
        ''' <summary>
        ''' The default is the InsuranceKind member whose underlying value is 0, whatever that
        ''' member is, not necessarily a meaningful kind.
        ''' </summary>
        Private m_Insurance_kind As EnumsReceipt.InsuranceKind
        Private m_Base_id As Integer
        Private m_Create_date As DateTime
        Private m_Create_user_id As Integer
        Private m_Update_date As DateTime
        Private m_Update_user_id As Integer
        Private m_Data_state As DataState
#End Region

#Region " Properties "
        ''' <summary>
        ''' The trailing underscore continues the attribute onto the property line. The arguments
        ''' mark the id as the non-null identity primary key.
        ''' </summary>
        <DataObjectField(True, True, False)> _
        Public Property Insurance_combi_id() As Integer
            Get
                Return m_Insurance_combi_id
            End Get
            Set(ByVal value As Integer)
                m_Insurance_combi_id = value
            End Set
        End Property

        Public Property Patient_id() As Integer
            Get
                Return m_Patient_id
            End Get
            Set(ByVal value As Integer)
                m_Patient_id = value
            End Set
        End Property

        Public Property Insurance_combi_seq() As Integer
            Get
                Return m_Insurance_combi_seq
            End Get
            Set(ByVal value As Integer)
                m_Insurance_combi_seq = value
            End Set
        End Property

        Public Property Primary_patient_insurance_id() As Integer
            Get
                Return m_Primary_patient_insurance_id
            End Get
            Set(ByVal value As Integer)
                m_Primary_patient_insurance_id = value
            End Set
        End Property

        ''' <summary>
        ''' Each of the four slot properties is independent; setting one never shifts or clears
        ''' another.
        ''' </summary>
        Public Property Patient_public_money_id1() As Integer
            Get
                Return m_Patient_public_money_id1
            End Get
            Set(ByVal value As Integer)
                m_Patient_public_money_id1 = value
            End Set
        End Property

        Public Property Patient_public_money_id2() As Integer
            Get
                Return m_Patient_public_money_id2
            End Get
            Set(ByVal value As Integer)
                m_Patient_public_money_id2 = value
            End Set
        End Property

        Public Property Patient_public_money_id3() As Integer
            Get
                Return m_Patient_public_money_id3
            End Get
            Set(ByVal value As Integer)
                m_Patient_public_money_id3 = value
            End Set
        End Property

        Public Property Patient_public_money_id4() As Integer
            Get
                Return m_Patient_public_money_id4
            End Get
            Set(ByVal value As Integer)
                m_Patient_public_money_id4 = value
            End Set
        End Property

        ''' <summary>
        ''' No date arithmetic or range check happens in the setter; the value is stored exactly as
        ''' given.
        ''' </summary>
        Public Property Application_start_date() As DateTime
            Get
                Return m_Application_start_date
            End Get
            Set(ByVal value As DateTime)
                m_Application_start_date = value
            End Set
        End Property

        Public Property Application_end_date() As DateTime
            Get
                Return m_Application_end_date
            End Get
            Set(ByVal value As DateTime)
                m_Application_end_date = value
            End Set
        End Property

        Public Property Display() As String
            Get
                Return m_Display
            End Get
            Set(ByVal value As String)
                m_Display = value
            End Set
        End Property

        ''' <summary>
        ''' Any text is accepted, including Nothing or an empty string.
        ''' </summary>
        Public Property Delete_kbn() As String
            Get
                Return m_Delete_kbn
            End Get
            Set(ByVal value As String)
                m_Delete_kbn = value
            End Set
        End Property

        ''' <summary>
        ''' Any value of the enum type can be stored, including numbers cast to it that name no
        ''' member.
        ''' </summary>
        Public Property Insurance_kind() As EnumsReceipt.InsuranceKind
            Get
                Return m_Insurance_kind
            End Get
            Set(ByVal value As EnumsReceipt.InsuranceKind)
                m_Insurance_kind = value
            End Set
        End Property

        Public Property Base_id() As Integer
            Get
                Return m_Base_id
            End Get
            Set(ByVal value As Integer)
                m_Base_id = value
            End Set
        End Property

        Public Property Create_date() As DateTime
            Get
                Return m_Create_date
            End Get
            Set(ByVal value As DateTime)
                m_Create_date = value
            End Set
        End Property

        Public Property Create_user_id() As Integer
            Get
                Return m_Create_user_id
            End Get
            Set(ByVal value As Integer)
                m_Create_user_id = value
            End Set
        End Property

        Public Property Update_date() As DateTime
            Get
                Return m_Update_date
            End Get
            Set(ByVal value As DateTime)
                m_Update_date = value
            End Set
        End Property

        Public Property Update_user_id() As Integer
            Get
                Return m_Update_user_id
            End Get
            Set(ByVal value As Integer)
                m_Update_user_id = value
            End Set
        End Property
        Public Property Data_state() As DataState
            Get
                Return m_Data_state
            End Get
            Set(ByVal value As DataState)
                m_Data_state = value
            End Set
        End Property

        ''' <summary>
        ''' Reads m_Insurance_combi_id directly, so it matches the id property at all times.
        ''' </summary>
        Public Overrides ReadOnly Property PrimaryID As Integer
            Get
                Return m_Insurance_combi_id
            End Get
        End Property

#End Region

#Region " Constructors "
        ''' <summary>
        ''' Leaves every id and slot at 0, strings at Nothing, both period dates at
        ''' DateTime.MinValue and Insurance_kind at its 0-valued member.
        ''' </summary>
        Public Sub New()

        End Sub

        ''' <summary>
        ''' 新しいインスタンスを生成します。
        ''' </summary>
        Public Sub New( _
            ByVal insurance_combi_id As Integer, _
            ByVal patient_id As Integer, _
            ByVal insurance_combi_seq As Integer, _
            ByVal primary_patient_insurance_id As Integer, _
            ByVal patient_public_money_id1 As Integer, _
            ByVal patient_public_money_id2 As Integer, _
            ByVal patient_public_money_id3 As Integer, _
            ByVal patient_public_money_id4 As Integer, _
            ByVal application_start_date As DateTime, _
            ByVal application_end_date As DateTime, _
            ByVal display As String, _
            ByVal delete_kbn As String, _
            ByVal insurance_kind As EnumsReceipt.InsuranceKind, _
            ByVal base_id As Integer, _
            ByVal create_date As DateTime, _
            ByVal create_user_id As Integer, _
            ByVal update_date As DateTime, _
            ByVal update_user_id As Integer, _
            ByVal data_state As DataState)
        End Sub
#End Region

    End Class
End Namespace
