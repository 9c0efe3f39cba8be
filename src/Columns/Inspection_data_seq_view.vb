' Supplies the fixed texts "Inspection" and "Seq" through shared read-only properties; the private
' constructor blocks instances, so callers read them straight off the class name.
Namespace Columns
    Public NotInheritable Class Inspection_data_seq_view

        Private Shared m_Inspection As String = "Inspection"
        Private Shared m_Seq As String = "Seq"

        Private Sub New()
        End Sub

        Public Shared ReadOnly Property Inspection() As String
            Get
                Return m_Inspection
            End Get
        End Property
        Public Shared ReadOnly Property Seq() As String
            Get
                Return m_Seq
            End Get
        End Property
    End Class
End Namespace
