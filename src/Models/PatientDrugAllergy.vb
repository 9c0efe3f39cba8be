' Carries one record that pairs a drug code with a patient number, held in plain auto-implemented
' properties. The class is Serializable and a ComponentModel data object for designer binding.
' DataObjectField marks Drug_allergy_id as an identity primary key that may not be null, and
' PrimaryID exposes it through the Common.Model base.
Imports FENDAZA.Common
Namespace Models
''' <summary>
''' Model representing the PatientDrugAllergy table in the database
''' </summary>
<Serializable(), ComponentModel.DataObject()>
Public Class PatientDrugAllergy
    Inherits Common.Model
#Region "Constructor"
    ''' <summary>
    ''' Default constructor
    ''' </summary>
    Public Sub New()

    End Sub
    ''' <summary>
    ''' Constructor with parameters
    ''' </summary>
    Public Sub New( _
            ByVal drug_allergy_id As Integer, _
            ByVal patient_id As Integer, _
            ByVal drug_code As String, _
            ByVal input_date As Date, _
            ByVal base_id As Integer, _
            ByVal create_date As Date, _
            ByVal create_user_id As Integer, _
            ByVal update_date As Date, _
            ByVal update_user_id As Integer, _
            ByVal data_state As Enums.DataState)

    End Sub
#End Region

#Region "Methods"

#End Region

#Region "Properties"
    ''' <summary>
    ''' The primary key
    ''' </summary>
    ''' <remarks>Required for update and delete</remarks>
    <ComponentModel.DataObjectField(True, True, False)> _
    Public Property Drug_allergy_id As Integer
    Public Property Patient_id As Integer
    ''' <summary>
    ''' Drug_code is a free String: a new instance holds Nothing, and no format or length is checked
    ''' here.
    ''' </summary>
    Public Property Drug_code As String
    Public Property Input_date As Date
    Public Property Base_id As Integer
    Public Property Create_date As Date
    Public Property Create_user_id As Integer
    Public Property Update_date As Date
    Public Property Update_user_id As Integer
    Public Property Data_state As Enums.DataState
#End Region

    Public Overrides ReadOnly Property PrimaryID As Integer
        Get
            ' Read-only view of Drug_allergy_id; it reads 0 on an instance whose key was never
            ' set.
            Return Drug_allergy_id
        End Get
    End Property

End Class
End Namespace
