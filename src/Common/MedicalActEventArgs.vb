' Carries a date and two lists of business records from an event raiser to its handlers, which may
' replace them or set the inherited Cancel flag. MedicalActionHandler.GetMedicalAct builds one of
' these and raises RequestMedicalAct. It copies the three values back to the caller only when
' Cancel is still False.
Imports FENDAZA.Business
Namespace Common
Public Class MedicalActEventArgs
    Inherits System.ComponentModel.CancelEventArgs

    Private m_ExaminationDate As Date = Date.MinValue
    Private m_WorkSumList As List(Of Division_work_sumEx) = Nothing
    Private m_WorkList As List(Of Division_workEx) = Nothing
    Private m_O As Object = Nothing

    ''' <summary>
    ''' In this object-only form the date stays Date.MinValue and both lists stay Nothing, so a
    ''' handler reading these properties gets no data.
    ''' </summary>
    Public Sub New(ByVal o As Object)
        MyBase.New()

        Me.m_O = o
    End Sub

    ''' <param name="examination_date">施行年月日</param>
    ''' <param name="workSumList">診療実績サマリ</param>
    ''' <param name="workList">診療実績リスト</param>
    Public Sub New(ByVal examination_date As Date, ByVal workSumList As List(Of Division_work_sumEx), ByVal workList As List(Of Division_workEx))

        MyBase.New()

        ' The lists are stored by reference, not copied, so a handler that edits them in place
        ' changes the caller's lists even if it then cancels.
        Me.m_ExaminationDate = examination_date
        Me.m_WorkSumList = workSumList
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
    ''' 診療実績サマリー一覧
    ''' </summary>
    Public Property WorkSumList() As List(Of Division_work_sumEx)
        Get
            Return Me.m_WorkSumList
        End Get
        Set(ByVal Value As List(Of Division_work_sumEx))
            Me.m_WorkSumList = Value
        End Set
    End Property
    ''' <summary>
    ''' 診療実績リスト一覧
    ''' </summary>
    Public Property WorkList() As List(Of Division_workEx)
        Get
            Return Me.m_WorkList
        End Get
        Set(ByVal Value As List(Of Division_workEx))
            Me.m_WorkList = Value
        End Set
    End Property

End Class
End Namespace
