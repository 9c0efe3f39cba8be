Namespace Common
    ''' <summary>
    ''' Lets a Manager write value.ToSqlValue(); Utility.ToSqlValue is the logic.
    ''' </summary>
    Public Module SqlValueExtension

        <System.Runtime.CompilerServices.Extension()> _
        Public Function ToSqlValue(Of T)(ByVal value As T) As String
            Return Utility.ToSqlValue(value)
        End Function

    End Module
End Namespace
