' Carries one record's columns as auto-implemented properties that hold no logic of their own.
' Serializable lets the whole object be serialized, and DataObject offers the class to designer
' data-source binding. DataObjectField flags the key as an identity primary key that may not be
' null. The overridden PrimaryID passes that key to code that only knows Common.Model.
Imports FENDAZA.Common
Namespace Models
''' <summary>
''' Model representing the PatientAnamnesis table in the database
''' </summary>
<Serializable(), ComponentModel.DataObject()>
Public Class PatientAnamnesis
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
            ByVal anamnesis_id As Integer, _
            ByVal patient_id As Integer, _
            ByVal disease_code As String, _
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
    Public Property Anamnesis_id As Integer
    Public Property Patient_id As Integer
    Public Property Disease_code As String
    ''' <summary>
    ''' The three Date properties are independent: nothing here orders or compares them, and an
    ''' unassigned one holds 1/1/0001.
    ''' </summary>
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
            ' Mirrors Anamnesis_id, so it is 0 until that key is assigned.
            Return Anamnesis_id
        End Get
    End Property

End Class
End Namespace
