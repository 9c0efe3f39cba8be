' Serves as the header record that Division_work rows point to through Division_work_sum_id. It
' ties those rows to a patient, a medical record, an examination date, a category and a treating
' user. It also holds a Boolean for receipt creation and the id of a created division receipt sum,
' stored side by side without being kept consistent. All properties are direct field access, and
' PrimaryID returns the header id.
Imports FENDAZA.Common

Namespace Models
<Serializable(), ComponentModel.DataObject()> _
Public Class Division_work_sum
    Inherits Model

    ''' <summary>
    ''' Header key; Division_work rows carry this value in their own Division_work_sum_id.
    ''' </summary>
    Private m_Division_work_sum_id As Integer
    ''' <summary>
    ''' Binding metadata that marks the key as identity and non-nullable; it is not enforced at
    ''' runtime.
    ''' </summary>
    <ComponentModel.DataObjectField(True, True, False)> _
    Public Property Division_work_sum_id() As Integer
        Get
            Return m_Division_work_sum_id
        End Get
        Set(ByVal value As Integer)
            m_Division_work_sum_id = value
        End Set
    End Property

    ''' <summary>
    ''' Patient_id and Medicalrecord_id are independent integers; nothing here checks that the
    ''' record belongs to the patient.
    ''' </summary>
    Private m_Patient_id As Integer
    Public Property Patient_id() As Integer
        Get
            Return m_Patient_id
        End Get
        Set(ByVal value As Integer)
            m_Patient_id = value
        End Set
    End Property

    Private m_Medicalrecord_id As Integer
    Public Property Medicalrecord_id() As Integer
        Get
            Return m_Medicalrecord_id
        End Get
        Set(ByVal value As Integer)
            m_Medicalrecord_id = value
        End Set
    End Property

    ''' <summary>
    ''' Value type, so an unset examination date is DateTime.MinValue; the full date and time are
    ''' stored, with no truncation to the day.
    ''' </summary>
    Private m_Examination_date As DateTime
    Public Property Examination_date() As DateTime
        Get
            Return m_Examination_date
        End Get
        Set(ByVal value As DateTime)
            m_Examination_date = value
        End Set
    End Property

    ''' <summary>
    ''' Uses the same receipt enum as Division_set_line's category; Division_work has no category
    ''' field, so work rows carry the category only through this header.
    ''' </summary>
    Private m_Division_category As EnumsReceipt.divisionCategory
    Public Property Division_category() As EnumsReceipt.divisionCategory
        Get
            Return m_Division_category
        End Get
        Set(ByVal value As EnumsReceipt.divisionCategory)
            m_Division_category = value
        End Set
    End Property

    Private m_Treatment_user_id As Integer
    Public Property Treatment_user_id() As Integer
        Get
            Return m_Treatment_user_id
        End Get
        Set(ByVal value As Integer)
            m_Treatment_user_id = value
        End Set
    End Property

    ''' <summary>
    ''' Receipt_created_flag and Create_division_receipt_sum_id are set separately, so a True flag
    ''' with a 0 id, or the reverse, is accepted.
    ''' </summary>
    Private m_Receipt_created_flag As Boolean
    Public Property Receipt_created_flag() As Boolean
        Get
            Return m_Receipt_created_flag
        End Get
        Set(ByVal value As Boolean)
            m_Receipt_created_flag = value
        End Set
    End Property

    Private m_Create_division_receipt_sum_id As Integer
    Public Property Create_division_receipt_sum_id() As Integer
        Get
            Return m_Create_division_receipt_sum_id
        End Get
        Set(ByVal value As Integer)
            m_Create_division_receipt_sum_id = value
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

    Private m_Create_date As DateTime
    Public Property Create_date() As DateTime
        Get
            Return m_Create_date
        End Get
        Set(ByVal value As DateTime)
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

    Private m_Update_date As DateTime
    Public Property Update_date() As DateTime
        Get
            Return m_Update_date
        End Get
        Set(ByVal value As DateTime)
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
    ''' Integer state column, as in the other Division models, rather than Enums.DataState.
    ''' </summary>
    Private m_Data_state As Integer
    Public Property Data_state() As Integer
        Get
            Return m_Data_state
        End Get
        Set(ByVal value As Integer)
            m_Data_state = value
        End Set
    End Property


    ''' <summary>
    ''' Reports the header id to the Model base.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID() As Integer
        Get
            Return m_Division_work_sum_id
        End Get
    End Property

    ''' <summary>
    ''' Leaves all fields at type defaults, including False for Receipt_created_flag and 0 for every
    ''' id.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Sub New(ByVal division_work_sum_id As Integer, ByVal patient_id As Integer, ByVal medicalrecord_id As Integer, ByVal examination_date As DateTime, ByVal division_category As EnumsReceipt.divisionCategory, ByVal treatment_user_id As Integer, ByVal receipt_created_flag As Boolean, ByVal create_division_receipt_sum_id As Integer, ByVal base_id As Integer, ByVal create_date As DateTime, ByVal create_user_id As Integer, ByVal update_date As DateTime, ByVal update_user_id As Integer, ByVal data_state As Integer)


    End Sub
End Class
End Namespace
