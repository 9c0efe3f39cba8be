<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Base of the tests that reach PostgreSQL: the example's data layer is attached once per run.
''' </summary>
Public MustInherit Class DbTest

    Shared Sub New()
        PgDataLayer.AttachAll()
    End Sub

    ''' <summary>
    ''' Registers a patient through PatientManager, as the program does, with the chart number "T"
    ''' and its id, and returns the id.
    ''' </summary>
    Protected Shared Function NewPatient(ByVal lastName As String, ByVal firstName As String, Optional ByVal birthDate As Date = Nothing) As Integer
        Dim patient As New Business.Patient
        patient.Patient_id = PatientManager.GetNewID()
        patient.Medical_no = "T" & patient.Patient_id
        patient.Last_name = lastName
        patient.First_name = firstName
        patient.Birth_date = birthDate
        PatientManager.Insert(patient)
        Return patient.Patient_id
    End Function

End Class
