Namespace Business
	' IMPORTANT! This class is generated only once, and will not be regenerated automatically.  To
	' force regeneration of this file, delete it.
	' The following class inherits the base definition with all the basic code.
	' You can add your business logic into this class below.

	Public Class Response_analysis_view
		Inherits FENDAZA.Models.Response_analysis_view


		''' <summary>
		''' Only the parameterless constructor calls InitializeClass. Objects built from values or
		''' from a row never run it.
		''' </summary>
		Public Sub New()
            Call Me.InitializeClass()
        End Sub

        ''' <summary>
        ''' This class has no audit fields and no Data_state. Nothing here range-checks
        ''' response_kbn, so any integer cast to ResponseKbn is passed on.
        ''' </summary>
        Public Sub New(ByVal response_kbn As FENDAZA.Common.Enums.ResponseKbn, ByVal patient_id As Integer, ByVal response_date As Date, ByVal advertise_id As Integer, ByVal response_data_id As Integer, ByVal treatment_id As Integer, ByVal parent_treatment_id As Integer, ByVal zip_code_home As String, ByVal age As Integer, ByVal code As String, ByVal pref As String, ByVal city As String)
            Me.Response_kbn = response_kbn
            Me.Patient_id = patient_id
            Me.Response_date = response_date
            Me.Advertise_id = advertise_id
            Me.Response_data_id = response_data_id
            Me.Treatment_id = treatment_id
            Me.Parent_treatment_id = parent_treatment_id
            Me.Zip_code_home = zip_code_home
            Me.Age = age
            Me.Code = code
            Me.Pref = pref
            Me.City = city
        End Sub

        ''' <summary>
        ''' A row of Nothing fails on the first read with NullReferenceException.
        ''' </summary>
        Public Sub New(ByVal row As FENDAZA.Schema.Response_analysis_viewRow)
            Me.Response_kbn = row.Response_kbn
            Me.Patient_id = row.Patient_id
            Me.Response_date = row.Response_date
            Me.Advertise_id = row.Advertise_id
            Me.Response_data_id = row.Response_data_id
            Me.Treatment_id = row.Treatment_id
            Me.Parent_treatment_id = row.Parent_treatment_id
            Me.Zip_code_home = row.Zip_code_home
            Me.Age = row.Age
            Me.Code = row.Code
            Me.Pref = row.Pref
            Me.City = row.City
        End Sub

        Private Sub InitializeClass()

		End Sub

	End Class
End Namespace
