' Carries one record that pairs a drug code with a patient number and an input date, held in
' auto-implemented properties that do no checking. The class is Serializable and a ComponentModel
' data object. DataObjectField marks Take_drug_id as a non-nullable identity primary key, which
' PrimaryID returns through Common.Model.
Imports FENDAZA.Common
Namespace Models
''' <summary>
''' Model representing the Patient_take_drug table in the database
''' </summary>
<Serializable(), ComponentModel.DataObject()>
Public Class Patient_take_drug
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
            ByVal take_drug_id As Integer, _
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
    Public Property Take_drug_id As Integer
    Public Property Patient_id As Integer
    Public Property Drug_code As String
    Public Property Input_date As Date
    Public Property Base_id As Integer
    Public Property Create_date As Date
    Public Property Create_user_id As Integer
    Public Property Update_date As Date
    Public Property Update_user_id As Integer
    ''' <summary>
    ''' An unassigned Data_state holds whichever Enums.DataState member has the value 0.
    ''' </summary>
    Public Property Data_state As Enums.DataState

#End Region


    ''' <summary>
    ''' Overrides the Common.Model key with Take_drug_id, so it reads 0 until that property is set.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryID As Integer
        Get
            Return Take_drug_id
        End Get
    End Property

End Class
End Namespace
