' Event argument object that holds one WHERE-clause string, readable and writable through a single
' property.
Imports System

Public Class DataExtractEventArgs
    Inherits EventArgs
    Private m_WhereSQL As String

    ''' <summary>
    ''' Sets nothing, so WhereSQL returns Nothing until a value is assigned.
    ''' </summary>
    Public Sub New()

    End Sub
    Property WhereSQL() As String
        Get
            Return m_WhereSQL
        End Get
        Set(ByVal value As String)
            m_WhereSQL = Value
        End Set
    End Property


End Class
