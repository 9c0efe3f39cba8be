''' <summary>
''' MedicalActionHandler's requests reach the attached handler, and the caller takes back the
''' date and lists the handler gives, unless it cancels. (No database.)
''' </summary>
Public Class MedicalActionHandlerTests

    ''' <summary>
    ''' The values the attached handlers write back. Each test checks that exactly these instances
    ''' reach the caller.
    ''' </summary>
    Private ReadOnly m_Date As Date = #2026-03-05#
    Private ReadOnly m_Sum As New Business.Division_work_sumEx
    Private ReadOnly m_Sums As New List(Of Business.Division_work_sumEx)
    Private ReadOnly m_Works As New List(Of Business.Division_workEx)

    <Fact>
    Public Sub MedicalActionComesBackWithTheHandlersValuesUnlessCancelled()
        ' No handler is attached yet, so GetMedicalAction has no one to ask and must leave the
        ' caller's date as it was passed in.
        Dim handler As New MedicalActionHandler
        Dim examined As Date = #2026-01-01#
        Dim sum As Business.Division_work_sumEx = Nothing
        Dim works As List(Of Business.Division_workEx) = Nothing
        handler.GetMedicalAction(examined, sum, works)
        Assert.Equal(#2026-01-01#, examined)

        ' The lambda captures this local, so flipping it between calls changes what the same
        ' handler answers without attaching it again.
        Dim cancel As Boolean = True
        AddHandler handler.RequestMedicalAction, Sub(e)
                                                     ' The handler sees the caller's date in the event
                                                     ' arguments before it overwrites it.
                                                     Assert.Equal(#2026-01-01#, e.ExaminationDate)
                                                     e.ExaminationDate = m_Date
                                                     e.WorkSum = m_Sum
                                                     e.WorkList = m_Works
                                                     e.Cancel = cancel
                                                 End Sub
        handler.GetMedicalAction(examined, sum, works)
        ' When the request is cancelled, all three ByRef arguments stay as they were, even though
        ' the handler already set new values on the event arguments.
        Assert.Equal({CObj(#2026-01-01#), Nothing, Nothing}, {CObj(examined), sum, works})
        cancel = False
        handler.GetMedicalAction(examined, sum, works)
        ' Once the handler does not cancel, the caller receives the handler's date, sum and work
        ' list in place of its own.
        Assert.Equal({CObj(m_Date), m_Sum, m_Works}, {CObj(examined), sum, works})
    End Sub

    <Fact>
    Public Sub MedicalActionListComesBackWithTheHandlersValuesUnlessCancelled()
        Dim handler As New MedicalActionHandler
        Dim cancel As Boolean = True
        ' The list variant has the same contract, but its event carries no sender and returns a
        ' list of sums in place of a single sum.
        AddHandler handler.RequestMedicalActionList, Sub(e)
                                                         e.ExaminationDate = m_Date
                                                         e.WorkSumList = m_Sums
                                                         e.WorkList = m_Works
                                                         e.Cancel = cancel
                                                     End Sub
        Dim examined As Date = #2026-01-01#
        Dim sums As List(Of Business.Division_work_sumEx) = Nothing
        Dim works As List(Of Business.Division_workEx) = Nothing
        handler.GetMedicalActionList(examined, sums, works)
        Assert.Equal({CObj(#2026-01-01#), Nothing, Nothing}, {CObj(examined), sums, works})
        cancel = False
        handler.GetMedicalActionList(examined, sums, works)
        Assert.Equal({CObj(m_Date), m_Sums, m_Works}, {CObj(examined), sums, works})
    End Sub

    <Fact>
    Public Sub MedicalActReachesTheHandlerWithItsSenderAndComesBackUnlessCancelled()
        Dim handler As New MedicalActionHandler
        Dim cancel As Boolean = True
        Dim senders As New List(Of Object)
        ' Unlike the other two events, this one passes a sender. GetMedicalAct hands its first
        ' argument through as that sender.
        AddHandler handler.RequestMedicalAct, Sub(sender, e)
                                                  senders.Add(sender)
                                                  e.ExaminationDate = m_Date
                                                  e.WorkSumList = m_Sums
                                                  e.WorkList = m_Works
                                                  e.Cancel = cancel
                                              End Sub
        Dim examined As Date = #2026-01-01#
        Dim sums As List(Of Business.Division_work_sumEx) = Nothing
        Dim works As List(Of Business.Division_workEx) = Nothing
        handler.GetMedicalAct(Me, examined, sums, works)
        Assert.Equal({CObj(#2026-01-01#), Nothing, Nothing}, {CObj(examined), sums, works})
        cancel = False
        handler.GetMedicalAct(Me, examined, sums, works)
        Assert.Equal({CObj(m_Date), m_Sums, m_Works}, {CObj(examined), sums, works})
        ' The handler ran on both calls, cancelled or not, and each time received the test
        ' instance as sender.
        Assert.Equal(New Object() {Me, Me}, senders)
    End Sub

End Class
