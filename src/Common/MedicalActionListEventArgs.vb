' Event arguments for MedicalActionHandler.GetMedicalActionList. The caller's date, summary list
' and record list travel to the RequestMedicalActionList handlers, which may replace them or set
' the inherited Cancel flag to stop them being copied back.
Namespace Common
Public Class MedicalActionListEventArgs
    Inherits System.ComponentModel.CancelEventArgs

    Private m_ExaminationDate As Date = Date.MinValue
    Private m_WorkSumList As List(Of Business.Division_work_sumEx) = Nothing
    Private m_WorkList As List(Of Business.Division_workEx) = Nothing
    Private m_O As Object = Nothing

    ''' <summary>
    ''' Object-only form used by the single-argument GetMedicalActionList; the date stays
    ''' Date.MinValue and both lists stay Nothing.
    ''' </summary>
    Public Sub New(ByVal o As Object)
        MyBase.New()

        Me.m_O = o
    End Sub

    ''' <param name="examination_date">施行年月日</param>
    ''' <param name="workSumList">診療実績サマリ</param>
    Public Sub New(ByVal examination_date As Date, ByVal workSumList As List(Of FENDAZA.Business.Division_work_sumEx), ByVal workList As List(Of FENDAZA.Business.Division_workEx))

        MyBase.New()

        Me.m_ExaminationDate = examination_date
        ' Both lists are kept by reference, not copied, so in-place edits by a handler reach the
        ' caller whatever the Cancel flag says.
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
    Public Property WorkSumList() As List(Of Business.Division_work_sumEx)
        Get
            Return Me.m_WorkSumList
        End Get
        Set(ByVal Value As List(Of Business.Division_work_sumEx))
            Me.m_WorkSumList = Value
        End Set
    End Property

    ''' <summary>
    ''' 診療実績リスト
    ''' </summary>
    Public Property WorkList() As List(Of Business.Division_workEx)
        Get
            Return Me.m_WorkList
        End Get
        Set(ByVal Value As List(Of Business.Division_workEx))
            Me.m_WorkList = Value
        End Set
    End Property

End Class
End Namespace
