''' <summary>
''' Documents, letters, images, medical cards and reports: each Manager stores, reads, lists,
''' updates and deletes, and their own queries (a patient's live rows in their order, next seq).
''' </summary>
Public Class DocumentTests
    Inherits DbTest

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
        ManagerRoundTrip.Run(manager)
    End Sub

    <Theory>
    <InlineData(GetType(DocumentManager), "GetNewSEQ")>
    <InlineData(GetType(Letter_categoryManager), "GetNextSEQ")>
    <InlineData(GetType(Letter_templateManager), "GetNewSEQ")>
    <InlineData(GetType(Report_templateManager), "GetNewSEQ")>
    Public Sub NextSeqIsOneAboveTheHighestLiveSeq(manager As Type, name As String)
        ManagerRoundTrip.AssertNextSeq(manager, Function() CInt(manager.GetMethod(name).Invoke(Nothing, Nothing)))
    End Sub

    ''' <summary>
    ''' Stores rows of a Manager, one for each set of values given to change.
    ''' </summary>
    Private Function Rows(manager As Type, change As Action(Of Object, Object()), ParamArray values As Object()()) As Object()
        Return values.Select(Function(v) ManagerRoundTrip.Store(manager, 1, Sub(b) change(b, v))).ToArray()
    End Function

    Private Function Ids(list As IEnumerable, key As String) As Object()
        Return list.Cast(Of Object).Select(Function(b) b.GetType().GetProperty(key).GetValue(b)).ToArray()
    End Function

    ''' <summary>
    ''' A patient's fixed documents by import day (the time of day aside) then file name, either way.
    ''' </summary>
    <Fact>
    Public Sub DocumentsOfAPatientComeByImportDayThenFileName()
        Dim d = Rows(GetType(DocumentManager), Sub(b, v)
                                                   b.Patient_id = 430001
                                                   b.Import_date = v(0)
                                                   b.File_name = v(1)
                                                   b.Data_state = v(2)
                                               End Sub,
                     {#2026-03-01 18:00#, "a.pdf", Enums.DataState.Fixed}, {#2026-03-01 09:00#, "b.pdf", Enums.DataState.Fixed},
                     {#2026-03-02#, "a.pdf", Enums.DataState.Fixed}, {#2026-03-03#, "a.pdf", Enums.DataState.Unfixed})
        Assert.Equal(Ids(d.Take(3), "Document_id"), Ids(DocumentManager.GetValidData(430001), "Document_id"))
        Assert.Equal(Ids({d(2), d(0), d(1)}, "Document_id"), Ids(DocumentManager.GetValidData(430001, "desc"), "Document_id"))
        Assert.Equal(Ids(d.Take(3), "Document_id"), Ids(DocumentManager.GetValidData(430001, "descending"), "Document_id"))
        ManagerRoundTrip.AssertSameValues(d(0), DocumentManager.GetValidData(430001)(0))
    End Sub

    ''' <summary>
    ''' A patient's images: all of them by photo date and file name; the fixed ones by photo date
    ''' either way, then create date or file name. Schemas draw their ids from the images' sequence.
    ''' </summary>
    <Fact>
    Public Sub ImagesOfAPatientComeByPhotoDate()
        Dim i = Rows(GetType(Patient_imageManager), Sub(b, v)
                                                        b.Patient_id = 430011
                                                        b.Photo_date = v(0)
                                                        b.File_name = v(1)
                                                        b.Create_date = v(2)
                                                        b.Data_state = v(3)
                                                    End Sub,
                     {#2026-03-01#, "b.jpg", #2026-03-05#, Enums.DataState.Fixed}, {#2026-03-01#, "c.jpg", #2026-03-04#, Enums.DataState.Fixed},
                     {#2026-03-02#, "a.jpg", #2026-03-01#, Enums.DataState.Fixed}, {#2026-03-01#, "a.jpg", #2026-03-01#, Enums.DataState.Deleted})
        Assert.Equal(Ids({i(3), i(0), i(1), i(2)}, "Image_id"), Ids(Patient_imageManager.GetByPatientId(430011), "Image_id"))
        Assert.Equal(Ids({i(0), i(1), i(2)}, "Image_id"), Ids(Patient_imageManager.GetValidData(430011), "Image_id"))
        Assert.Equal(Ids({i(2), i(0), i(1)}, "Image_id"), Ids(Patient_imageManager.GetValidData(430011, " Desc "), "Image_id"))
        Assert.Equal(Ids({i(1), i(0), i(2)}, "Image_id"), Ids(Patient_imageManager.GetValidDataCreateDate(430011), "Image_id"))
        ManagerRoundTrip.AssertSameValues(i(0), Patient_imageManager.GetValidData(430011)(0))

        Dim schemaId As Integer = SchemamstManager.GetNewID()
        Assert.Equal(schemaId + 1, Patient_imageManager.GetNewID())
    End Sub

    <Fact>
    Public Sub FixedImageComparisonsAndSchemasComeByID()
        Dim c = Rows(GetType(Image_compManager), Sub(b, v)
                                                     b.Patient_id = 430021
                                                     b.Data_state = v(0)
                                                 End Sub, {Enums.DataState.Fixed}, {Enums.DataState.Unfixed}, {Enums.DataState.Fixed})
        Assert.Equal(Ids({c(0), c(2)}, "Image_comp_id"), Ids(Image_compManager.GetValidData(430021), "Image_comp_id"))

        Dim s = Rows(GetType(SchemamstManager), Sub(b, v)
                                                    b.Tag = "430022"
                                                    b.Data_state = v(0)
                                                End Sub, {Enums.DataState.Fixed}, {Enums.DataState.Unfixed}, {Enums.DataState.Fixed})
        Dim mine = SchemamstManager.GetValidData().Where(Function(m) m.Tag = "430022")
        Assert.Equal(Ids({s(0), s(2)}, "Schema_id"), Ids(mine, "Schema_id"))
        ManagerRoundTrip.AssertSameValues(s(0), mine.First())
    End Sub

    ''' <summary>
    ''' A patient's live letters by creation; fixed categories and the fixed templates of a
    ''' category by seq.
    ''' </summary>
    <Fact>
    Public Sub LettersCategoriesAndTemplatesInTheirOrder()
        Dim l = Rows(GetType(LetterManager), Sub(b, v)
                                                 b.Patient_id = 430031
                                                 b.Create_date = v(0)
                                                 b.Data_state = v(1)
                                             End Sub, {#2026-03-02#, Enums.DataState.Fixed}, {#2026-03-01#, Enums.DataState.Unfixed}, {#2026-03-01#, Enums.DataState.Deleted})
        Assert.Equal(Ids({l(1), l(0)}, "Letter_id"), Ids(LetterManager.GetByPatient(430031), "Letter_id"))
        ManagerRoundTrip.AssertSameValues(l(1), LetterManager.GetByPatient(430031)(0))

        Dim c = Rows(GetType(Letter_categoryManager), Sub(b, v)
                                                          b.Letter_category_name = "430032"
                                                          b.Seq = v(0)
                                                          b.Data_state = v(1)
                                                      End Sub, {2, Enums.DataState.Fixed}, {1, Enums.DataState.Fixed}, {0, Enums.DataState.Unfixed})
        Assert.Equal(Ids({c(1), c(0)}, "Letter_category_id"), Ids(Letter_categoryManager.GetValidData().Where(Function(x) x.Letter_category_name = "430032"), "Letter_category_id"))

        Dim t = Rows(GetType(Letter_templateManager), Sub(b, v)
                                                          b.Letter_category_id = v(0)
                                                          b.Seq = v(1)
                                                          b.Data_state = v(2)
                                                      End Sub, {430033, 2, Enums.DataState.Fixed}, {430033, 1, Enums.DataState.Fixed}, {430033, 0, Enums.DataState.Unfixed}, {430034, 0, Enums.DataState.Fixed})
        Dim templates = Letter_templateManager.GetByCategoryID(430033)
        Assert.Equal(Ids({t(1), t(0)}, "Letter_template_id"), Ids(templates, "Letter_template_id"))
        ManagerRoundTrip.AssertSameValues(t(1), templates(0))
    End Sub

    ''' <summary>
    ''' A patient's live medical card lines by seq, until all of them are marked deleted at once.
    ''' </summary>
    <Theory>
    <InlineData(GetType(Medicalcard_v_lineManager), "Medicalcard_v_line_id")>
    <InlineData(GetType(Medicalcard_v_line_sManager), "Medicalcard_v_line_s_id")>
    Public Sub MedicalCardLinesComeBySeqUntilMarkedDeleted(manager As Type, key As String)
        Dim m = Rows(manager, Sub(b, v)
                                  b.Patient_id = v(0)
                                  b.Seq = v(1)
                                  b.Data_state = v(2)
                              End Sub, {430041, 2, Enums.DataState.Fixed}, {430041, 1, Enums.DataState.Unfixed}, {430041, 0, Enums.DataState.Deleted}, {430042, 0, Enums.DataState.Fixed})
        Dim byPatient = Function(patient As Integer) DirectCast(manager.GetMethod("GetByPatientId").Invoke(Nothing, {patient}), IEnumerable)
        Assert.Equal(Ids({m(1), m(0)}, key), Ids(byPatient(430041), key))
        ManagerRoundTrip.AssertSameValues(m(1), byPatient(430041).Cast(Of Object).First())

        manager.GetMethod("Delete", {GetType(Integer), GetType(Date), GetType(Integer), GetType(Integer)}).Invoke(Nothing, {430041, #2026-03-05 10:00#, 430043, CInt(Enums.DataState.Deleted)})
        Assert.Empty(byPatient(430041))
        Dim line As Object = manager.GetMethod("GetByWhere").Invoke(Nothing, {key.ToLower() & " = " & Ids({m(0)}, key)(0)})(0)
        Assert.Equal({CObj(#2026-03-05 10:00#), 430043}, {line.Update_date, line.Update_user_id})
        Assert.Single(byPatient(430042))
    End Sub

    <Fact>
    Public Sub ReportsOfAPatientComeByCreatedDate()
        Dim r = Rows(GetType(ReportManager), Sub(b, v)
                                                 b.Patient_id = 430051
                                                 b.Created_date = v(0)
                                                 b.Data_state = v(1)
                                             End Sub, {#2026-03-02#, Enums.DataState.Fixed}, {#2026-03-01#, Enums.DataState.Unfixed}, {#2026-03-01#, Enums.DataState.Deleted})
        Assert.Equal(Ids({r(1), r(0)}, "Report_id"), Ids(ReportManager.GetByPatient(430051), "Report_id"))
        ManagerRoundTrip.AssertSameValues(r(1), ReportManager.GetByPatient(430051)(0))
    End Sub

End Class
