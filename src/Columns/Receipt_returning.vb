' Names a set of fields as shared, read-only strings identical to their property names, in a class
' that is never instantiated. Apart from its key, it shares Patient_id, Record_kbn, Start_date,
' End_date and the six trailing names with other classes here, so those keys carry equal text
' wherever they are read.
Option Strict On

Namespace Columns
Public NotInheritable Class Receipt_returning
    Private Shared m_Receipt_returning_id As String = "Receipt_returning_id"
    ''' <summary>
    ''' Returning_date is its own name, distinct from Create_date and Update_date further down.
    ''' </summary>
    Private Shared m_Returning_date As String = "Returning_date"
    ''' <summary>
    ''' The Traceability_no names use a two-digit suffix: building "Traceability_no" &amp;
    ''' n.ToString("00") for n = 2 gives "Traceability_no02", which matches, while "Traceability_no"
    ''' &amp; 2 gives "Traceability_no2" and does not.
    ''' </summary>
    Private Shared m_Traceability_no01 As String = "Traceability_no01"
    Private Shared m_Traceability_no02 As String = "Traceability_no02"
    Private Shared m_Traceability_no03 As String = "Traceability_no03"
    Private Shared m_Record_kbn As String = "Record_kbn"
    Private Shared m_Patient_id As String = "Patient_id"
    ''' <summary>
    ''' Examination_wareki and In_record appear in no other class in this namespace; both keep the
    ''' spelling shown.
    ''' </summary>
    Private Shared m_Examination_wareki As String = "Examination_wareki"
    Private Shared m_In_record As String = "In_record"
    ''' <summary>
    ''' Start_date and End_date return the same text as in Rece_yj_convert and Rece_yj_kikaku.
    ''' </summary>
    Private Shared m_Start_date As String = "Start_date"
    Private Shared m_End_date As String = "End_date"
    Private Shared m_Base_id As String = "Base_id"
    Private Shared m_Create_date As String = "Create_date"
    Private Shared m_Create_user_id As String = "Create_user_id"
    Private Shared m_Update_date As String = "Update_date"
    Private Shared m_Update_user_id As String = "Update_user_id"
    Private Shared m_Data_state As String = "Data_state"

    ''' <summary>
    ''' Private so the type cannot be instantiated; NotInheritable stops a subclass from adding a
    ''' public constructor.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Returns the key name "Receipt_returning_id"; as with every property here, the value is fixed
    ''' at initialization and there is no setter.
    ''' </summary>
    Public Shared ReadOnly Property Receipt_returning_id() As String
        Get
            Return m_Receipt_returning_id
        End Get
    End Property

    Public Shared ReadOnly Property Returning_date() As String
        Get
            Return m_Returning_date
        End Get
    End Property

    Public Shared ReadOnly Property Traceability_no01() As String
        Get
            Return m_Traceability_no01
        End Get
    End Property

    Public Shared ReadOnly Property Traceability_no02() As String
        Get
            Return m_Traceability_no02
        End Get
    End Property

    Public Shared ReadOnly Property Traceability_no03() As String
        Get
            Return m_Traceability_no03
        End Get
    End Property

    Public Shared ReadOnly Property Record_kbn() As String
        Get
            Return m_Record_kbn
        End Get
    End Property

    Public Shared ReadOnly Property Patient_id() As String
        Get
            Return m_Patient_id
        End Get
    End Property

    Public Shared ReadOnly Property Examination_wareki() As String
        Get
            Return m_Examination_wareki
        End Get
    End Property

    Public Shared ReadOnly Property In_record() As String
        Get
            Return m_In_record
        End Get
    End Property

    Public Shared ReadOnly Property Start_date() As String
        Get
            Return m_Start_date
        End Get
    End Property

    Public Shared ReadOnly Property End_date() As String
        Get
            Return m_End_date
        End Get
    End Property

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
