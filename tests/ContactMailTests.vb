''' <summary>
''' Contacts with patients, mail and DM campaigns and their reactions, mail settings and logs,
''' the patient connect app (points, messages, pushes) and to-dos.
''' </summary>
Public Class ContactMailTests
    Inherits DbTest

    ''' <summary>
    ''' GetByPatient must return contacts sorted by date and then by time, and it must leave out
    ''' logically deleted rows. Two contacts share 3/5: the one at 09:30 has to come before the one
    ''' at 15:00. The 3/1 contact is marked deleted before the read.
    ''' </summary>
    <Fact>
    Public Sub ContactsOfPatientComeInDateAndTimeOrderWithoutDeleted()
        Dim patientId As Integer = NewPatient("連絡", "花子", #4/1/1980#)
        Dim late As Business.Contact = NewContact(patientId, #3/5/2026#, "15:00", 0)
        Dim early As Business.Contact = NewContact(patientId, #3/5/2026#, "09:30", 0)
        Dim gone As Business.Contact = NewContact(patientId, #3/1/2026#, "10:00", 0)
        ' The content holds a vbCrLf line break. The later assertion shows that multi-line text is
        ' stored and read back unchanged.
        early.Content = "予約の変更" & vbCrLf & "午後へ"
        ContactManager.Update(early)
        gone.Data_state = Enums.DataState.Deleted
        ' Setting Data_state to Deleted and calling Update is a logical delete. The row stays in
        ' the table, but the readers below must no longer return it.
        ContactManager.Update(gone)

        Dim list As List(Of Business.Contact) = ContactManager.GetByPatient(patientId)
        ' The expected order is early and then late, and gone is absent. This holds even though
        ' early was inserted after late, so the order comes from the time value, not from
        ' insertion.
        Assert.Equal({early.Contact_id, late.Contact_id}, list.Select(Function(c) c.Contact_id))
        Assert.Equal("予約の変更" & vbCrLf & "午後へ", list(0).Content)
        Assert.Equal(Enums.ContactMedia.Phone, list(0).Contact_media_kbn)
        ' GetByPrimaryKey also hides a logically deleted row: it returns Nothing rather than the
        ' row with its Deleted state.
        Assert.Null(ContactManager.GetByPrimaryKey(gone.Contact_id))

        ' Delete removes the row itself, unlike the Data_state update above. Only early is left,
        ' so the patient's count drops from 2 to 1.
        ContactManager.Delete(late.Contact_id)
        Assert.Equal(1, ContactManager.GetByPatient(patientId).Count)
    End Sub

    ''' <summary>
    ''' Template reads are filtered by category and sorted by Seq. GetNewSEQ must give one more than
    ''' the highest Seq stored, whatever the category.
    ''' </summary>
    <Fact>
    Public Sub ContactTemplatesOfCategoryComeInSeqOrderAndTheNextSeqFollowsTheLast()
        ' Every existing template is removed first. Without this, rows from other runs would
        ' change both the list and the next SEQ value.
        ClearContactTemplates()
        ' The Seq 2 template is inserted before the Seq 1 template. If the list came out in
        ' insertion order, the assertion below would fail.
        Dim second As Business.Contact_template = NewTemplate("折り返し", Enums.ContactCategory.Inquiry, 2)
        Dim first As Business.Contact_template = NewTemplate("初診予約", Enums.ContactCategory.Inquiry, 1)
        ' This template is in another category, so it is not in the Inquiry list. Its Seq of 3
        ' still counts for GetNewSEQ: the highest Seq is 3, so the next is 4.
        NewTemplate("経過観察", Enums.ContactCategory.progress, 3)
        Dim list As List(Of Business.Contact_template) = Contact_templateManager.GetByContactCategoryKbn(Enums.ContactCategory.Inquiry)
        Assert.Equal({first.Contact_template_id, second.Contact_template_id}, list.Select(Function(t) t.Contact_template_id))
        Assert.Equal(4, Contact_templateManager.GetNewSEQ())
    End Sub

    ''' <summary>
    ''' The search view joins a contact with its patient and treatment. The hierarchy variant also
    ''' splits the treatment's ancestors into three name columns and adds the patient's age.
    ''' </summary>
    <Fact>
    Public Sub ContactSearchViewShowsPatientTreatmentAndTreatmentHierarchy()
        Dim patientId As Integer = NewPatient("連絡", "花子", #4/1/1980#)
        ' A parent id of 0 makes this the top treatment. The child created next hangs under it, so
        ' the contact's treatment is two levels deep.
        Dim parentId As Integer = NewTreatment(0, "脱毛")
        Dim childId As Integer = NewTreatment(parentId, "全身")
        Dim contact As Business.Contact = NewContact(patientId, #3/5/2026#, "11:00", childId)

        Dim view As Business.Contact_search_view = Contact_search_viewManager.GetByPrimaryKey(contact.Contact_id)
        ' The view's patient name is the two name parts passed to NewPatient, joined by one space.
        Assert.Equal("連絡 花子", view.Patient_name)
        Assert.Equal("全身", view.Treatment_name)
        Assert.Equal(Enums.ContactCategory.Inquiry, view.Contact_category_kbn)

        ' The argument is a raw SQL condition inserted into the query. The id is formatted into
        ' the text, so it must be a valid SQL fragment.
        Dim tree As List(Of Business.Contact_search_view) = Contact_search_viewManager.GetBySearchDataByTreatmentHierarchy(String.Format("contact_id = {0}", contact.Contact_id))
        Assert.Equal(1, tree.Count)
        ' With a two-level tree, the top name fills p1, the child fills p2, and p3 is an empty
        ' string rather than Nothing.
        Assert.Equal({"脱毛", "全身", ""}, {tree(0).Treatment_p1_name, tree(0).Treatment_p2_name, tree(0).Treatment_p3_name})
        ' The age is compared with Utility.GetAge against Today, so the expected value follows the
        ' current date instead of being fixed.
        Assert.Equal(Utility.GetAge(#4/1/1980#, Today), tree(0).Age)
    End Sub

    ''' <summary>
    ''' Each of three patients gets one reaction to the same mail, with the kinds Contact, Visit and
    ''' Nothing in that order. The counts, reads and view are checked before and after the logical
    ''' delete of the whole mail's reactions.
    ''' </summary>
    <Fact>
    Public Sub MailReactionsAreCountedByKindAndDroppedWithTheirMail()
        ' The mail row must exist before any reaction points at it through Mail_control_id. The
        ' view checked later takes its subject, sender and send date from this row.
        Dim mail As New Business.Mail_control With {.Mail_control_id = Mail_controlManager.GetNewID(), .From_address = "info@clinic.example", .Subject = "春のご案内", .Body = "本文", .Send_date = #4/1/2026#}
        Mail_controlManager.Insert(mail)
        Dim patients As Integer() = {NewPatient("連絡", "花子", #4/1/1980#), NewPatient("連絡", "花子", #4/1/1980#), NewPatient("連絡", "花子", #4/1/1980#)}
        Dim kinds As Enums.MailReactKbn() = {Enums.MailReactKbn.Contact, Enums.MailReactKbn.Visit, Enums.MailReactKbn.Nothing}
        Dim reacts As New List(Of Integer)
        For i As Integer = 0 To 2
            Dim react As New Business.Mail_react With {.Mail_react_id = Mail_reactManager.GetNewID(), .Mail_control_id = mail.Mail_control_id, .Patient_id = patients(i), .Send_state = Enums.SendState.Transmitted, .Mail_react_kbn = kinds(i)}
            Mail_reactManager.Insert(react)
            reacts.Add(react.Mail_react_id)
        Next

        ' Passing the Nothing kind counts every reaction of the mail, here all 3. It does not
        ' count only the one reaction of that kind, so Nothing acts as "no kind filter".
        Assert.Equal(3, Mail_reactManager.CountByMailReactKbn(mail.Mail_control_id, Enums.MailReactKbn.Nothing))
        ' A real kind filters: of the three reactions, only the second patient's has the kind
        ' Visit, so the count is 1.
        Assert.Equal(1, Mail_reactManager.CountByMailReactKbn(mail.Mail_control_id, Enums.MailReactKbn.Visit))
        ' GetByMailControlId must return the reactions in the order the loop inserted them.
        Assert.Equal(reacts, Mail_reactManager.GetByMailControlId(mail.Mail_control_id).Select(Function(r) r.Mail_react_id))
        ' GetByPatientId returns a single reaction, not a list. Each patient here has exactly one
        ' reaction.
        Assert.Equal(Enums.MailReactKbn.Visit, Mail_reactManager.GetByPatientId(patients(1)).Mail_react_kbn)
        ' The reaction view brings in the parent mail's fields. Single() also requires the patient
        ' to have exactly one visible row.
        Dim seen As Business.Mail_react_view = Mail_react_viewManager.GetByPatient(patients(1)).Single()
        Assert.Equal({"春のご案内", "info@clinic.example"}, {seen.Subject, seen.From_address})
        Assert.Equal(#4/1/2026#, seen.Send_date)

        ' After this, the count with the Nothing kind is 0, and both the per-patient read and the
        ' view return nothing. The logical delete therefore hides every reaction of the mail from
        ' all three readers.
        Mail_reactManager.LogicalDeleteByMailControlId(mail.Mail_control_id, Now, 710001)
        Assert.Equal(0, Mail_reactManager.CountByMailReactKbn(mail.Mail_control_id, Enums.MailReactKbn.Nothing))
        Assert.Null(Mail_reactManager.GetByPatientId(patients(0)))
        Assert.Empty(Mail_react_viewManager.GetByPatient(patients(1)))
    End Sub

    ''' <summary>
    ''' This is the same pattern as the mail reactions, with two DM reactions of the kinds
    ''' undelivered and Visit.
    ''' </summary>
    <Fact>
    Public Sub DmReactionsAreCountedByKindAndDroppedWithTheirDm()
        Dim dm As New Business.Dm_control With {.Dm_control_id = Dm_controlManager.GetNewID(), .Print_date = #5/10/2026#, .Title = "夏季休診のお知らせ"}
        Dm_controlManager.Insert(dm)
        Dim patients As Integer() = {NewPatient("連絡", "花子", #4/1/1980#), NewPatient("連絡", "花子", #4/1/1980#)}
        Dim kinds As Enums.DmReactKbn() = {Enums.DmReactKbn.undelivered, Enums.DmReactKbn.Visit}
        Dim reacts As New List(Of Integer)
        For i As Integer = 0 To 1
            Dim react As New Business.Dm_react With {.Dm_react_id = Dm_reactManager.GetNewID(), .Dm_control_id = dm.Dm_control_id, .Patient_id = patients(i), .Dm_react_kbn = kinds(i)}
            Dm_reactManager.Insert(react)
            reacts.Add(react.Dm_react_id)
        Next

        ' Here too, the Nothing kind counts all reactions of the DM (2). The undelivered kind
        ' counts only the first patient's reaction (1).
        Assert.Equal(2, Dm_reactManager.CountByDmReactKbn(dm.Dm_control_id, Enums.DmReactKbn.Nothing))
        Assert.Equal(1, Dm_reactManager.CountByDmReactKbn(dm.Dm_control_id, Enums.DmReactKbn.undelivered))
        Assert.Equal(reacts, Dm_reactManager.GetByDmControlId(dm.Dm_control_id).Select(Function(r) r.Dm_react_id))
        Assert.Equal(Enums.DmReactKbn.Visit, Dm_reactManager.GetByPatientId(patients(1)).Dm_react_kbn)
        ' The first patient's view row must show the DM's title and print date, copied from the
        ' parent DM row inserted above.
        Dim seen As Business.Dm_react_view = Dm_react_viewManager.GetByPatient(patients(0)).Single()
        Assert.Equal("夏季休診のお知らせ", seen.Title)
        Assert.Equal(#5/10/2026#, seen.Print_date)

        ' Once the DM's reactions are logically deleted, the unfiltered count is 0, and the second
        ' patient's reaction is no longer found.
        Dm_reactManager.LogicalDeleteByDmControlId(dm.Dm_control_id, Now, 710001)
        Assert.Equal(0, Dm_reactManager.CountByDmReactKbn(dm.Dm_control_id, Enums.DmReactKbn.Nothing))
        Assert.Null(Dm_reactManager.GetByPatientId(patients(1)))
    End Sub

    ''' <summary>
    ''' Each of the three settings records is inserted, has one field changed and is updated, then
    ''' read back. This shows that Update writes the changed field and keeps the rest.
    ''' </summary>
    <Fact>
    Public Sub MailSettingsAreSavedAndChanged()
        ' The password has a backslash and a single quote. Reading back the identical string shows
        ' these characters survive the write and the read.
        Dim smtp As New Business.Smtp_settings With {.Smtp_settings_id = Smtp_settingsManager.GetNewID(), .Host = "smtp.clinic.example", .Port = 587, .From_address = "info@clinic.example", .Need_auth = 1, .User_name = "info", .Password = "p\ss'w"}
        Smtp_settingsManager.Insert(smtp)
        ' The port goes from 587 to 465 between Insert and Update. The read-back must show 465,
        ' not the inserted value.
        smtp.Port = 465
        Smtp_settingsManager.Update(smtp)
        Dim smtpBack As Business.Smtp_settings = Smtp_settingsManager.GetByPrimaryKey(smtp.Smtp_settings_id)
        Assert.Equal({"smtp.clinic.example", "p\ss'w"}, {smtpBack.Host, smtpBack.Password})
        Assert.Equal(465, smtpBack.Port)
        Assert.Equal(1, smtpBack.Need_auth)

        ' Send_condition2 is left unset at insert and is only given a value before Update. The
        ' read-back of 7 shows that Update writes a field the insert never set.
        Dim auto As New Business.Auto_mail With {.Auto_mail_id = Auto_mailManager.GetNewID(), .Mail_kbn = 2, .Send_condition1 = 3, .Mail_address = "info@clinic.example", .Subject = "ご来院ありがとうございました", .Header = "様", .Footer = "クリニック"}
        Auto_mailManager.Insert(auto)
        auto.Send_condition2 = 7
        Auto_mailManager.Update(auto)
        Dim autoBack As Business.Auto_mail = Auto_mailManager.GetByPrimaryKey(auto.Auto_mail_id)
        Assert.Equal({2, 3, 7}, {autoBack.Mail_kbn, autoBack.Send_condition1, autoBack.Send_condition2})
        Assert.Equal("ご来院ありがとうございました", autoBack.Subject)

        Dim online As New Business.Online_reservation_mail With {.Online_reservation_mail_id = Online_reservation_mailManager.GetNewID(), .Reservation_subject = "ご予約受付", .Cancel_subject = "キャンセル受付", .Announce_time1 = 24, .Announce_time2 = 2, .Mail_address = "web@clinic.example"}
        Online_reservation_mailManager.Insert(online)
        ' Only Announce_time2 changes from 2 to 3. Announce_time1 must still read back as its
        ' inserted 24.
        online.Announce_time2 = 3
        Online_reservation_mailManager.Update(online)
        Dim onlineBack As Business.Online_reservation_mail = Online_reservation_mailManager.GetByPrimaryKey(online.Online_reservation_mail_id)
        Assert.Equal({"ご予約受付", "キャンセル受付"}, {onlineBack.Reservation_subject, onlineBack.Cancel_subject})
        Assert.Equal({24, 3}, {onlineBack.Announce_time1, onlineBack.Announce_time2})
    End Sub

    ''' <summary>
    ''' A sent mail is inserted and then stamped with its sent time. Log rows are then written and
    ''' found again by patient through raw SQL conditions.
    ''' </summary>
    <Fact>
    Public Sub SentMailsAndMailLogsAreWrittenAndReadByPatient()
        Dim patientId As Integer = NewPatient("連絡", "花子", #4/1/1980#)
        Dim sent As New Business.Sentmail With {.Sentmail_id = SentmailManager.GetNewID(), .Patient_id = patientId, .Reservation_date = #6/1/2026#, .Subject = "明日のご予約", .To_address = "hanako@example.jp", .Scheduled_date = #5/31/2026 9:00:00 AM#}
        SentmailManager.Insert(sent)
        ' Sent_date is set only after the insert. Reading it back confirms that Update stores a
        ' value the insert did not have.
        sent.Sent_date = #5/31/2026 9:00:05 AM#
        SentmailManager.Update(sent)
        ' GetByWhere takes a raw SQL condition. Single() requires exactly one matching row, which
        ' holds because the patient is new.
        Dim sentBack As Business.Sentmail = SentmailManager.GetByWhere(String.Format("patient_id = {0}", patientId)).Single()
        Assert.Equal(#5/31/2026 9:00:05 AM#, sentBack.Sent_date)
        Assert.Equal("hanako@example.jp", sentBack.To_address)

        Dim autoLog As New Business.Auto_mail_log With {.Auto_mail_log_id = Auto_mail_logManager.GetNewID(), .Mail_kbn = 2, .Send_date = #6/2/2026 10:00:00 AM#, .Patient_id = patientId, .Send_body = "ありがとうございました", .Send_state = 1}
        Auto_mail_logManager.Insert(autoLog)
        Assert.Equal("ありがとうございました", Auto_mail_logManager.GetByWhere(String.Format("patient_id = {0}", patientId)).Single().Send_body)

        ' The announce log must be inserted first, because the online reservation log below stores
        ' its id in Announce_mail_log_id.
        Dim announce As New Business.Announce_mail_log With {.Announce_mail_log_id = Announce_mail_logManager.GetNewID(), .Announce_time = 24, .Send_reservation_date_from = #6/3/2026#, .Send_reservation_date_to = #6/4/2026#}
        Announce_mail_logManager.Insert(announce)
        Dim onlineLog As New Business.Online_reservation_mail_log With {.Online_reservation_mail_log_id = Online_reservation_mail_logManager.GetNewID(), .Online_reservation_kbn = 3, .Patient_id = patientId, .Reservation_date = #6/3/2026#, .Announce_mail_log_id = announce.Announce_mail_log_id, .Announce_time = 24, .Send_body = "前日のお知らせ"}
        Online_reservation_mail_logManager.Insert(onlineLog)
        Dim onlineBack As Business.Online_reservation_mail_log = Online_reservation_mail_logManager.GetByWhere(String.Format("patient_id = {0}", patientId)).Single()
        Assert.Equal(announce.Announce_mail_log_id, onlineBack.Announce_mail_log_id)
        ' The stored link is followed back through GetByPrimaryKey. Its Send_reservation_date_to
        ' of 6/4 must match the announce row.
        Assert.Equal(#6/4/2026#, Announce_mail_logManager.GetByPrimaryKey(onlineBack.Announce_mail_log_id).Send_reservation_date_to)

        SentmailManager.Delete(sent.Sentmail_id)
        Assert.Null(SentmailManager.GetByPrimaryKey(sent.Sentmail_id))
    End Sub

    ''' <summary>
    ''' Mail text and app membership are each looked up by patient id, and each read returns one
    ''' record or Nothing.
    ''' </summary>
    <Fact>
    Public Sub PatientMailTextAndAppMembershipAreFoundByPatient()
        Dim patientId As Integer = NewPatient("連絡", "花子", #4/1/1980#)
        ' Reservation_flag is True and Announce_flag is False, so the read-back checks that each
        ' Boolean is stored separately, not just that some flag is set.
        Dim text As New Business.Patient_mail_text With {.Patient_mail_text_id = Patient_mail_textManager.GetNewID(), .Patient_id = patientId, .Reservation_flag = True, .Reservation_mail_text = "駐車場は裏手です", .Announce_flag = False}
        Patient_mail_textManager.Insert(text)
        Dim textBack As Business.Patient_mail_text = Patient_mail_textManager.GetByPatientId(patientId)
        Assert.Equal("駐車場は裏手です", textBack.Reservation_mail_text)
        Assert.True(textBack.Reservation_flag)
        Assert.False(textBack.Announce_flag)

        Dim member As New Business.Patient_pconnect With {.Patient_pconnect_id = Patient_pconnectManager.GetNewID(), .Patient_id = patientId, .Member_id = 700123, .Bpass_id = "BP-1"}
        Patient_pconnectManager.Insert(member)
        Assert.Equal(700123, Patient_pconnectManager.GetByPatient(patientId).Member_id)
        ' The membership is logically deleted through Data_state and Update. GetByPatient must
        ' then return Nothing instead of the deleted row.
        member.Data_state = Enums.DataState.Deleted
        Patient_pconnectManager.Update(member)
        Assert.Null(Patient_pconnectManager.GetByPatient(patientId))
        ' A patient who was just created and has no mail text gets Nothing, not an empty record.
        Assert.Null(Patient_mail_textManager.GetByPatientId(NewPatient("連絡", "花子", #4/1/1980#)))
    End Sub

    <Fact>
    Public Sub PointAppSettingsAreFoundByDateWithTheirBranches()
        ' Rows ending in 2091 or later are removed first. The inserted 2091 period is then the
        ' only one that can match the far-future dates below, so the test gives the same result
        ' when run again.
        PconnectManager.DeleteByWhere("end_date >= '2091/1/1'")
        Dim current As New Business.Pconnect With {.Pconnect_id = PconnectManager.GetNewID(), .Start_date = #1/1/2091#, .End_date = #12/31/2091#, .Point_entry = 100D, .Point_visit = 1.5D, .Location_name = "本院"}
        PconnectManager.Insert(current)
        ' The branch points at the period through Pconnect_id. Its six-decimal coordinates must
        ' read back exactly, as the Longitude assertion shows.
        Dim branch As New Business.Pconnect_sub With {.Pconnect_sub_id = Pconnect_subManager.GetNewID(), .Pconnect_id = current.Pconnect_id, .Location_name = "分院", .Latitude = 35.681236D, .Longitude = 139.767125D}
        Pconnect_subManager.Insert(branch)

        ' The reference date is the period's last day. The match shows that End_date is inclusive.
        Dim found As Business.Pconnect = PconnectManager.GetByReferenceDate(#12/31/2091#)
        Assert.Equal(current.Pconnect_id, found.Pconnect_id)
        Assert.Equal(1.5D, found.Point_visit)
        ' One day after End_date, no period covers the date, and the lookup returns Nothing.
        Assert.Null(PconnectManager.GetByReferenceDate(#1/1/2092#))
        Dim branches As List(Of Business.Pconnect_sub) = Pconnect_subManager.GetByPconnectId(current.Pconnect_id)
        Assert.Equal("分院", branches.Single().Location_name)
        Assert.Equal(139.767125D, branches.Single().Longitude)
    End Sub

    ''' <summary>
    ''' Messages are ordered by date, and pushes by send date. Push list rows are then tied to
    ''' patients, counted, and logically deleted as one group.
    ''' </summary>
    <Fact>
    Public Sub AppMessagesComeInDateOrderAndArePushedToTheirPatients()
        ' The later message is created first. The expected order then proves that
        ' GetAllOrderByDate sorts by start date, not by insertion.
        Dim later As Business.Pconnect_msg = NewMessage(#2/1/2090#)
        Dim sooner As Business.Pconnect_msg = NewMessage(#1/1/2090#)
        Dim ours As Integer() = {later.Pconnect_msg_id, sooner.Pconnect_msg_id}
        ' Other messages may already be in the table, so the ids are filtered down to the two made
        ' here. The Where keeps the order of the sorted list.
        Assert.Equal({sooner.Pconnect_msg_id, later.Pconnect_msg_id}, Pconnect_msgManager.GetAllOrderByDate().Select(Function(m) m.Pconnect_msg_id).Where(Function(id) ours.Contains(id)))

        Dim patients As Integer() = {NewPatient("連絡", "花子", #4/1/1980#), NewPatient("連絡", "花子", #4/1/1980#)}
        Dim shown As New Business.Pconnect_msg_disp With {.Pconnect_msg_disp_id = Pconnect_msg_dispManager.GetNewID(), .Pconnect_msg_id = sooner.Pconnect_msg_id, .Patient_id = patients(0)}
        Pconnect_msg_dispManager.Insert(shown)
        Assert.Equal(patients(0), Pconnect_msg_dispManager.GetByPrimaryKey(shown.Pconnect_msg_disp_id).Patient_id)

        ' The 1/2 push is created before the 1/1 08:00 push. GetByPconnectMsgId must still return
        ' them by send date.
        Dim second As Business.Push_control = NewPush(sooner.Pconnect_msg_id, #1/2/2090#)
        Dim first As Business.Push_control = NewPush(sooner.Pconnect_msg_id, #1/1/2090 8:00:00 AM#)
        Assert.Equal({first.Push_control_id, second.Push_control_id}, Push_controlManager.GetByPconnectMsgId(sooner.Pconnect_msg_id).Select(Function(p) p.Push_control_id))
        For Each patientId As Integer In patients
            ' Each patient gets one list row under the first push. Ex_patient_id is "EX" followed
            ' by the patient id, which the lookup by patient checks below.
            Push_listManager.Insert(New Business.Push_list With {.Push_list_id = Push_listManager.GetNewID(), .Push_control_id = first.Push_control_id, .Patient_id = patientId, .Ex_patient_id = "EX" & patientId})
        Next
        Assert.Equal(2, Push_listManager.CountByPushControlId(first.Push_control_id))
        ' The ids are sorted before they are compared. The test therefore does not depend on the
        ' order GetByPushControlId returns.
        Assert.Equal(patients, Push_listManager.GetByPushControlId(first.Push_control_id).Select(Function(p) p.Patient_id).OrderBy(Function(id) id))
        Assert.Equal("EX" & patients(1), Push_listManager.GetByPatientId(patients(1)).Ex_patient_id)
        ' The logical delete by push control drops the count from 2 to 0. It also hides the rows
        ' from GetByPatientId, so the first patient's lookup returns Nothing.
        Push_listManager.LogicalDeleteByPushControlId(first.Push_control_id, Now, 710001)
        Assert.Equal(0, Push_listManager.CountByPushControlId(first.Push_control_id))
        Assert.Null(Push_listManager.GetByPatientId(patients(0)))
    End Sub

    ''' <summary>
    ''' An automatic message and an automatic push are written, updated and read back by patient.
    ''' The push is then removed.
    ''' </summary>
    <Fact>
    Public Sub AutomaticAppMessagesAndPushesAreWritten()
        Dim patientId As Integer = NewPatient("連絡", "花子", #4/1/1980#)
        Dim msg As New Business.Pconnect_msg_auto With {.Pconnect_msg_auto_id = Pconnect_msg_autoManager.GetNewID(), .Start_date = #7/1/2026#, .End_date = #7/2/2026#, .Mail_kbn = 3, .Patient_id = patientId, .Reservation_id = 700301}
        Pconnect_msg_autoManager.Insert(msg)
        ' End_date moves from 7/2 to 7/3. The read by patient must show the updated date.
        msg.End_date = #7/3/2026#
        Pconnect_msg_autoManager.Update(msg)
        Assert.Equal(#7/3/2026#, Pconnect_msg_autoManager.GetByWhere(String.Format("patient_id = {0}", patientId)).Single().End_date)

        Dim push As New Business.Push_control_auto With {.Push_control_auto_id = Push_control_autoManager.GetNewID(), .Subject = "明日のご予約", .Body = "10:00", .Send_date = #7/1/2026 8:00:00 AM#, .Patient_id = patientId, .Mail_kbn = 3, .Reservation_id = 700301, .Push_count = 1}
        Push_control_autoManager.Insert(push)
        push.Push_count = 2
        Push_control_autoManager.Update(push)
        ' The condition checks the patient and the new Push_count together. The count of 1
        ' therefore proves the update to 2 was stored.
        Assert.Equal(1, Push_control_autoManager.CountByWhere(String.Format("patient_id = {0} AND push_count = 2", patientId)))
        ' After Delete, no row at all remains for the patient, so the row is removed rather than
        ' hidden.
        Push_control_autoManager.Delete(push.Push_control_auto_id)
        Assert.Equal(0, Push_control_autoManager.CountByWhere(String.Format("patient_id = {0}", patientId)))
    End Sub

    <Fact>
    Public Sub TodosOfPatientAreOrderedAndOpenOnesCounted()
        Dim patientId As Integer = NewPatient("連絡", "花子", #4/1/1980#)
        Dim before As Integer = TodoManager.CountByDate(#3/10/2026#)
        Dim normal As Business.Todo = NewTodo(patientId, #3/10/2026#, Enums.Priority.Normal, False)
        Dim high As Business.Todo = NewTodo(patientId, #3/12/2026#, Enums.Priority.High, False)
        Dim done As Business.Todo = NewTodo(patientId, #3/1/2026#, Enums.Priority.High, True)

        Assert.Equal({high.Todo_id, normal.Todo_id, done.Todo_id}, TodoManager.GetByPatient(patientId).Select(Function(t) t.Todo_id))
        Assert.Equal(2, TodoManager.CountByNonCompletion(patientId, False))
        Assert.Equal(1, TodoManager.CountByNonCompletion(patientId, True))
        Assert.Equal(1, TodoManager.CountByNonCompletion(patientId, False, #3/11/2026#))
        Assert.Equal(high.Todo_id, TodoManager.GetByPatientDate(patientId, #3/12/2026#).Single().Todo_id)
        Assert.Equal(before + 1, TodoManager.CountByDate(#3/10/2026#))

        high.Completion_flag = True
        TodoManager.Update(high)
        Assert.Equal(0, TodoManager.CountByNonCompletion(patientId, True))
    End Sub

    <Fact>
    Public Sub TodosOfTheDayShowOverdueOnesWithThePatientsLatestReservation()
        Dim patientId As Integer = NewPatient("連絡", "花子", #4/1/1980#)
        Dim due As Business.Todo = NewTodo(patientId, #3/10/2026#, Enums.Priority.Normal, False)
        Dim overdue As Business.Todo = NewTodo(patientId, #3/1/2026#, Enums.Priority.Normal, False)
        Dim finished As Business.Todo = NewTodo(patientId, #3/1/2026#, Enums.Priority.Normal, True)
        NewReservation(patientId, #3/12/2026#, "14:30")
        NewReservation(patientId, #3/11/2026#, "09:00")

        Dim ofDay = Patient_todoManager.GetByDate(#3/10/2026#).Where(Function(t) t.Patient_id = patientId).ToList()
        Assert.Equal({overdue.Todo_id, due.Todo_id}, ofDay.Select(Function(t) t.Todo_id))
        Assert.Equal("T" & patientId, ofDay(0).Medical_no)
        ' The reservation shown is 3/12 at 14:30, not 3/11 at 09:00. The row carries the patient's
        ' latest reservation, not the earliest.
        Assert.Equal(#3/12/2026#, ofDay(0).Reservation_date)
        Assert.Equal("14:30", ofDay(0).Reservation_time)

        Dim reserved = Patient_todoManager.GetByReservationDate(#3/11/2026#).Where(Function(t) t.Patient_id = patientId).ToList()
        Assert.Equal({overdue.Todo_id, due.Todo_id}, reserved.Select(Function(t) t.Todo_id))
        Assert.Equal("09:00", reserved(0).Reservation_time)
        Assert.Empty(Patient_todoManager.GetByReservationDate(#3/13/2026#).Where(Function(t) t.Patient_id = patientId))

        Dim oneDay = Patient_todoManager.GetByDateSingleDay(#3/1/2026#).Where(Function(t) t.Patient_id = patientId)
        Assert.Equal({overdue.Todo_id, finished.Todo_id}, oneDay.Select(Function(t) t.Todo_id))
        Assert.Equal(#3/12/2026#, oneDay.First().Reservation_date)
    End Sub

    <Fact>
    Public Sub TodoSearchViewShowsPatientAndStaff()
        Dim patientId As Integer = NewPatient("連絡", "花子", #4/1/1980#)
        Dim todo As Business.Todo = NewTodo(patientId, #3/10/2026#, Enums.Priority.High, False)
        Dim view As Business.Todo_search_view = Todo_search_viewManager.GetByPrimaryKey(todo.Todo_id)
        Assert.Equal({"連絡 花子", "電話で確認"}, {view.Patient_name, view.Content})
        Assert.Equal(Enums.Priority.High, view.Priority_kbn)
        Assert.Equal(1, Todo_search_viewManager.CountByWhere(String.Format("patient_id = {0}", patientId)))
    End Sub

    ''' <summary>
    ''' Builds and inserts a contact of category Inquiry, media Phone and Data_state Fixed. The
    ''' first test reads that media kind back. The treatment id is passed through so the view test
    ''' can attach a treatment.
    ''' </summary>
    Private Shared Function NewContact(ByVal patientId As Integer, ByVal day As Date, ByVal time As String, ByVal treatmentId As Integer) As Business.Contact
        Dim contact As New Business.Contact(ContactManager.GetNewID(), patientId, day, time, Enums.ContactCategory.Inquiry, treatmentId, 0, Enums.ContactMedia.Phone, "問合せ", "問合せ", 45, 1, Now, 710001, Now, 710001, Enums.DataState.Fixed)
        ContactManager.Insert(contact)
        Return contact
    End Function

    Private Shared Sub ClearContactTemplates()
        ' The condition matches every template with a positive id. This clears the table for the
        ' seq assertions.
        Contact_templateManager.DeleteByWhere("contact_template_id > 0")
    End Sub

    Private Shared Function NewTemplate(ByVal name As String, ByVal category As Enums.ContactCategory, ByVal seq As Integer) As Business.Contact_template
        Dim template As New Business.Contact_template With {.Contact_template_id = Contact_templateManager.GetNewID(), .Contact_template_name = name, .Contact_category_kbn = category, .Content = name, .Seq = seq}
        Contact_templateManager.Insert(template)
        Return template
    End Function

    Private Shared Function NewTreatment(ByVal parentId As Integer, ByVal name As String) As Integer
        ' The parent id is stored as given, so 0 makes a top-level treatment. NewTreatment returns
        ' the new id so a child can point at it.
        Dim treatment As New Business.Treatment With {.Treatment_id = TreatmentManager.GetNewID(), .Parent_treatment_id = parentId, .Treatment_name = name}
        TreatmentManager.Insert(treatment)
        Return treatment.Treatment_id
    End Function

    Private Shared Sub NewReservation(ByVal patientId As Integer, ByVal day As Date, ByVal start As String)
        Dim reservation As New Business.Reservation With {.Reservation_id = ReservationManager.GetNewID(), .Patient_id = patientId, .Reservation_date = day}
        ReservationManager.Insert(reservation)
        Dim line As New Business.Reservation_line With {.Reservation_line_id = Reservation_lineManager.GetNewID(), .Reservation_id = reservation.Reservation_id, .Reservation_date = day, .Start_time = start, .End_time = start}
        Reservation_lineManager.Insert(line)
    End Sub

    Private Shared Function NewMessage(ByVal start As Date) As Business.Pconnect_msg
        ' The end date is 30 days after the start date. Only the start date matters for the
        ' ordering test.
        Dim msg As New Business.Pconnect_msg With {.Pconnect_msg_id = Pconnect_msgManager.GetNewID(), .Start_date = start, .End_date = start.AddDays(30), .Title = "お知らせ", .Message = "休診日のご案内"}
        Pconnect_msgManager.Insert(msg)
        Return msg
    End Function

    Private Shared Function NewPush(ByVal msgId As Integer, ByVal sendDate As Date) As Business.Push_control
        ' Each push is tied to a message through Pconnect_msg_id, which GetByPconnectMsgId filters
        ' on.
        Dim push As New Business.Push_control With {.Push_control_id = Push_controlManager.GetNewID(), .Subject = "お知らせ", .Body = "休診日", .Send_date = sendDate, .Pconnect_msg_id = msgId}
        Push_controlManager.Insert(push)
        Return push
    End Function

    Private Shared Function NewTodo(ByVal patientId As Integer, ByVal day As Date, ByVal priority As Enums.Priority, ByVal completed As Boolean) As Business.Todo
        Dim todo As New Business.Todo With {.Todo_id = TodoManager.GetNewID(), .Patient_id = patientId, .Todo_date = day, .Content = "電話で確認", .Priority_kbn = priority, .Completion_flag = completed}
        TodoManager.Insert(todo)
        Return todo
    End Function

End Class
