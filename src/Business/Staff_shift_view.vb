' Business-layer Staff_shift_view holds just a Data_id, a Date string and a Shift_id, with no
' audit fields or Data_state, and can be built empty, from those three values, or from a Schema
' Staff_shift_viewRow.
Namespace Business

    Public Class Staff_shift_view

#Region " Declarations "
        Inherits FENDAZA.Models.Staff_shift_view

#End Region

#Region " Constructors "

        Public Sub New()
           Call InitializeClass
        End Sub

        ''' <summary>
        ''' The parameter is written [date] in brackets because Date is a reserved word in Visual
        ''' Basic; the value is stored as text and never parsed.
        ''' </summary>
        Public Sub New( _
           ByVal data_id As Integer, _
           ByVal [date] As String, _
           ByVal shift_id As Integer)

           Me.Data_id = data_id
           Me.Date = [date]
           Me.Shift_id = shift_id

        End Sub

        Public Sub New(ByVal row As FENDAZA.Schema.Staff_shift_viewRow)

           Me.Data_id = row.Data_id
           Me.Date = row.Date
           Me.Shift_id = row.Shift_id

        End Sub


        '-----------------------------------------------------------------------------
        ' 集約クラス初期化
        '-----------------------------------------------------------------------------
        Private Sub InitializeClass()

        End Sub

#End Region

#Region " Methods "
#Region " Public Methods "

#End Region

#Region " Private Methods "

#End Region

#End Region

    End Class

End Namespace
