Namespace Common
    ''' <summary>
    ''' Lets a Manager write value.ToSqlValue(); Utility.ToSqlValue is the logic. Only values and
    ''' strings take it, so a Manager's own unqualified ToSqlValue(x) still means Utility's.
    ''' </summary>
    Public Module SqlValueExtension

        <System.Runtime.CompilerServices.Extension()> _
        Public Function ToSqlValue(Of T As Structure)(ByVal value As T) As String
            Return Utility.ToSqlValue(value)
        End Function

        <System.Runtime.CompilerServices.Extension()> _
        Public Function ToSqlValue(Of T As Structure)(ByVal value As T?) As String
            Return Utility.ToSqlValue(value)
        End Function

        <System.Runtime.CompilerServices.Extension()> _
        Public Function ToSqlValue(ByVal value As String) As String
            Return Utility.ToSqlValue(value)
        End Function

    End Module
End Namespace
