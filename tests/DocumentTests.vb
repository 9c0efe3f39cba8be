''' <summary>
''' Documents, letters, images, medical cards and reports: each Manager stores, reads, lists,
''' updates and deletes, and their own queries (a patient's live rows in their order, next seq).
''' </summary>
Public Class DocumentTests
    Inherits DbTest

    ''' <summary>
    ''' Runs the shared round trip once for each manager type listed. The test takes only the type,
    ''' so adding a manager needs just another InlineData line.
    ''' </summary>
    <Theory>
    <InlineData(GetType(DocumentManager))>
    <InlineData(GetType(Documentmst_v6Manager))>
    <InlineData(GetType(LetterManager))>
    <InlineData(GetType(Letter_categoryManager))>
    <InlineData(GetType(Letter_templateManager))>
    <InlineData(GetType(Patient_imageManager))>
    <InlineData(GetType(Image_compManager))>
    <InlineData(GetType(MedicalcardManager))>
    <InlineData(GetType(Medicalcard_imageManager))>
    <InlineData(GetType(Medicalcard_v_lineManager))>
    <InlineData(GetType(Medicalcard_v_line_sManager))>
    <InlineData(GetType(ReportManager))>
    <InlineData(GetType(Report_templateManager))>
    <InlineData(GetType(SchemamstManager))>
    Public Sub StoreReadListUpdateDelete(manager As Type)
        Records.RoundTrip(manager)
    End Sub

    <Theory>
    <InlineData(GetType(DocumentManager), "GetNewSEQ")>
    <InlineData(GetType(Letter_categoryManager), "GetNextSEQ")>
    <InlineData(GetType(Letter_templateManager), "GetNewSEQ")>
    <InlineData(GetType(Report_templateManager), "GetNewSEQ")>
    Public Sub NextSeqIsOneAboveTheHighestLiveSeq(manager As Type, name As String)
        ' The method named in the InlineData is looked up and invoked as Shared, with no target
        ' and no arguments. GetMethod by name alone fails if that name is overloaded. CInt turns
        ' the boxed result into the number AssertNextSeq compares.
        Records.AssertNextSeq(manager, Function() CInt(manager.GetMethod(name).Invoke(Nothing, Nothing)))
    End Sub

    ''' <summary>
    ''' A patient's fixed documents by import day (the time of day aside) then file name, either way.
    ''' </summary>
    <Fact>
    Public Sub DocumentsOfAPatientComeByImportDayThenFileName()
        ' d(0) and d(1) fall on the same day at different times, and d(3) is unfixed. The lists
        ' below therefore show how time of day, ties and state are handled.
        Dim d = Records.Rows(GetType(DocumentManager), "patient_id = 430001", "Patient_id Import_date File_name Data_state",
                     {430001, #2026-03-01 18:00#, "a.pdf", Enums.DataState.Fixed}, {430001, #2026-03-01 09:00#, "b.pdf", Enums.DataState.Fixed},
                     {430001, #2026-03-02#, "a.pdf", Enums.DataState.Fixed}, {430001, #2026-03-03#, "a.pdf", Enums.DataState.Unfixed})
        ' Fixed rows only, ascending. d(1) was imported at 09:00 and d(0) at 18:00 on 1 March, yet
        ' d(0) comes first because a.pdf sorts before b.pdf, so the hour plays no part. d(2) of 2
        ' March is last.
        Assert.Equal(Records.Ids({d(0), d(1), d(2)}), Records.Ids(DocumentManager.GetValidData(430001)))
        ' With "desc" the days reverse and d(2) leads, while the files of 1 March stay a.pdf then
        ' b.pdf.
        Assert.Equal(Records.Ids({d(2), d(0), d(1)}), Records.Ids(DocumentManager.GetValidData(430001, "desc")))
        ' The word "descending" does not reverse anything: the result equals the default order.
        Assert.Equal(Records.Ids({d(0), d(1), d(2)}), Records.Ids(DocumentManager.GetValidData(430001, "descending")))
        ' The first row read back must carry the same values that were stored for d(0).
        Records.AssertSameValues(d(0), DocumentManager.GetValidData(430001)(0))
    End Sub

    ''' <summary>
    ''' A patient's images: all of them by photo date and file name; the fixed ones by photo date
    ''' either way, then create date or file name. Schemas draw their ids from the images' sequence.
    ''' </summary>
    <Fact>
    Public Sub ImagesOfAPatientComeByPhotoDate()
        ' i(3) is deleted and shares its photo date with i(0) and i(1). The create dates run
        ' against the file-name order, so the two orderings below differ.
        Dim i = Records.Rows(GetType(Patient_imageManager), "patient_id = 430011", "Patient_id Photo_date File_name Create_date Data_state",
                     {430011, #2026-03-01#, "b.jpg", #2026-03-05#, Enums.DataState.Fixed}, {430011, #2026-03-01#, "c.jpg", #2026-03-04#, Enums.DataState.Fixed},
                     {430011, #2026-03-02#, "a.jpg", #2026-03-01#, Enums.DataState.Fixed}, {430011, #2026-03-01#, "a.jpg", #2026-03-01#, Enums.DataState.Deleted})
        ' GetByPatientId keeps the deleted i(3). It leads because a.jpg sorts before b.jpg and
        ' c.jpg on 1 March.
        Assert.Equal(Records.Ids({i(3), i(0), i(1), i(2)}), Records.Ids(Patient_imageManager.GetByPatientId(430011)))
        ' GetValidData drops i(3). On 1 March, b.jpg (i(0)) precedes c.jpg (i(1)), and 2 March
        ' comes last.
        Assert.Equal(Records.Ids({i(0), i(1), i(2)}), Records.Ids(Patient_imageManager.GetValidData(430011)))
        ' The direction text is accepted here with surrounding spaces and mixed case. " Desc "
        ' puts 2 March first and still leaves b.jpg before c.jpg.
        Assert.Equal(Records.Ids({i(2), i(0), i(1)}), Records.Ids(Patient_imageManager.GetValidData(430011, " Desc ")))
        ' Within one photo date, create date decides: i(1), made 4 March, precedes i(0), made 5
        ' March. i(2) stays last on its later photo date although its create date is the earliest.
        Assert.Equal(Records.Ids({i(1), i(0), i(2)}), Records.Ids(Patient_imageManager.GetValidDataCreateDate(430011)))
        Records.AssertSameValues(i(0), Patient_imageManager.GetValidData(430011)(0))

        ' Any other draw from the shared sequence between these two calls would break the expected
        ' difference of one.
        Dim schemaId As Integer = SchemamstManager.GetNewID()
        Assert.Equal(schemaId + 1, Patient_imageManager.GetNewID())
    End Sub

    <Fact>
    Public Sub FixedImageComparisonsAndSchemasComeByID()
        ' The unfixed c(1) must be missing, and c(0) must come before c(2), following the order of
        ' their ids.
        Dim c = Records.Rows(GetType(Image_compManager), "patient_id = 430021", "Patient_id Data_state", {430021, Enums.DataState.Fixed}, {430021, Enums.DataState.Unfixed}, {430021, Enums.DataState.Fixed})
        Assert.Equal(Records.Ids({c(0), c(2)}), Records.Ids(Image_compManager.GetValidData(430021)))

        Dim s = Records.Rows(GetType(SchemamstManager), "tag = '430022'", "Tag Data_state", {"430022", Enums.DataState.Fixed}, {"430022", Enums.DataState.Unfixed}, {"430022", Enums.DataState.Fixed})
        ' GetValidData takes no filter here, so this test's rows are picked out by tag in memory;
        ' rows with other tags may be present.
        Dim mine = SchemamstManager.GetValidData().Where(Function(m) m.Tag = "430022")
        Assert.Equal(Records.Ids({s(0), s(2)}), Records.Ids(mine))
        Records.AssertSameValues(s(0), mine.First())
    End Sub

    ''' <summary>
    ''' A patient's live letters by creation; fixed categories and the fixed templates of a
    ''' category by seq.
    ''' </summary>
    <Fact>
    Public Sub LettersCategoriesAndTemplatesInTheirOrder()
        Dim l = Records.Rows(GetType(LetterManager), "patient_id = 430031", "Patient_id Create_date Data_state",
                     {430031, #2026-03-02#, Enums.DataState.Fixed}, {430031, #2026-03-01#, Enums.DataState.Unfixed}, {430031, #2026-03-01#, Enums.DataState.Deleted})
        ' The unfixed l(1) stays and the deleted l(2) goes. l(1) of 1 March leads l(0) of 2 March.
        Assert.Equal(Records.Ids({l(1), l(0)}), Records.Ids(LetterManager.GetByPatient(430031)))
        Records.AssertSameValues(l(1), LetterManager.GetByPatient(430031)(0))

        Dim c = Records.Rows(GetType(Letter_categoryManager), "letter_category_name = '430032'", "Letter_category_name Seq Data_state",
                     {"430032", 2, Enums.DataState.Fixed}, {"430032", 1, Enums.DataState.Fixed}, {"430032", 0, Enums.DataState.Unfixed})
        ' Seq orders the fixed categories, c(1) with seq 1 before c(0) with seq 2. The unfixed
        ' c(2) is left out despite having the lowest seq.
        Assert.Equal(Records.Ids({c(1), c(0)}), Records.Ids(Letter_categoryManager.GetValidData().Where(Function(x) x.Letter_category_name = "430032")))

        Dim t = Records.Rows(GetType(Letter_templateManager), "letter_category_id IN (430033, 430034)", "Letter_category_id Seq Data_state",
                     {430033, 2, Enums.DataState.Fixed}, {430033, 1, Enums.DataState.Fixed}, {430033, 0, Enums.DataState.Unfixed}, {430034, 0, Enums.DataState.Fixed})
        ' Only category 430033 is asked for, so t(3) of 430034 and the unfixed t(2) are both
        ' absent.
        Dim templates = Letter_templateManager.GetByCategoryID(430033)
        Assert.Equal(Records.Ids({t(1), t(0)}), Records.Ids(templates))
        Records.AssertSameValues(t(1), templates(0))
    End Sub

    ''' <summary>
    ''' A patient's live medical card lines by seq, until all of them are marked deleted at once.
    ''' </summary>
    <Theory>
    <InlineData(GetType(Medicalcard_v_lineManager))>
    <InlineData(GetType(Medicalcard_v_line_sManager))>
    Public Sub MedicalCardLinesComeBySeqUntilMarkedDeleted(manager As Type)
        ' Patient 430042 has a fixed line of its own, so the mass delete can be shown to stay
        ' within one patient.
        Dim m = Records.Rows(manager, "patient_id IN (430041, 430042)", "Patient_id Seq Data_state",
                     {430041, 2, Enums.DataState.Fixed}, {430041, 1, Enums.DataState.Unfixed}, {430041, 0, Enums.DataState.Deleted}, {430042, 0, Enums.DataState.Fixed})
        ' Invokes the Shared GetByPatientId by reflection and casts to IEnumerable, so both
        ' manager types go through one lambda.
        Dim byPatient = Function(patient As Integer) DirectCast(manager.GetMethod("GetByPatientId").Invoke(Nothing, {patient}), IEnumerable)
        ' m(1), unfixed with seq 1, precedes m(0) with seq 2. The deleted m(2) is left out
        ' although its seq is lowest.
        Assert.Equal(Records.Ids({m(1), m(0)}), Records.Ids(byPatient(430041)))
        Records.AssertSameValues(m(1), byPatient(430041).Cast(Of Object).First())

        ' The parameter types pick one Delete overload. The values are the patient, the update
        ' date, the updating user and the new state, as the following assertions read them back.
        manager.GetMethod("Delete", {GetType(Integer), GetType(Date), GetType(Integer), GetType(Integer)}).Invoke(Nothing, {430041, #2026-03-05 10:00#, 430043, CInt(Enums.DataState.Deleted)})
        Assert.Empty(byPatient(430041))
        ' GetByWhere still finds the line with seq 2, so the delete changes rows rather than
        ' removing them, and stamps each with the given date and user.
        Dim line As Object = manager.GetMethod("GetByWhere").Invoke(Nothing, {"patient_id = 430041 AND seq = 2"})(0)
        ' CObj makes the expected array an Object array, so the Date and the Integer compare by
        ' value with the late-bound properties.
        Assert.Equal({CObj(#2026-03-05 10:00#), 430043}, {line.Update_date, line.Update_user_id})
        ' The other patient's line is untouched by the delete.
        Assert.Single(byPatient(430042))
    End Sub

    <Fact>
    Public Sub ReportsOfAPatientComeByCreatedDate()
        Dim r = Records.Rows(GetType(ReportManager), "patient_id = 430051", "Patient_id Created_date Data_state",
                     {430051, #2026-03-02#, Enums.DataState.Fixed}, {430051, #2026-03-01#, Enums.DataState.Unfixed}, {430051, #2026-03-01#, Enums.DataState.Deleted})
        ' The unfixed r(1) is kept and the deleted r(2) dropped. By created date, r(1) of 1 March
        ' leads r(0) of 2 March.
        Assert.Equal(Records.Ids({r(1), r(0)}), Records.Ids(ReportManager.GetByPatient(430051)))
        Records.AssertSameValues(r(1), ReportManager.GetByPatient(430051)(0))
    End Sub

End Class
