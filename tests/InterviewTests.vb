''' <summary>
''' Interview questionnaires: questions and their choices, a patient's sheet and answers, and the
''' web questionnaire with its masters and answers.
''' </summary>
Public Class InterviewTests
    Inherits DbTest

    <Fact>
    Public Sub QuestionsAreNumberedAndTheirChoicesComeInSeqOrder()
        ' GetNewNo is read before the insert and must rise by exactly one after it, so the next
        ' number is expected to be one past the highest stored question number.
        Dim no As Integer = Interview_questionManager.GetNewNo()
        Dim question As New Business.Interview_question With {.Interview_question_id = Interview_questionManager.GetNewID(), .Interview_question_text = "アレルギーはありますか", .Interview_question_no = no, .Selection_type = Enums.SelectionType.SingleSelection}
        Interview_questionManager.Insert(question)
        Assert.Equal(no + 1, Interview_questionManager.GetNewNo())

        ' The choices are inserted out of seq order, with "いいえ" at seq+1 before "はい" at seq, so
        ' the later read shows that GetByQuestionId sorts by Interview_choice_seq rather than by
        ' insertion order.
        Dim seq As Integer = Interview_choiceManager.GetNewSeq()
        Dim no2 As Business.Interview_choice = NewChoice(question.Interview_question_id, "いいえ", seq + 1)
        Dim yes As Business.Interview_choice = NewChoice(question.Interview_question_id, "はい", seq)
        Dim gone As Business.Interview_choice = NewChoice(question.Interview_question_id, "不明", seq + 2)
        ' Three inserts at seq, seq+1 and seq+2 move GetNewSeq to seq+3, which is one past the
        ' highest seq, the same way GetNewNo works for questions.
        Assert.Equal(seq + 3, Interview_choiceManager.GetNewSeq())
        ' The third choice is deleted logically, by an Update that sets Data_state to Deleted, so
        ' its row stays in the table but must drop out of GetByQuestionId.
        gone.Data_state = Enums.DataState.Deleted
        Interview_choiceManager.Update(gone)

        Dim choices As List(Of Business.Interview_choice) = Interview_choiceManager.GetByQuestionId(question.Interview_question_id)
        ' With seq 5, for example, yes is 5, no2 is 6 and gone is 7 but deleted, so the list must
        ' be exactly yes then no2.
        Assert.Equal({yes.Interview_choice_id, no2.Interview_choice_id}, choices.Select(Function(c) c.Interview_choice_id))
        ' With_memo reads back as the 1 that NewChoice sets on every choice.
        Assert.Equal(1, choices(0).With_memo)
        Assert.Equal(Enums.SelectionType.SingleSelection, Interview_questionManager.GetByPrimaryKey(question.Interview_question_id).Selection_type)
    End Sub

    <Fact>
    Public Sub SheetAndAnswersOfPatientAreReadBackAndCountedForLivePatients()
        Dim patientId As Integer = NewPatient("問診", "太郎", #7/7/1975#)
        ' Only the change from the starting total is asserted, because the table can already hold
        ' answers from other tests.
        Dim countBefore As Integer = Interview_answerManager.GetCount()
        Dim sheet As New Business.Interview_sheet With {.Interview_sheet_id = Interview_sheetManager.GetNewID(), .Patient_no = patientId, .Recording_date = #3/5/2026#, .Memo = "初診"}
        Interview_sheetManager.Insert(sheet)
        ' The question and choice ids are fixed numbers, and no question or choice rows with these
        ' ids are created here; the answer only stores them.
        Dim answer As New Business.Interview_answer With {.Interview_answer_id = Interview_answerManager.GetNewID(), .Interview_answer_value = 1, .Memo = "花粉", .Patient_no = patientId, .Interview_sheet_id = sheet.Interview_sheet_id, .Interview_question_id = 700401, .Interview_choice_id = 700402}
        Interview_answerManager.Insert(answer)

        ' GetBySql takes raw SQL text, and Single() also checks that this new patient has exactly
        ' one sheet.
        Dim sheets As List(Of Business.Interview_sheet) = Interview_sheetManager.GetBySql(String.Format("SELECT * FROM interview_sheet WHERE patient_no = {0}", patientId))
        Assert.Equal(#3/5/2026#, sheets.Single().Recording_date)
        Assert.Equal("初診", sheets.Single().Memo)
        ' The select list names only four columns, so GetBySql must fill an entity from a partial
        ' column set; only those columns are checked.
        Dim answers As List(Of Business.Interview_answer) = Interview_answerManager.GetBySql(String.Format("SELECT interview_answer_value, memo, interview_question_id, interview_choice_id FROM interview_answer WHERE interview_sheet_id = {0}", sheet.Interview_sheet_id))
        Assert.Equal({1, 700401, 700402}, {answers.Single().Interview_answer_value, answers.Single().Interview_question_id, answers.Single().Interview_choice_id})
        Assert.Equal("花粉", answers.Single().Memo)
        ' While the patient is live, the one insert raises the count by exactly one.
        Assert.Equal(countBefore + 1, Interview_answerManager.GetCount())

        Dim patient As Business.Patient = PatientManager.GetByPrimaryKey(patientId)
        ' The patient is deleted only logically and the answer row is left in place, yet GetCount
        ' falls back to countBefore, so GetCount counts only answers whose patient is not deleted.
        patient.Data_state = Enums.DataState.Deleted
        PatientManager.Update(patient)
        Assert.Equal(countBefore, Interview_answerManager.GetCount())
    End Sub

    <Fact>
    Public Sub SheetSearchViewShowsThePatient()
        Dim patientId As Integer = NewPatient("問診", "太郎", #7/7/1975#)
        Dim sheet As New Business.Interview_sheet With {.Interview_sheet_id = Interview_sheetManager.GetNewID(), .Patient_no = patientId, .Recording_date = #3/6/2026#}
        Interview_sheetManager.Insert(sheet)
        ' The search view is read by the sheet id as its primary key.
        Dim view As Business.Interview_sheet_search_view = Interview_sheet_search_viewManager.GetByPrimaryKey(sheet.Interview_sheet_id)
        ' The view is expected to give Medical_no as "T" followed by the patient id, and
        ' Patient_name as the two name parts joined by one space; patient 42, for example, gives
        ' "T42" and "問診 太郎".
        Assert.Equal({"T" & patientId, "問診 太郎"}, {view.Medical_no, view.Patient_name})
        Assert.Equal(patientId, view.Patient_id)
    End Sub

    <Fact>
    Public Sub WebQuestionnaireIsDefinedWithItsMasters()
        ' Rows with these fixed ids are removed first, so the inserts below do not fail on keys
        ' left in the database by an earlier run.
        Web_input_type_masterManager.DeleteByWhere("input_type_id = 700501")
        Web_question_type_masterManager.DeleteByWhere("question_type_id = 700502")
        Web_interview_question_headerManager.DeleteByWhere("question_header_id = 700503")
        Web_interview_question_lineManager.DeleteByWhere("question_line_id = 700504")
        Web_select_value_masterManager.DeleteByWhere("select_value_id = 700505")
        ' The rows are inserted parent first: the question type refers to input type code "RADIO",
        ' the line to header 700503 and question type 700502, and the select value to both the
        ' question type and the line.
        Dim inputType As New Business.Web_input_type_master With {.Input_type_id = 700501, .Input_type_code = "RADIO", .Input_type_name = "単一選択"}
        Web_input_type_masterManager.Insert(inputType)
        ' Patient_teble_update_item holds the patient column name "sex_kbn" as plain text, and
        ' only its read-back is checked.
        Dim questionType As New Business.Web_question_type_master With {.Question_type_id = 700502, .Question_name = "性別", .Input_type_code = "RADIO", .Value_master_kbn = "1", .Patient_teble_update_item = "sex_kbn"}
        Web_question_type_masterManager.Insert(questionType)
        Dim header As New Business.Web_interview_question_header With {.Question_header_id = 700503, .Version_id = 2, .Interview_name = "初診問診", .Remarks = "WEB"}
        Web_interview_question_headerManager.Insert(header)
        Dim line As New Business.Web_interview_question_line With {.Question_line_id = 700504, .Question_header_id = 700503, .Version_id = 2, .Question_type_id = 700502, .Question_name = "性別", .Seq = 1}
        Web_interview_question_lineManager.Insert(line)
        Dim value As New Business.Web_select_value_master With {.Select_value_id = 700505, .Question_type_id = 700502, .Question_line_id = 700504, .Select_value_name = "女性", .Seq = 2, .Patient_table_value = 2}
        Web_select_value_masterManager.Insert(value)

        ' Only the header is changed, and reading it again by primary key shows that Update wrote
        ' the new Remarks.
        header.Remarks = "WEB版"
        Web_interview_question_headerManager.Update(header)
        Assert.Equal("WEB版", Web_interview_question_headerManager.GetByPrimaryKey(700503).Remarks)
        Assert.Equal("RADIO", Web_input_type_masterManager.GetByPrimaryKey(700501).Input_type_code)
        Assert.Equal("sex_kbn", Web_question_type_masterManager.GetByPrimaryKey(700502).Patient_teble_update_item)
        ' GetByWhere takes a raw WHERE fragment, and Single() asserts that exactly one line
        ' belongs to header 700503.
        Dim lines As List(Of Business.Web_interview_question_line) = Web_interview_question_lineManager.GetByWhere("question_header_id = 700503")
        Assert.Equal({700502, 1}, {lines.Single().Question_type_id, lines.Single().Seq})
        Dim values As List(Of Business.Web_select_value_master) = Web_select_value_masterManager.GetByWhere("question_line_id = 700504")
        Assert.Equal({2, 2}, {values.Single().Seq, values.Single().Patient_table_value})

        ' After a delete by primary key, GetByPrimaryKey returns Nothing rather than throwing.
        Web_select_value_masterManager.Delete(700505)
        Assert.Null(Web_select_value_masterManager.GetByPrimaryKey(700505))
    End Sub

    <Fact>
    Public Sub WebAnswersOfPatientAreStoredUnderTheirHeader()
        ' The header and its lines are cleared by header id first, so the fixed ids 700601 to
        ' 700603 can be inserted again on every run.
        Web_interview_answer_headerManager.DeleteByWhere("answer_header_id = 700601")
        Web_interview_answer_lineManager.DeleteByWhere("answer_header_id = 700601")
        Dim patientId As Integer = NewPatient("問診", "太郎", #7/7/1975#)
        ' The answer header refers to question header 700503 and version 2, which are the ids the
        ' web questionnaire test uses.
        Dim header As New Business.Web_interview_answer_header With {.Answer_header_id = 700601, .Question_header_id = 700503, .Version_id = 2, .Patient_id = patientId}
        Web_interview_answer_headerManager.Insert(header)
        For Each content As String In {"女性", "なし"}
            ' Each line id comes from the content's index in the array: "女性" is index 0 and gets
            ' 700602, and "なし" is index 1 and gets 700603.
            Dim answerLine As New Business.Web_interview_answer_line With {.Answer_line_id = 700602 + Array.IndexOf({"女性", "なし"}, content), .Answer_header_id = 700601, .Question_type_id = 700502, .Answer_content = content}
            Web_interview_answer_lineManager.Insert(answerLine)
        Next

        Assert.Equal(700601, Web_interview_answer_headerManager.GetByWhere(String.Format("patient_id = {0}", patientId)).Single().Answer_header_id)
        ' ORDER BY is appended to the where text, so the lines come back in line-id order, which
        ' matches the order they were inserted.
        Assert.Equal({"女性", "なし"}, Web_interview_answer_lineManager.GetByWhere("answer_header_id = 700601 ORDER BY answer_line_id").Select(Function(a) a.Answer_content))
        Dim first As Business.Web_interview_answer_line = Web_interview_answer_lineManager.GetByPrimaryKey(700602)
        first.Answer_content = "男性"
        Web_interview_answer_lineManager.Update(first)
        Assert.Equal("男性", Web_interview_answer_lineManager.GetByPrimaryKey(700602).Answer_content)
        Web_interview_answer_lineManager.Delete(700603)
        Assert.Equal(1, Web_interview_answer_lineManager.CountByWhere("answer_header_id = 700601"))
    End Sub

    ''' <summary>
    ''' NewChoice takes a fresh id, inserts a choice under the given question with With_memo 1, and
    ''' returns the object so callers can compare its id or update it later.
    ''' </summary>
    Private Shared Function NewChoice(ByVal questionId As Integer, ByVal text As String, ByVal seq As Integer) As Business.Interview_choice
        Dim choice As New Business.Interview_choice With {.Interview_choice_id = Interview_choiceManager.GetNewID(), .Interview_choice_text = text, .Interview_choice_seq = seq, .With_memo = 1, .Interview_question_id = questionId}
        Interview_choiceManager.Insert(choice)
        Return choice
    End Function

End Class
