''' <summary>
''' The library's caller: attaches the PostgreSQL data layer, registers two patients through
''' PatientManager, reads one back by key and lists them.
''' </summary>
Module Program

    Sub Main()
        PgDataLayer.AttachAll()

        Dim ids As New List(Of Integer)
        ' Each array holds last name, first name and birth date text, in that order, and is read
        ' back by index below.
        For Each name As String() In {New String() {"山田", "太郎", "1980/04/01"}, New String() {"佐藤", "花子", "1992/11/23"}}
            Dim patient As New Business.Patient
            patient.Patient_id = PatientManager.GetNewID()
            ' The id is padded to six digits, so 42 becomes 000042; ids above 999999 keep all
            ' their digits.
            patient.Medical_no = patient.Patient_id.ToString("000000")
            patient.Last_name = name(0)
            patient.First_name = name(1)
            ' CDate parses with the current culture, so this year/month/day text must be readable
            ' there.
            patient.Birth_date = CDate(name(2))
            PatientManager.Insert(patient)
            ids.Add(patient.Patient_id)
            Console.WriteLine("stored   patient {0}: {1} {2} {3}", patient.Patient_id, patient.Medical_no, patient.Last_name, patient.First_name)
        Next

        Dim back As Business.Patient = PatientManager.GetByPrimaryKey(ids(0))
        Console.WriteLine("read     patient {0}: {1} {2} {3}, born {4:yyyy/MM/dd}", back.Patient_id, back.Medical_no, back.Last_name, back.First_name, back.Birth_date)

        For Each patient As Business.Patient In PatientManager.GetAll()
            Console.WriteLine("listed   patient {0}: {1} {2} {3}", patient.Patient_id, patient.Medical_no, patient.Last_name, patient.First_name)
        Next
    End Sub

End Module
