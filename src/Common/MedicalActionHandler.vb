' Lets a caller hand a date and business records to whatever code subscribes to one of three
' request events, then take back the values that subscriber left in the event arguments. Each
' ByRef Get method wraps its arguments in a CancelEventArgs subclass and raises the matching event
' synchronously. Unless a handler set Cancel, it then overwrites the caller's variables from the
' args. The single-record request uses MedicalActionEventArgs, the list request
' MedicalActionListEventArgs and the act request MedicalActEventArgs. Only the act request also
' passes a sender.
Namespace Common

Public Class MedicalActionEventArgs
    Inherits System.ComponentModel.CancelEventArgs

    ''' <summary>
    ''' These defaults are what handlers see when the object-only constructor is used.
    ''' </summary>
    Private m_ExaminationDate As Date = Date.MinValue
    Private m_WorkSum As Business.Division_work_sumEx = Nothing
    Private m_WorkList As List(Of Business.Division_workEx) = Nothing
    Private m_O As Object = Nothing

    Public Sub New(ByVal o As Object)
        MyBase.New()

        Me.m_O = o
    End Sub
    ''' <param name="examination_date">施行年月日</param>
    ''' <param name="workSum">診療実績サマリー</param>
    ''' <param name="workList">診療実績</param>
    Public Sub New(ByVal examination_date As Date, ByVal workSum As FENDAZA.Business.Division_work_sumEx, ByVal workList As List(Of FENDAZA.Business.Division_workEx))

        MyBase.New()

        Me.m_ExaminationDate = examination_date
        Me.m_WorkSum = workSum
        Me.m_WorkList = workList
    End Sub

    ''' <summary>
    ''' 実施年月日
    ''' </summary>
    Public Property ExaminationDate() As Date
        Get
            Return Me.m_ExaminationDate
        End Get
        Set(ByVal Value As Date)
            Me.m_ExaminationDate = Value
        End Set
    End Property
    ''' <summary>
    ''' 診療実績サマリー
    ''' </summary>
    Public Property WorkSum() As Business.Division_work_sumEx
        Get
            Return Me.m_WorkSum
        End Get
        Set(ByVal Value As FENDAZA.Business.Division_work_sumEx)
            Me.m_WorkSum = Value
        End Set
    End Property

    ''' <summary>
    ''' 診療実績リスト
    ''' </summary>
    Public Property WorkList() As List(Of Business.Division_workEx)
        Get
            Return Me.m_WorkList
        End Get
        Set(ByVal Value As List(Of FENDAZA.Business.Division_workEx))
            Me.m_WorkList = Value
        End Set
    End Property

End Class

Public Class MedicalActionHandler
    ''' <summary>
    ''' 診療実績表示依頼EventArgs
    ''' </summary>
    Public Event RequestMedicalAction As MedicalActionEventHandler

    ''' <summary>
    ''' 診療実績一覧表示依頼EventArgs
    ''' </summary>
    Public Event RequestMedicalActionList As MedicalActionListEventHandler

    ''' <summary>
    ''' 診療行為一覧表示依頼EventArgs
    ''' </summary>
    Public Event RequestMedicalAct As MedicalActEventHandler

    ''' <summary>
    ''' 診療実績登録画面処理依頼
    ''' </summary>
    Public Sub GetMedicalAction(ByRef examination_date As Date, ByRef workSum As Business.Division_work_sumEx, ByRef workList As List(Of Business.Division_workEx))

        ' With no subscriber, RaiseEvent does nothing and Cancel keeps its default of False, so
        ' the caller's variables are simply reassigned their own values.
        Dim e As New MedicalActionEventArgs(examination_date, workSum, workList)
        RaiseEvent RequestMedicalAction(e)

        ' Write-back is all or nothing: a handler that sets Cancel leaves all three ByRef
        ' variables as passed. Otherwise each takes the args' value, even Nothing if the handler
        ' cleared it.
        If e.Cancel = False Then
            examination_date = e.ExaminationDate
            workSum = e.WorkSum
            workList = e.WorkList
        End If

    End Sub

    Public Sub GetMedicalAction(ByVal o As Object)
        ' Handlers receive args whose date is Date.MinValue and whose WorkSum and WorkList are
        ' Nothing, and nothing is passed back to the caller.
        Dim e As New MedicalActionEventArgs(o)
        RaiseEvent RequestMedicalAction(e)
        If e.Cancel = False Then
        End If
    End Sub

    ''' <summary>
    ''' 診療実績一覧画面処理依頼
    ''' </summary>
    Public Sub GetMedicalActionList(ByRef examination_date As Date, ByRef workSumList As List(Of Business.Division_work_sumEx), ByRef workList As List(Of FENDAZA.Business.Division_workEx))
        ' Same request-and-copy-back pattern as GetMedicalAction, but it carries a list of
        ' summaries instead of a single one.
        Dim e As New MedicalActionListEventArgs(examination_date, workSumList, workList)
        RaiseEvent RequestMedicalActionList(e)

        If e.Cancel = False Then
            examination_date = e.ExaminationDate
            workSumList = e.WorkSumList
            workList = e.WorkList
        End If

    End Sub
    Public Sub GetMedicalActionList(ByVal o As Object)
        Dim e As New MedicalActionListEventArgs(o)
        RaiseEvent RequestMedicalActionList(e)
        If e.Cancel = False Then
        End If
    End Sub

    ''' <summary>
    ''' 診療行為一覧画面処理依頼
    ''' </summary>
    Public Sub GetMedicalAct(ByVal sender As Object, ByRef examination_date As Date, ByRef workSumList As List(Of Business.Division_work_sumEx), ByRef workList As List(Of Business.Division_workEx))
        Dim e As New MedicalActEventArgs(examination_date, workSumList, workList)
        ' The caller's sender is forwarded unchanged, so handlers can tell which object made the
        ' request.
        RaiseEvent RequestMedicalAct(sender, e)

        If e.Cancel = False Then
            examination_date = e.ExaminationDate
            workSumList = e.WorkSumList
            workList = e.WorkList
        End If

    End Sub

End Class

End Namespace
