' Supplies the column names of an eye clinic record table as shared read-only string properties,
' so callers refer to a column through a named member instead of typing the text. Each property
' returns a private shared string spelled exactly like the property, so
' Eyeclinic_record.Patient_id gives "Patient_id". The class holds no instance state and needs no
' call order. The strings are set by their field initializers before any property is first read,
' and nothing in the class reassigns them.
Namespace Columns
Public NotInheritable Class Eyeclinic_record
     '眼科診療記録ID
    Private Shared m_Eyeclinic_record_id As String = "Eyeclinic_record_id"
     '患者ID
    Private Shared m_Patient_id As String = "Patient_id"
     '診察記録区分ID
    Private Shared m_Medicalrecord_category_id As String = "Medicalrecord_category_id"
     '診察日
    Private Shared m_Examination_date As String = "Examination_date"
     '診察記録データ
    Private Shared m_Medicalrecord_data As String = "Medicalrecord_data"
     '診察記録ID
    Private Shared m_Medicalrecord_id As String = "Medicalrecord_id"
     '事業所ID
    Private Shared m_Base_id As String = "Base_id"
     '作成日付
    Private Shared m_Create_date As String = "Create_date"
     '作成者ID
    Private Shared m_Create_user_id As String = "Create_user_id"
     '更新日付
    Private Shared m_Update_date As String = "Update_date"
     '更新者ID
    Private Shared m_Update_user_id As String = "Update_user_id"
     'データ状態
    Private Shared m_Data_state As String = "Data_state"

    ''' <summary>
    ''' The constructor is private and the class is NotInheritable, so no one can create or derive
    ''' an instance. The shared properties are the only way to reach the names.
    ''' </summary>
    Private Sub New()
    End Sub
    Public Shared ReadOnly Property Eyeclinic_record_id() As String
        Get
            Return m_Eyeclinic_record_id
        End Get
    End Property
    Public Shared ReadOnly Property Patient_id() As String
        Get
            Return m_Patient_id
        End Get
    End Property
    Public Shared ReadOnly Property Medicalrecord_category_id() As String
        Get
            Return m_Medicalrecord_category_id
        End Get
    End Property
    Public Shared ReadOnly Property Examination_date() As String
        Get
            Return m_Examination_date
        End Get
    End Property
    ''' <summary>
    ''' Medicalrecord_data and Medicalrecord_id are different strings that share a prefix. Both are
    ''' plain String results, so passing one where the other is meant still compiles.
    ''' </summary>
    Public Shared ReadOnly Property Medicalrecord_data() As String
        Get
            Return m_Medicalrecord_data
        End Get
    End Property
    Public Shared ReadOnly Property Medicalrecord_id() As String
        Get
            Return m_Medicalrecord_id
        End Get
    End Property
    ''' <summary>
    ''' Base_id through Data_state return the same six strings that several other column classes
    ''' here return. Editing a spelling in this class does not change theirs.
    ''' </summary>
    Public Shared ReadOnly Property Base_id() As String
        Get
            Return m_Base_id
        End Get
    End Property
    Public Shared ReadOnly Property Create_date() As String
        Get
            Return m_Create_date
        End Get
    End Property
    Public Shared ReadOnly Property Create_user_id() As String
        Get
            Return m_Create_user_id
        End Get
    End Property
    Public Shared ReadOnly Property Update_date() As String
        Get
            Return m_Update_date
        End Get
    End Property
    Public Shared ReadOnly Property Update_user_id() As String
        Get
            Return m_Update_user_id
        End Get
    End Property
    Public Shared ReadOnly Property Data_state() As String
        Get
            Return m_Data_state
        End Get
    End Property


End Class
End Namespace
