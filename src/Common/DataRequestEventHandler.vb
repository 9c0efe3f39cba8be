Namespace Common
    ''' <summary>
    ''' データ要求イベントハンドラ
    ''' </summary>
    ''' <remarks></remarks>
    Public Delegate Sub DataRequestEventHandler(ByRef e As DataRequestEventArgs)
End Namespace
