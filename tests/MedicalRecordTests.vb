''' <summary>
''' Medical records and their templates: each Manager stores, reads, lists, updates and deletes,
''' and the area's own queries (by patient, by category, next seq, today's updates, views).
''' </summary>
Public Class MedicalRecordTests
    Inherits DbTest

    <Theory>
    <InlineData(GetType(MedicalrecordManager))>
    <InlineData(GetType(Medicalrecord72Manager))>
    <InlineData(GetType(Medicalrecord_historyManager))>
    <InlineData(GetType(Medicalrecord_pageManager))>
    <InlineData(GetType(Medicalrecord_remarkManager))>
    <InlineData(GetType(Medicalrecord_templateManager))>
    <InlineData(GetType(Medical_record_categoryManager))>
    <InlineData(GetType(Soap_expressionManager))>
    <InlineData(GetType(SymptomsManager))>
    <InlineData(GetType(Symptom_templateManager))>
    <InlineData(GetType(Diagnosis_templateManager))>
    Public Sub StoreReadListUpdateDelete(manager As Type)
        ManagerRoundTrip.Run(manager)
    End Sub

    <Theory>
    <InlineData(GetType(Medical_record_categoryManager))>
    <InlineData(GetType(Medicalrecord_templateManager))>
    <InlineData(GetType(Soap_expressionManager))>
    <InlineData(GetType(Symptom_templateManager))>
    <InlineData(GetType(Diagnosis_templateManager))>
    Public Sub NextSeqIsOneAboveTheHighestLiveSeq(manager As Type)
        ManagerRoundTrip.AssertNextSeq(manager, Function() CInt(manager.GetMethod("GetNewSEQ").Invoke(Nothing, Nothing)))
    End Sub

    Private Function Category(seed As Integer, Optional change As Action(Of Object) = Nothing) As Business.Medical_record_category
        Return ManagerRoundTrip.Store(GetType(Medical_record_categoryManager), seed, change)
    End Function

    Private Function Record(patient As Integer, categoryId As Integer, seq As Integer, Optional state As Enums.DataState = Enums.DataState.Fixed) As Business.Medicalrecord
        Return ManagerRoundTrip.Store(GetType(MedicalrecordManager), 1, Sub(b)
                                                                             b.Patient_id = patient
                                                                             b.Medicalrecord_category_id = categoryId
                                                                             b.Seq = seq
                                                                             b.Data_state = state
                                                                         End Sub)
    End Function

    <Fact>
    Public Sub RecordsOfAPatientComeByCategorySeqThenSeq()
        Dim late As Integer = Category(1, Sub(b) b.Seq = 20).Medical_record_category_id
        Dim early As Integer = Category(1, Sub(b) b.Seq = 10).Medical_record_category_id
        Dim r1 = Record(410001, late, 1)
        Dim r2 = Record(410001, early, 2)
        Dim r3 = Record(410001, early, 1)
        Dim r4 = Record(410001, 0, 0)
        Record(410001, early, 3, Enums.DataState.Deleted)
        Record(410002, early, 1)

        Dim list As List(Of Business.Medicalrecord) = MedicalrecordManager.GetByPatientID(410001)
        Assert.Equal({r3.Medicalrecord_id, r2.Medicalrecord_id, r1.Medicalrecord_id, r4.Medicalrecord_id}, list.Select(Function(r) r.Medicalrecord_id))
        ManagerRoundTrip.AssertSameValues(r3, list(0))
    End Sub

    <Fact>
    Public Sub RecordsOfACategoryMatchTheFirstDateAndNextSeqIsAboveThePatientsHighest()
        Assert.Equal(1, MedicalrecordManager.GetNewSEQByWhere("patient_id = 410011"))
        Dim first = Record(410011, 7, 1)
        Dim other = Record(410011, 7, 5)
        other.First_date = first.First_date.AddDays(1)
        MedicalrecordManager.Update(other)
        Record(410011, 8, 2)

        Dim list As List(Of Business.Medicalrecord) = MedicalrecordManager.GetByCategory(410011, 7, first.First_date)
        ManagerRoundTrip.AssertSameValues(first, list.Single())
        Assert.Equal(6, MedicalrecordManager.GetNewSEQByWhere("patient_id = 410011"))
    End Sub

    ''' <summary>
    ''' Today's updates are counted per kind of category (insurance or not), and Medicalrecord72
    ''' also names the category of such a record.
    ''' </summary>
    <Fact>
    Public Sub TodaysUpdatesAreCountedByInsuranceFlagOfTheCategory()
        Dim insurance As Integer = Category(1, Sub(b) b.Insurance_flag = True).Medical_record_category_id
        Dim own As Integer = Category(1, Sub(b) b.Insurance_flag = False).Medical_record_category_id
        For Each manager As Type In {GetType(MedicalrecordManager), GetType(Medicalrecord72Manager)}
            For Each c As Object() In {New Object() {insurance, Date.Now, Enums.DataState.Fixed}, New Object() {insurance, Date.Today.AddMinutes(-1), Enums.DataState.Fixed},
                                       New Object() {insurance, Date.Now, Enums.DataState.Deleted}, New Object() {own, Date.Now, Enums.DataState.Unfixed}}
                ManagerRoundTrip.Store(manager, 1, Sub(b)
                                                       b.Patient_id = 410021
                                                       b.Medicalrecord_category_id = c(0)
                                                       b.Update_date = c(1)
                                                       b.Data_state = c(2)
                                                   End Sub)
            Next
        Next
        Assert.Equal(1, MedicalrecordManager.CountByTodaysUpdate(410021, True))
        Assert.Equal(1, MedicalrecordManager.CountByTodaysUpdate(410021, False))
        Assert.Equal(1, Medicalrecord72Manager.CountByTodaysUpdate(410021, True))
        Assert.Equal(insurance, Medicalrecord72Manager.McIdByTodaysUpdate(410021, True))
        Assert.Equal(own, Medicalrecord72Manager.McIdByTodaysUpdate(410021, False))
        Assert.Equal(0, Medicalrecord72Manager.McIdByTodaysUpdate(410022, True))
    End Sub

    <Fact>
    Public Sub Medicalrecord72ShortReadsCarryTheirColumns()
        Dim biz As Business.Medicalrecord72 = ManagerRoundTrip.Store(GetType(Medicalrecord72Manager), 1, Nothing)
        Dim where As String = "medicalrecord72_id = " & biz.Medicalrecord72_id
        Dim v = Medicalrecord72Manager.GetByWhereV(where).Single()
        Assert.Equal({biz.Medicalrecord72_id, biz.Medicalrecord_category_id, biz.Doctor}, {v.Medicalrecord72_id, v.Medicalrecord_category_id, v.Doctor})
        Assert.Equal(biz.Examination_date, v.Examination_date)
        Dim v2 = Medicalrecord72Manager.GetByWhereV2(where).Single()
        Assert.Equal({biz.Medicalrecord_category_id, biz.Hide_flag}, {v2.Medicalrecord_category_id, v2.Hide_flag})
        Assert.Equal(1, Medicalrecord72Manager.CountByWhereV(where))
    End Sub

    ''' <summary>
    ''' The search views join the record to its patient and category name, and hide deleted records
    ''' from GetByPrimaryKey.
    ''' </summary>
    <Fact>
    Public Sub SearchViewsJoinPatientAndCategory()
        Dim patient As New Business.Patient With {.Patient_id = PatientManager.GetNewID(), .Last_name = "診療", .First_name = "録子"}
        PatientManager.Insert(patient)
        Dim cat = Category(1)
        Dim change As Action(Of Object) = Sub(b)
                                              b.Patient_id = patient.Patient_id
                                              b.Medicalrecord_category_id = cat.Medical_record_category_id
                                          End Sub
        Dim record As Business.Medicalrecord = ManagerRoundTrip.Store(GetType(MedicalrecordManager), 1, change)
        Dim record72 As Business.Medicalrecord72 = ManagerRoundTrip.Store(GetType(Medicalrecord72Manager), 1, change)
        Dim where As String = "patient_id = " & patient.Patient_id

        Dim view = Medicalrecord_search_viewManager.GetByPrimaryKey(record.Medicalrecord_id)
        ManagerRoundTrip.AssertSameValues(record, view)
        Assert.Equal({"診療 録子", cat.Medical_record_category_name}, {view.Patient_name, view.Medicalrecord_category_name})
        ManagerRoundTrip.AssertSameValues(record, Medicalrecord_search_viewManager.GetByWhere(where).Single())
        ManagerRoundTrip.AssertSameValues(record, Medicalrecord_search_viewManager.GetTableByWhere(where).Rows(0))
        Assert.Equal(1, Medicalrecord_search_viewManager.CountByWhere(where))

        Dim view72 = Medicalrecord72_search_viewManager.GetByPrimaryKey(record72.Medicalrecord72_id)
        ManagerRoundTrip.AssertSameValues(record72, view72)
        Assert.Equal({"診療 録子", cat.Medical_record_category_name}, {view72.Patient_name, view72.Medicalrecord_category_name})
        ManagerRoundTrip.AssertSameValues(record72, Medicalrecord72_search_viewManager.GetByWhere(where).Single())
        ManagerRoundTrip.AssertSameValues(record72, Medicalrecord72_search_viewManager.GetTableByWhere(where).Rows(0))
        Assert.Equal(1, Medicalrecord72_search_viewManager.CountByWhere(where))

        record.Data_state = Enums.DataState.Deleted
        MedicalrecordManager.Update(record)
        Assert.Null(Medicalrecord_search_viewManager.GetByPrimaryKey(record.Medicalrecord_id))
    End Sub

    <Fact>
    Public Sub HistoryComesOldestUpdateFirstAndByFileID()
        Dim change = Function(updated As Date) New Action(Of Object)(Sub(b)
                                                                         b.Patient_id = 410031
                                                                         b.Medicalrecord_category_id = 3
                                                                         b.Seq = 2
                                                                         b.Update_date = updated
                                                                     End Sub)
        Dim newer As Business.Medicalrecord_history = ManagerRoundTrip.Store(GetType(Medicalrecord_historyManager), 1, change(#2025-02-01#))
        Dim older As Business.Medicalrecord_history = ManagerRoundTrip.Store(GetType(Medicalrecord_historyManager), 2, change(#2025-01-01#))
        ManagerRoundTrip.Store(GetType(Medicalrecord_historyManager), 1, Sub(b) b.Patient_id = 410031)

        Dim list = Medicalrecord_historyManager.GetByCategoryAndSEQ(410031, 3, 2)
        Assert.Equal({older.Medicalrecord_history_id, newer.Medicalrecord_history_id}, list.Select(Function(h) h.Medicalrecord_history_id))
        older.File_id = 410032
        Medicalrecord_historyManager.Update(older)
        ManagerRoundTrip.AssertSameValues(older, Medicalrecord_historyManager.GetByFileID(410032))
        Assert.Equal(0, Medicalrecord_historyManager.GetByFileID(410033).Medicalrecord_history_id)
    End Sub

    <Fact>
    Public Sub LivePagesOfARecordComeInPageOrder()
        Dim page = Function(number As Integer, state As Enums.DataState) ManagerRoundTrip.Store(GetType(Medicalrecord_pageManager), 1, Sub(b)
                                                                                                                                      b.Medicalrecord_id = 410041
                                                                                                                                      b.Page = number
                                                                                                                                      b.Data_state = state
                                                                                                                                  End Sub)
        Dim second As Business.Medicalrecord_page = page(2, Enums.DataState.Fixed)
        Dim first As Business.Medicalrecord_page = page(1, Enums.DataState.Unfixed)
        page(3, Enums.DataState.Deleted)

        Dim list = Medicalrecord_pageManager.GetByValidData(410041)
        Assert.Equal({first.Medicalrecord_page_id, second.Medicalrecord_page_id}, list.Select(Function(p) p.Medicalrecord_page_id))
        ManagerRoundTrip.AssertSameValues(first, list(0))
    End Sub

    ''' <summary>
    ''' A record's remarks: only fixed ones, by soap code then seq; the short reads carry their columns.
    ''' </summary>
    <Fact>
    Public Sub FixedRemarksComeBySoapCodeThenSeq()
        Dim remark = Function(soap As Integer, seq As Integer, state As Enums.DataState) ManagerRoundTrip.Store(GetType(Medicalrecord_remarkManager), 1, Sub(b)
                                                                                                                                                  b.Medicalrecord_id = 410051
                                                                                                                                                  b.Soap_code = soap
                                                                                                                                                  b.Seq = seq
                                                                                                                                                  b.Data_state = state
                                                                                                                                              End Sub)
        Dim b2 As Business.Medicalrecord_remark = remark(2, 1, Enums.DataState.Fixed)
        Dim a2 As Business.Medicalrecord_remark = remark(1, 2, Enums.DataState.Fixed)
        Dim a1 As Business.Medicalrecord_remark = remark(1, 1, Enums.DataState.Fixed)
        remark(1, 0, Enums.DataState.Unfixed)

        Dim list = Medicalrecord_remarkManager.GetByMedicalRecordID(410051)
        Assert.Equal({a1.Medicalrecord_remark_id, a2.Medicalrecord_remark_id, b2.Medicalrecord_remark_id}, list.Select(Function(r) r.Medicalrecord_remark_id))
        ManagerRoundTrip.AssertSameValues(a1, list(0))

        Dim where As String = "medicalrecord_remark_id = " & a1.Medicalrecord_remark_id
        Dim v = Medicalrecord_remarkManager.GetByWhereV(where).Single()
        Assert.Equal({CObj(a1.Medicalrecord_id), a1.Plain_text}, {CObj(v.Medicalrecord_id), v.Plain_text})
        Dim v2 = Medicalrecord_remarkManager.GetByWhereV2(where).Single()
        Assert.Equal({CObj(a1.Medicalrecord_id), a1.Soap_code, a1.Rtf, a1.File_id, a1.Image_id, a1.Image_width, a1.Image_height, a1.Extra_path},
                     {CObj(v2.Medicalrecord_id), v2.Soap_code, v2.Rtf, v2.File_id, v2.Image_id, v2.Image_width, v2.Image_height, v2.Extra_path})
    End Sub

    ''' <summary>
    ''' Templates of a category come by parent, seq and id; the cache names them as they are written.
    ''' </summary>
    <Fact>
    Public Sub TemplatesOfACategoryAndTheirCachedNames()
        Dim template = Function(category As Enums.TemplateEnum, seq As Integer, state As Enums.DataState) ManagerRoundTrip.Store(GetType(Medicalrecord_templateManager), 1, Sub(b)
                                                                                                                                                                  b.Parent_template_id = 410061
                                                                                                                                                                  b.Category = category
                                                                                                                                                                  b.Seq = seq
                                                                                                                                                                  b.Data_state = state
                                                                                                                                                              End Sub)
        Dim second As Business.Medicalrecord_template = template(Enums.TemplateEnum.Agreement, 2, Enums.DataState.Fixed)
        Dim first As Business.Medicalrecord_template = template(Enums.TemplateEnum.Agreement, 1, Enums.DataState.Fixed)
        Dim other As Business.Medicalrecord_template = template(Enums.TemplateEnum.Other, 0, Enums.DataState.Fixed)
        template(Enums.TemplateEnum.Agreement, 0, Enums.DataState.Deleted)

        Dim mine = Medicalrecord_templateManager.GetByCategory(Enums.TemplateEnum.Agreement).Where(Function(t) t.Parent_template_id = 410061)
        Assert.Equal({first.Template_id, second.Template_id}, mine.Select(Function(t) t.Template_id))
        ManagerRoundTrip.AssertSameValues(first, mine.First())

        Assert.Equal(other.Template_name, Cache.GetMedicalrecord_templateName(other.Template_id))
        other.Template_name = "同意書 改"
        Medicalrecord_templateManager.Update(other)
        Assert.Equal("同意書 改", Cache.GetMedicalrecord_templateName(other.Template_id))
        Medicalrecord_templateManager.Delete(other.Template_id)
        Assert.Equal("", Cache.GetMedicalrecord_templateName(other.Template_id))
    End Sub

    ''' <summary>
    ''' Categories valid on a day (no expiry, or not yet expired), the same-name check that leaves
    ''' out the category itself, and the cache following inserts and updates.
    ''' </summary>
    <Fact>
    Public Sub CategoriesValidOnADaySameNameCheckAndCachedNames()
        Dim name As String = "カルテ区分 410071"
        Dim open = Category(1, Sub(b)
                                   b.Expire_date = Nothing
                                   b.Medical_record_category_name = name
                               End Sub)
        Dim until = Category(1, Sub(b) b.Expire_date = #2026-03-31#)
        Dim gone = Category(1, Sub(b) b.Expire_date = #2026-03-30#)
        Dim deleted = Category(1, Sub(b) b.Data_state = Enums.DataState.Deleted)

        Dim valid = Medical_record_categoryManager.GetValidAll(#2026-03-31#).Select(Function(c) c.Medical_record_category_id).ToList()
        Assert.Contains(open.Medical_record_category_id, valid)
        Assert.Contains(until.Medical_record_category_id, valid)
        Assert.DoesNotContain(gone.Medical_record_category_id, valid)
        Assert.DoesNotContain(deleted.Medical_record_category_id, valid)

        Assert.Empty(Medical_record_categoryManager.GetByName(open.Medical_record_category_id, name))
        Assert.Equal(open.Medical_record_category_id, Medical_record_categoryManager.GetByName(0, " " & name & " ").Single().Medical_record_category_id)

        Assert.Equal(name, Cache.GetMedical_record_categoryName(open.Medical_record_category_id))
        open.Medical_record_category_name = name & " 改"
        Medical_record_categoryManager.Update(open)
        Assert.Equal(name & " 改", Cache.GetMedical_record_categoryName(open.Medical_record_category_id))
    End Sub

    <Fact>
    Public Sub SoapExpressionsOfAKindComeInSeqOrder()
        Dim expression = Function(kind As Enums.SoapExpression, seq As Integer) ManagerRoundTrip.Store(GetType(Soap_expressionManager), 1, Sub(b)
                                                                                                                                       b.Soap_kbn = kind
                                                                                                                                       b.Seq = seq
                                                                                                                                       b.Expression = "410081"
                                                                                                                                   End Sub)
        Dim second As Business.Soap_expression = expression(Enums.SoapExpression.Impression, 2)
        Dim first As Business.Soap_expression = expression(Enums.SoapExpression.Impression, 1)
        expression(Enums.SoapExpression.Diagnostic, 0)

        Dim mine = Soap_expressionManager.GetBySoapExpression(Enums.SoapExpression.Impression).Where(Function(e) e.Expression = "410081")
        Assert.Equal({first.Expression_id, second.Expression_id}, mine.Select(Function(e) e.Expression_id))
    End Sub

    <Fact>
    Public Sub SymptomTemplateLinesComeInSeqOrder()
        Dim line = Function(seq As Integer, state As Enums.DataState) ManagerRoundTrip.Store(GetType(Symptom_templateManager), 1, Sub(b)
                                                                                                                               b.Symptom_template_name = "410091"
                                                                                                                               b.Seq = seq
                                                                                                                               b.Data_state = state
                                                                                                                           End Sub)
        Dim second As Business.Symptom_template = line(2, Enums.DataState.Fixed)
        Dim first As Business.Symptom_template = line(1, Enums.DataState.Unfixed)
        line(0, Enums.DataState.Deleted)

        Dim mine = Symptom_templateManager.GetAll_Line().Where(Function(t) t.Symptom_template_name = "410091")
        Assert.Equal({first.Symptom_template_id, second.Symptom_template_id}, mine.Select(Function(t) t.Symptom_template_id))
    End Sub

End Class

''' <summary>
''' One record through a Manager's own Insert, GetByPrimaryKey, GetByWhere, GetTableByWhere,
''' CountByWhere, Update and Delete, as a caller runs them. Every property of the model holds its
''' own value, and all of them are compared after each write, so a column stored or read under
''' another name shows.
''' </summary>
Friend Module ManagerRoundTrip

    Public Sub Run(manager As Type)
        Dim read As MethodInfo = manager.GetMethod("GetByPrimaryKey")
        Dim biz As Object = Store(manager, 1, Nothing)
        Dim key As Object() = Keys(read).Select(Function(p) p.GetValue(biz)).ToArray()
        Dim where As Object() = {Keys(read)(0).Name.ToLower() & " = " & Utility.ToSqlValue(key(0))}
        AssertSameValues(biz, read.Invoke(Nothing, key))
        AssertSameValues(biz, DirectCast(manager.GetMethod("GetByWhere").Invoke(Nothing, where), IEnumerable).Cast(Of Object).Single())
        AssertSameValues(biz, DirectCast(manager.GetMethod("GetTableByWhere").Invoke(Nothing, where), DataTable).Rows.Cast(Of Object).Single())
        Assert.Equal(1, CInt(manager.GetMethod("CountByWhere").Invoke(Nothing, where)))

        Fill(biz, 2, Keys(read))
        manager.GetMethod("Update").Invoke(Nothing, {biz})
        AssertSameValues(biz, read.Invoke(Nothing, key))

        manager.GetMethod("Delete", read.GetParameters().Select(Function(p) p.ParameterType).ToArray()).Invoke(Nothing, key)
        Assert.Null(read.Invoke(Nothing, key))
    End Sub

    ''' <summary>
    ''' Stores, through the Manager's Insert, a record filled from seed and then set by change. The
    ''' first key comes from the Manager's GetNewID; a table without one gets 499999, cleared first.
    ''' </summary>
    Public Function Store(manager As Type, seed As Integer, change As Action(Of Object)) As Object
        Dim read As MethodInfo = manager.GetMethod("GetByPrimaryKey")
        Dim biz As Object = Fill(Activator.CreateInstance(read.ReturnType), seed, Keys(read))
        Dim newId As MethodInfo = manager.GetMethod("GetNewID", Type.EmptyTypes)
        If newId Is Nothing Then
            Keys(read)(0).SetValue(biz, 499999)
            manager.GetMethod("DeleteByWhere").Invoke(Nothing, {Keys(read)(0).Name.ToLower() & " = 499999"})
        Else
            Keys(read)(0).SetValue(biz, newId.Invoke(Nothing, Nothing))
        End If
        If change IsNot Nothing Then change(biz)
        manager.GetMethod("Insert").Invoke(Nothing, {biz})
        Return biz
    End Function

    ''' <summary>
    ''' The next seq a Manager hands out is one above the highest seq of its live rows: a deleted
    ''' row with a higher seq does not count. (A live row is stored first: several of these
    ''' queries fail on a table without one.)
    ''' </summary>
    Public Sub AssertNextSeq(manager As Type, nextSeq As Func(Of Integer))
        Store(manager, 1, Sub(b) b.Data_state = Enums.DataState.Fixed)
        Dim seq As Integer = nextSeq() + 10
        Store(manager, 1, Sub(b)
                              b.Seq = seq
                              b.Data_state = Enums.DataState.Fixed
                          End Sub)
        Store(manager, 1, Sub(b)
                              b.Seq = seq + 10
                              b.Data_state = Enums.DataState.Deleted
                          End Sub)
        Assert.Equal(seq + 1, nextSeq())
    End Sub

    ''' <summary>
    ''' The properties named by the parameters of GetByPrimaryKey.
    ''' </summary>
    Private Function Keys(read As MethodInfo) As PropertyInfo()
        Return read.GetParameters().Select(Function(p) read.ReturnType.GetProperty(p.Name, BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase)).ToArray()
    End Function

    ''' <summary>
    ''' The properties the model class (the one just above Common.Model) declares with a getter and a setter.
    ''' </summary>
    Private Function ModelProperties(biz As Object) As PropertyInfo()
        Dim t As Type = biz.GetType()
        While t.BaseType IsNot GetType(Model)
            t = t.BaseType
        End While
        Return t.GetProperties(BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.DeclaredOnly).
            Where(Function(p) p.CanRead AndAlso p.CanWrite AndAlso p.GetIndexParameters().Length = 0).ToArray()
    End Function

    ''' <summary>
    ''' Gives each property but the keys a value of its own, made from seed and its place.
    ''' </summary>
    Public Function Fill(biz As Object, seed As Integer, keys As PropertyInfo()) As Object
        Dim i As Integer = 0
        For Each p As PropertyInfo In ModelProperties(biz)
            i += 1
            If keys.Any(Function(k) k.Name = p.Name) Then Continue For
            Dim t As Type = p.PropertyType
            Dim value As Object
            If t.IsEnum Then
                value = [Enum].GetValues(t)(seed Mod 2)
            ElseIf t Is GetType(String) Then
                value = p.Name & " " & seed
            ElseIf t Is GetType(Boolean) Then
                value = (i + seed) Mod 2 = 0
            ElseIf t Is GetType(Date) Then
                value = New Date(2000 + seed, 1 + i Mod 12, 1 + i Mod 28, 1 + i Mod 23, i Mod 60, 7, 40)
            Else
                value = Convert.ChangeType(400000 + seed * 1000 + i, t)
            End If
            p.SetValue(biz, value)
        Next
        Return biz
    End Function

    ''' <summary>
    ''' Every model property of expected against the property of that name in actual (a business
    ''' object, a typed row or a view's object); enums are compared by number.
    ''' </summary>
    Public Sub AssertSameValues(expected As Object, actual As Object)
        Assert.NotNull(actual)
        Dim differences As New List(Of String)
        For Each p As PropertyInfo In ModelProperties(expected)
            Dim other As PropertyInfo = actual.GetType().GetProperty(p.Name)
            If other Is Nothing Then Continue For
            Dim want As Object = p.GetValue(expected)
            Dim got As Object = other.GetValue(actual)
            If TypeOf want Is [Enum] Then want = Convert.ToInt32(want)
            If TypeOf got Is [Enum] Then got = Convert.ToInt32(got)
            If Not Object.Equals(want, got) Then differences.Add(String.Format("{0}: {1} <> {2}", p.Name, want, got))
        Next
        Assert.Empty(differences)
    End Sub

End Module
